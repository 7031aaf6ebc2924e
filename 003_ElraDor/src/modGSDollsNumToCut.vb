''' <summary>
''' Builds the HTML cutting lists and construction notes for doll garment guide sheets, choosing
''' every line from the shared globals giGarmentType, udtStyle and udtStyleText rather than from
''' parameters. GetWTDNumToCut writes a Patterns to Cut heading and hands off by garment type to one
''' bodice, pants or skirt writer. That writer then chains into the sleeve, collar, pocket and
''' hemline lists as the garment needs them. One ByRef sBodyText is threaded through every helper
''' call, so the sequence of calls sets the sequence of the output. Each list is framed by a
''' SetBulletListCounter call before its items and a CreateBulletList call after them, with
''' AppendBulletItemArrow adding one colored item at a time.
''' </summary>
Module modGSDollsNumToCut
    ''' <summary>
    ''' Column-span argument handed to every SetBulletListCounter call in the module, so all cut
    ''' lists open with the same setting and a change here reaches every list at once.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    '*******************************************************************************************
    'Subs and Functions in this Module
    '
    'FillGSWTDArrays
    '   FillTopStepsArray
    '   SheathGuideSheetSteps
    '   FillPantsStepsArray
    '   PantGuideSheetSteps
    '   FillSkirtsStepsArray
    '   SkirtGuideSheetSteps
    '   WTDAccessoriesGarmentGuide
    '
    'GetWTDNumToCut
    'GetBlousesNumToCut
    'GetDressesNumToCut
    'GetDressSkirtsNumToCut
    '    SetBulletListCounter
    '    AppendBulletItemArrow
    '    CreateBulletList
    '
    'GetJacketsNumToCut
    'GetJumpsuitsNumToCut
    '   GetJumpsuitPantsNumToCut
    '   GetPocketsNumToCut
    '   GetHemlinesNumToCut
    '
    'GetPantsNumToCut
    '   GetPocketsNumToCut
    '   GetHemlinesNumToCut
    '
    'GetSkirtsNumToCut
    '
    'GetSleevesNumToCut
    '
    'GetCollarsNumToCut
    '
    'GetWTDNotions
    '
    'DollsConstructionNotes
    '*******************************************************************************************

    Friend Sub FillGSWTDArrays(ByRef sBodyText As String)

        ' Each branch that has a Fill call runs it before writing the guide-sheet steps for the
        ' same garment family. Blouses, dresses, jackets, jumpsuits and infants share the top
        ' (sheath) path, accessories write their guide with no array fill, and any other garment
        ' type adds nothing to sBodyText.
        Select Case giGarmentType
            Case DOLL_BLOUSES, DOLL_DRESSES, DOLL_JACKETS, DOLL_JUMPSUITS, DOLL_INFANTS
                Call FillTopStepsArray()
                Call SheathGuideSheetSteps(sBodyText)
            Case DOLL_PANTS
                Call FillPantsStepsArray()
                Call PantGuideSheetSteps(sBodyText)
            Case DOLL_SKIRTS
                Call FillSkirtsStepsArray()
                Call SkirtGuideSheetSteps(sBodyText)
            Case DOLL_ACCESSORIES
                Call WTDAccessoriesGarmentGuide(sBodyText)
        End Select

    End Sub

    ''' <summary>
    ''' Entry point for the doll cutting list. The per-garment writer it calls goes on to append its
    ''' own sleeve, collar, pocket and hemline lists, so this one call produces the whole Patterns
    ''' to Cut section.
    ''' </summary>
    Friend Sub GetWTDNumToCut(ByRef sBodyText As String)

        ' The divider and heading are written for every garment type, before the type is checked.
        Call InsertImageDivider()
        Call InsertGSHeading("Patterns to Cut", sBodyText)

        ' Accessories, and any garment type with no case here such as DOLL_INFANTS, end with the
        ' heading alone because no writer runs.
        Select Case giGarmentType
            Case DOLL_DRESSES
                Call GetDressesNumToCut(sBodyText)
            Case DOLL_BLOUSES
                Call GetBlousesNumToCut(sBodyText)
            Case DOLL_JACKETS
                Call GetJacketsNumToCut(sBodyText)
            Case DOLL_JUMPSUITS
                Call GetJumpsuitsNumToCut(sBodyText)
            Case DOLL_PANTS
                Call GetPantsNumToCut(sBodyText)
            Case DOLL_SKIRTS
                Call GetSkirtsNumToCut(sBodyText)
            Case DOLL_ACCESSORIES
                '   Do nothing
        End Select

    End Sub


    ''' <summary>
    ''' Writes the blouse bodice list in two passes over udtStyleText.UStyle: the first picks the
    ''' main front, back and side pieces, the second adds pieces a few styles need on top of those.
    ''' GetWTDNotions treats UClosure 2 as a front zipper, 3 and 4 as front buttons, 1 as a back
    ''' zipper and 100 as back buttons. The default branch follows that, cutting the front on the
    ''' fold for 0, 1 and 100 and the back on the fold for 2, 3 and 4.
    ''' </summary>
    Private Sub GetBlousesNumToCut(ByRef sBodyText As String)

        ' Starts the bodice list that the CreateBulletList after both Select blocks closes; the
        ' sleeve, collar, pocket and hemline lists are started only after that.
        Call SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.UStyle
            Case "Formal Vest"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Belt: Cut 2; Cut 2 interfacing", sBodyText)

            Case "Bra Top"
                Call AppendBulletItemArrow("blue", "Bra Top:  Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Straps - OPTIONAL: Cut 2 for straps or Cut 4 for ties", sBodyText)

            Case "Ballerina"
                Call AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)

            ' Dress Shirt always cuts two fronts. Closure 0 cuts back and back yoke on the fold,
            ' and any other value, 2 included, cuts both in two.
            Case "Dress Shirt"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow("blue", "Back Yoke: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Call AppendBulletItemArrow("blue", "Back Yoke: Cut 2", sBodyText)
                End Select

            Case "Bolero Vest"
                Call AppendBulletItemArrow("blue", "Front: Cut 2; Cut 2 lining, if desired", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold; Cut 2 lining, if desired", sBodyText)

            Case "Classic Vest"
                Call AppendBulletItemArrow("blue", "Front: Cut 2; Cut 2 lining, if desired", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold; Cut 1 lining on fold, if desired", sBodyText)

            Case "Pinafore Vest"
                Call AppendBulletItemArrow("blue", "Front: Cut 2; Cut 2 lining, if desired", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2; Cut 2 lining, if desired", sBodyText)

            ' Ribbing Inset decides front and back independently: the front pair is whole only for
            ' closure 0, and the back pair is split only for 1 and 100. Example: closure 2 gives
            ' Front: Cut 2, Lower Front: Cut 2, Back: Cut 1 on fold, Lower Back: Cut 1 on fold,
            ' then Ribbing: Cut 2.
            Case "Ribbing Inset"
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                        Call AppendBulletItemArrow("blue", "Lower Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 1, 100
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Call AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow("blue", "Lower Back: Cut 1 on fold", sBodyText)
                End Select
                Call AppendBulletItemArrow("blue", "Ribbing: Cut 2", sBodyText)

            ' Yoked runs four separate Selects so front, back, yoke front and yoke back each
            ' follow their own closure set. Only 0, 2, 3 and 4 write a Front line; backs and yoke
            ' backs stay on the fold for those four and split for anything else. Example: closure
            ' 0 puts every piece on the fold.
            Case "Yoked"
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 0, 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 0, 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                End Select

            ' Default bodice for all other blouse styles. Example: closure 1 with FDarts 8 and
            ' BDarts 0 gives Front: Cut 1 on fold, Side Front: Cut 2, Back: Cut 2, and no Side
            ' Back. A closure value outside 0 to 4 and 100 writes no Front line.
            Case Else
                Select Case udtStyle.UClosure
                    Case 0, 1, 100
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                ' FDarts 8 or 9 adds a side front panel and BDarts 1 or 2 a side back panel. The
                ' same numeric tests recur in the dress, jacket and jumpsuit writers, so a new
                ' dart code that needs a panel has to be added in each of them.
                If udtStyle.FDarts = 8 Or udtStyle.FDarts = 9 Then
                    Call AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                End If
                Select Case udtStyle.UClosure
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select
                If udtStyle.BDarts = 1 Or udtStyle.BDarts = 2 Then
                    Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End If
        End Select

        '******************************************************
        ' ADDITIONAL BLOUSE PIECES TO CUT
        '******************************************************
        Select Case udtStyleText.UStyle
            ' Second pass: pieces added after the main bodice for a few styles, whichever branch
            ' of the first Select ran.
            Case "Sweatshirt"
                Call AppendBulletItemArrow("blue", "Ribbing: Cut 1 on fold", sBodyText)
            Case "Sundress"
                Call AppendBulletItemArrow("blue", "Straps: Cut 2 for straps or Cut 4 for ties", sBodyText)
            Case "Halter"
                Call AppendBulletItemArrow("blue", "Ties: Cut 4", sBodyText)
            ' Flounce and Handkerchief peplums are a single Peplum: Cut 2 line. Any other
            ' PeplumStyle gets separate front and back peplums, whole for closure 0 and split
            ' otherwise, each followed by its matching belt when BeltedFront or BeltedBack is set.
            Case "Peplum"
                Select Case udtStyleText.PeplumStyle
                    Case "Flounce", "Handkerchief"
                        Call AppendBulletItemArrow("blue", "Peplum: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 0
                                Call AppendBulletItemArrow("blue", "Peplum Front: Cut 1 on fold", sBodyText)
                                If udtStyle.BeltedFront Then
                                    Call AppendBulletItemArrow("blue", "Belt Front: Cut 1 on fold", sBodyText)
                                End If
                            Case Else
                                Call AppendBulletItemArrow("blue", "Peplum Front: Cut 2", sBodyText)
                                If udtStyle.BeltedFront Then
                                    Call AppendBulletItemArrow("blue", "Belt Front: Cut 2", sBodyText)
                                End If
                        End Select
                        Select Case udtStyle.UClosure
                            Case 0
                                Call AppendBulletItemArrow("blue", "Peplum Back: Cut 1 on fold", sBodyText)
                                If udtStyle.BeltedBack Then
                                    Call AppendBulletItemArrow("blue", "Belt Back: Cut 1 on fold", sBodyText)
                                End If
                            Case Else
                                Call AppendBulletItemArrow("blue", "Peplum Back: Cut 2", sBodyText)
                                If udtStyle.BeltedBack Then
                                    Call AppendBulletItemArrow("blue", "Belt Back: Cut 2", sBodyText)
                                End If
                        End Select
                End Select
        End Select

        ' Closes the bodice list before the early exit below, so the Bra Top list is closed as
        ' well; the sleeve, collar, pocket and hemline writers that follow each start their own
        ' list.
        Call CreateBulletList(sBodyText)

        '   Bra Top no sleeves, no collar, no pockets, no hemlines
        If udtStyleText.UStyle = "Bra Top" Then
            Exit Sub
        End If

        ' Order here sets the order of the sections: sleeves, collars, pockets, hemlines. The
        ' sleeve writer adds nothing when SleeveStyle is 0, while the collar writer with
        ' CollarStyle 0 may still write neck facings.
        Call GetSleevesNumToCut(sBodyText)
        Call GetCollarsNumToCut(sBodyText)
        Call GetPocketsNumToCut(sBodyText)
        Call GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Writes the dress bodice list, then the skirt list if the dress has one, then sleeves,
    ''' collars, pockets and hemlines. Special top styles are handled by name first; the Case Else
    ''' default uses the same closure and dart rules as blouses, with closure 14 added to the
    ''' split-front set.
    ''' </summary>
    Private Sub GetDressesNumToCut(ByRef sBodyText As String)

        ' Starts the bodice list; it is closed before the skirt list opens, so the two lists are
        ' written one after the other.
        Call SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.UStyle
            '*************************
            ' Special Case Top Styles
            Case "Bib Top"
                ' Bib Top cuts fronts and backs with matching lining. The front is whole for 0 and
                ' split for 2, 3 and 4, with no Front line for 1 or 100. The back is split for 0,
                ' 1 and 100, so closure 0 gives a whole front with a split back, and it is on the
                ' fold for everything else.
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold; Cut 1 lining on fold", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Front: Cut 2; Cut 2 lining", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 0, 1, 100
                        Call AppendBulletItemArrow("blue", "Back: Cut 2; Cut 2 lining", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold; Cut 1 lining on fold", sBodyText)
                End Select

            ' Strapless writes the closure 0 back inside the first Select, together with the
            ' front. Closures 1 and 100 write no Front line and get Back: Cut 2 from the second
            ' Select's Case Else.
            Case "Strapless"
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    ' Kept empty because the closure 0 back was already written above; without
                    ' this case, Case Else would add a second Back: Cut 2.
                    Case 0
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select
                ' Side panels are added for every closure value.
                Call AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

            ' Pinafore Apron lists its bib, waistband, pocket and ruffle pieces here. Its skirt
            ' front and sides come from the LStyle case of the same name in
            ' GetDressSkirtsNumToCut, which runs only when ULength is not 0.
            Case "Pinafore Apron"
                Call AppendBulletItemArrow("blue", "Bib Front: Cut 2 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Bib Back: Cut 4", sBodyText)
                Call AppendBulletItemArrow("blue", "Waistband and Tie: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Pocket: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Pocket Ruffle: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Bib Ruffle: Cut 2 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Skirt Ruffle: Cut 2 on fold", sBodyText)

            Case "Pinafore"
                Call AppendBulletItemArrow("blue", "Front: Cut 2; Cut 2 lining, if desired", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2; Cut 2 lining, if desired", sBodyText)

            ' Yoked Shift keeps the front whole only for closure 0 and the back whole only for 2,
            ' 3 and 4, so closure 1 or 100 splits both. Neck and shoulder bands are always added;
            ' its sleeves come from GetSleevesNumToCut, where raglan style 21 is cut on the fold
            ' for this style.
            Case "Yoked Shift"
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select
                Call AppendBulletItemArrow("blue", "Neck Bands: Cut 4; Cut 2 interfacing", sBodyText)
                Call AppendBulletItemArrow("blue", "Shoulder Bands: Cut 4; Cut 2 interfacing", sBodyText)

            ' Kimono lists its own sleeves and collar here. Whether GetSleevesNumToCut and
            ' GetCollarsNumToCut add more depends on SleeveStyle and CollarStyle; with CollarStyle
            ' 0, Kimono is among the styles the collar writer leaves without neck facings.
            Case "Kimono"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Sleeves: Cut 4", sBodyText)
                Call AppendBulletItemArrow("blue", "Collar: Cut 4", sBodyText)

            ' Same four-way yoke logic as the blouse Yoked style; closures other than 0, 2, 3 and
            ' 4 write no Front line and split the back and yoke back.
            Case "Yoked"
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 0, 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 0, 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                End Select

                '*************************
                ' All other Dresses Styles
            Case Else
                ' Default dress bodice. Example: closure 14 with FDarts 9 and BDarts 2 gives
                ' Front: Cut 2, Side Front: Cut 2, Back: Cut 1 on fold, Side Back: Cut 2.
                Select Case udtStyle.UClosure
                    Case 0, 1, 100
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case 2, 3, 4, 14
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                If udtStyle.FDarts = 8 Or udtStyle.FDarts = 9 Then
                    Call AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                End If
                Select Case udtStyle.UClosure
                    Case 2, 3, 4, 14
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select
                If udtStyle.BDarts = 1 Or udtStyle.BDarts = 2 Then
                    Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End If
        End Select

        '******************************************************************
        ' ADDITIONAL DRESS BODICE PIECES TO CUT
        '******************************************************************
        Select Case udtStyleText.UStyle
            Case "Classic Shift", "Dolman Shift", "Raglan Shift", "Yoked Shift"
                '   Add to Dress Sleeve section

            Case "Sundress", "Bib Top"
                ' Bib Top shares this line with Sundress, so it gets straps after the lined front
                ' and back written above.
                Call AppendBulletItemArrow("blue", "Straps: Cut 2 or Cut 4", sBodyText)

            Case "Halter"
                Call AppendBulletItemArrow("blue", "Ties: Cut 4", sBodyText)
        End Select

        ' Closes the bodice list before the skirt list opens.
        Call CreateBulletList(sBodyText)

        ' A ULength of 0 skips the skirt list entirely; any other value writes it between the
        ' bodice list and the sleeves.
        If udtStyle.ULength <> 0 Then
            Call GetDressSkirtsNumToCut(sBodyText)
        End If
        Call GetSleevesNumToCut(sBodyText)
        Call GetCollarsNumToCut(sBodyText)
        Call GetPocketsNumToCut(sBodyText)
        Call GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Writes the skirt part of a dress as its own list, keyed on udtStyleText.LStyle but reading
    ''' the upper closure UClosure for most fronts and backs; Bubble Skirt alone reads LClosure.
    ''' Items are tagged CUT_GOLD rather than blue. LStyle values with no case here, Inset Hem among
    ''' them, write no front or back lines.
    ''' </summary>
    Private Sub GetDressSkirtsNumToCut(ByRef sBodyText As String)
        '****************************************************************************************************
        ' Only run this sub if the style will have one or more skirt pieces
        ' use this sub to add skirt pieces for D/L/U dresses to Num to Cut instructions
        '****************************************************************************************************

        Call SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.LStyle
            Case "Classic", "Pleated", "Gathered", "Scarf Hem"
                ' Closures 0, 1 and 100 keep the skirt front on the fold, while 2, 3, 4, 10 and 11
                ' cut it in 2. The back is split only for 1 and 100.
                Select Case udtStyle.UClosure
                    Case 0, 1, 100
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Front: Cut 1 on fold", sBodyText)
                    Case 2, 3, 4, 10, 11
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 1, 100
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Back: Cut 1 on fold", sBodyText)
                End Select

            ' Yoked: the skirt yoke front is whole only for closure 0 and the yoke back is split
            ' only for 1 and 100. The skirt hung from the yoke is then chosen by LYoke, whose text
            ' is built into each label.
            Case "Yoked"
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Yoke Front: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Yoke Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 1, 100
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Yoke Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Yoke Back: Cut 1 on fold", sBodyText)
                End Select

                ' Straight, Gathered and Draped yoke skirts share one front/back pair, with a
                ' Front line only for closures 0, 2, 3 and 4. Example: LYoke Gathered with closure
                ' 1 adds only Yoke Skirt Style Gathered Back: Cut 2 after the yoke pieces.
                Select Case udtStyleText.LYoke
                    Case "Straight", "Gathered", "Draped"
                        Select Case udtStyle.UClosure
                            Case 0
                                Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                            Case 2, 3, 4
                                Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                        End Select
                        Select Case udtStyle.UClosure
                            Case 1, 100
                                Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                            Case Else
                                Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                        End Select

                    ' Gored yoke skirts depend on NumGores: 1 lists front, side front, back and
                    ' side back, and 2 adds center front and center back panels to those; any
                    ' other NumGores writes no gored lines.
                    Case "Gored"
                        Select Case udtStyle.NumGores
                            Case 1
                                Select Case udtStyle.UClosure
                                    Case 0
                                        Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                                    Case 2, 3, 4
                                        Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                                End Select
                                Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)
                                Select Case udtStyle.UClosure
                                    Case 1, 100
                                        Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                                    Case Else
                                        Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                                End Select
                                Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)

                            Case 2
                                Select Case udtStyle.UClosure
                                    Case 0
                                        Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                                    Case 2, 3, 4
                                        Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                                End Select
                                Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style: " & udtStyleText.LYoke & " Center Front: Cut 2", sBodyText)
                                Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)
                                Select Case udtStyle.UClosure
                                    Case 1, 100
                                        Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                                    Case Else
                                        Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                                End Select
                                Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style: " & udtStyleText.LYoke & " Center Back: Cut 2", sBodyText)
                                Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)

                        End Select

                    ' Handkerchief yoke skirt is one line offering either four pieces or two on
                    ' the fold, whatever the closure.
                    Case "Handkerchief"
                        Call AppendBulletItemArrow(CUT_GOLD, "Yoke Skirt Style " & udtStyleText.LYoke & ": Cut 4 or Cut 2 on fold", sBodyText)

                End Select

            Case "Pinafore Apron"
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Side: Cut 2", sBodyText)
                '   Add Apron Bodice pieces in Dresses Bodice Function

            Case "Circle", "Gathered Circle"
                ' Circle skirts are two pieces for any closure.
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt: Cut 2", sBodyText)

            ' Gored and Trumpet keep side front and side back at Cut 2 and set the center pieces
            ' by closure. Example: closure 100 gives no Skirt Front line, then Skirt Side Front:
            ' Cut 2, Skirt Back: Cut 2, Skirt Side Back: Cut 2.
            Case "Gored", "Trumpet"
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Front: Cut 1 on fold", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Front: Cut 2", sBodyText)
                End Select
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Side Front: Cut 2", sBodyText)
                Select Case udtStyle.UClosure
                    Case 1, 100
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Back: Cut 1 on fold", sBodyText)
                End Select
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Side Back: Cut 2", sBodyText)

            Case "Waist Pleats"
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt: Cut 4 or Cut 2 on fold", sBodyText)

            Case "Handkerchief"
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt: Cut 4 or Cut 2 on fold", sBodyText)

            ' Tiered ignores the closure: one yoke front on the fold, a split yoke back, then
            ' tiers listed as front/back pairs.
            Case "Tiered"
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Yoke Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Yoke Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Tier 1 Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Tier 1 Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Tier 2 Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Tier 2 Back: Cut 2", sBodyText)
                ' NumTiers sets how many tier pairs follow: 4 or 5 adds tier 3, 5 also adds tier
                ' 4, and any other value stops at tier 2. Example: NumTiers 5 lists tiers 1 to 4,
                ' eight tier lines in all.
                If udtStyle.NumTiers = 4 Or udtStyle.NumTiers = 5 Then
                    Call AppendBulletItemArrow(CUT_GOLD, "Skirt Tier 3 Front: Cut 2", sBodyText)
                    Call AppendBulletItemArrow(CUT_GOLD, "Skirt Tier 3 Back: Cut 2", sBodyText)
                End If
                If udtStyle.NumTiers = 5 Then
                    Call AppendBulletItemArrow(CUT_GOLD, "Skirt Tier 4 Front: Cut 2", sBodyText)
                    Call AppendBulletItemArrow(CUT_GOLD, "Skirt Tier 4 Back: Cut 2", sBodyText)
                End If

            ' Bubble Skirt keys on LClosure, not UClosure, and pairs each shell piece with a
            ' lining piece cut the same way; the front is split for 2, 3 and 4 and the back only
            ' for 1.
            Case "Bubble Skirt"
                Select Case udtStyle.LClosure
                    Case 0
                        Call AppendBulletItemArrow(CUT_GOLD, "Front: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow(CUT_GOLD, "Lining Front: Cut 1 on fold", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow(CUT_GOLD, "Front: Cut 2", sBodyText)
                        Call AppendBulletItemArrow(CUT_GOLD, "Lining Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.LClosure
                    Case 1
                        Call AppendBulletItemArrow(CUT_GOLD, "Back: Cut 2", sBodyText)
                        Call AppendBulletItemArrow(CUT_GOLD, "Lining Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow(CUT_GOLD, "Back: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow(CUT_GOLD, "Lining Back: Cut 1 on fold", sBodyText)
                End Select

            Case "Flounced"
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Back: Cut 2", sBodyText)
                ' The flounce count is NumTiers itself, so NumTiers 3 prints Skirt Flounce: Cut 3.
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Flounce: Cut " & CStr(udtStyle.NumTiers), sBodyText)

            Case "Eight Panel"
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt: Cut 8", sBodyText)
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Facing: Cut 8", sBodyText)

            ' Chevron cuts NumTiers skirt pieces for each half. Example: NumTiers 3 prints Cut 3
            ' on fold for the front and, for closure 1 or 100, Cut 3 for the back; the yoke and
            ' skirt backs split only for those two closures.
            Case "Chevron"
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Yoke Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow(CUT_GOLD, "Skirt Skirt Front: Cut " & CStr(udtStyle.NumTiers) & " on fold", sBodyText)
                Select Case udtStyle.UClosure
                    Case 1, 100
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Yoke Back: Cut 2", sBodyText)
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Skirt Backt: Cut " & CStr(udtStyle.NumTiers), sBodyText)
                    Case Else
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Yoke Back: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow(CUT_GOLD, "Skirt Skirt Back: Cut " & CStr(udtStyle.NumTiers) & " on fold", sBodyText)
                End Select

        End Select

        ' Inset Hem is checked after the main Select, which has no Inset Hem case, so for dresses
        ' this panel is the only skirt piece that style writes.
        If udtStyleText.LStyle = "Inset Hem" Then
            '   Add the Skirt Prep Line to the Garment Guide Instructions
            Select Case udtStyle.InsetPleats
                ' InsetPleats 1 lists two panels and 2 lists one; any other value adds no panel
                ' line.
                Case 1
                    Call AppendBulletItemArrow(CUT_GOLD, "SkirtInset Panel: Cut 2", sBodyText)
                Case 2
                    Call AppendBulletItemArrow(CUT_GOLD, "SkirtInset Panel: Cut 1", sBodyText)
            End Select
        End If

        ' Closes the skirt list; the dress writer goes on to sleeves.
        Call CreateBulletList(sBodyText)

    End Sub

    ''' <summary>
    ''' Writes the jacket body list by style name, then the extra pieces a few styles add, then
    ''' chains to the sleeve, collar, pocket and hemline lists. Unlike the blouse and dress
    ''' defaults, the default jacket back is whole only for closure 0.
    ''' </summary>
    Private Sub GetJacketsNumToCut(ByRef sBodyText As String)

        Call SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.UStyle
            '*****************************************************************************************
            ' Special Cases
            Case "Vee Poncho", "Square Poncho"
                ' Ponchos are one item reading Cut 2 on fold with no piece name in front of it,
                ' for any closure.
                Call AppendBulletItemArrow("blue", " Cut 2 on fold", sBodyText)

            Case "Scarf Wrap"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)

            Case "Bolero"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)

            Case "Jeans"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Center Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Front Yoke: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back Yoke: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Waistband: Cut 1", sBodyText)

            Case "Layered Cape"
                Call AppendBulletItemArrow("blue", "Cape Layer 1: Cut 1 on fold in fashion fabric", sBodyText)
                Call AppendBulletItemArrow("blue", "Cape Layer 2: Cut 1 on fold in fashion fabric", sBodyText)
                Call AppendBulletItemArrow("blue", "Cape Layer 3: Cut 1 on fold in fashion fabric; cut 1 on fold in lining", sBodyText)
                Call AppendBulletItemArrow("blue", "Collar: Cut 2 on fold in fashion fabric", sBodyText)
                Call AppendBulletItemArrow("blue", "Neck Bow: Cut 1 on fold in fashion fabric or complimentary ribbon", sBodyText)

            ' Peplum and Tail Coat share front, back and dart rules and differ only in the pieces
            ' below the waist. Here the back stays whole for 2, 3 and 4, and closures 1 and 100
            ' write no Front line.
            Case "Peplum", "Tail Coat"
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                If udtStyle.FDarts = 8 Or udtStyle.FDarts = 9 Then
                    Call AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                End If
                Select Case udtStyle.UClosure
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select
                If udtStyle.BDarts = 1 Or udtStyle.BDarts = 2 Then
                    Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End If
                ' Tail Coat adds lined tails. Otherwise the style is Peplum, so for Circle or
                ' Handkerchief peplums the label built from UStyle reads Peplum: Cut 2, and any
                ' other PeplumStyle gets separate front and back peplum pieces.
                If udtStyleText.UStyle = "Tail Coat" Then
                    Call AppendBulletItemArrow("blue", "Tails: Cut 2; Cut 2 lining", sBodyText)
                Else
                    Select Case udtStyleText.PeplumStyle
                        Case "Circle", "Handkerchief"
                            Call AppendBulletItemArrow("blue", udtStyleText.UStyle & ": Cut 2", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow("blue", "Peplum Front: Cut 2", sBodyText)
                            Call AppendBulletItemArrow("blue", "Peplum Back: Cut 1 on fold", sBodyText)
                    End Select

                End If

            ' Default jacket. Example: closure 3 gives Front: Cut 2 and Back: Cut 2, because the
            ' back here is on the fold only for closure 0; closures 1 and 100 write no Front line.
            Case Else
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                If udtStyle.FDarts = 8 Or udtStyle.FDarts = 9 Then
                    Call AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                End If
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select
                If udtStyle.BDarts = 1 Or udtStyle.BDarts = 2 Then
                    Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End If
        End Select

        '******************************************************
        ' ADDITIONAL JACKET PIECES TO CUT
        '******************************************************
        Select Case udtStyleText.UStyle
            ' The hood for Hoodie and Hooded Wrap is added here by style name; a hood chosen
            ' through CollarStyle 10, 16 or 17 is listed separately by GetCollarsNumToCut.
            Case "Hoodie", "Hooded Wrap"
                Call AppendBulletItemArrow("blue", "Hood: Cut 2", sBodyText)

            Case "Cape"
                Call AppendBulletItemArrow("blue", "Slit Facing: Cut 2", sBodyText)

            ' Shrug lining is optional and listed after the main pieces; with CollarStyle 0, Shrug
            ' also gets no neck facings from the collar writer.
            Case "Shrug"
                Call AppendBulletItemArrow("blue", "Lining Front: Cut 2, if desired", sBodyText)
                Call AppendBulletItemArrow("blue", "Lining Back: Cut 2, if desired", sBodyText)
        End Select

        ' Closes the body list before the four follow-on lists start.
        Call CreateBulletList(sBodyText)

        Call GetSleevesNumToCut(sBodyText)

        Call GetCollarsNumToCut(sBodyText)

        Call GetPocketsNumToCut(sBodyText)

        Call GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Writes the jumpsuit bodice list, then either a skirt piece or the pants pieces, then
    ''' sleeves, collars, pockets and hemlines. The default bodice ignores the closure and always
    ''' cuts two fronts and two backs.
    ''' </summary>
    Private Sub GetJumpsuitsNumToCut(ByRef sBodyText As String)

        Call SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.UStyle
            '*****************************************************************************************
            ' Special Cases
            Case "Bib Top"
                ' Same Bib Top rules as the dress writer: lined pieces, front whole for 0 and
                ' split for 2, 3 and 4, back split for 0, 1 and 100.
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold; Cut 1 lining on fold", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Front: Cut 2; Cut 2 lining", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 0, 1, 100
                        Call AppendBulletItemArrow("blue", "Back: Cut 2; Cut 2 lining", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold; Cut 1 lining on fold", sBodyText)
                End Select

            ' Yoked jumpsuits differ from the blouse and dress Yoked styles: backs and yoke backs
            ' stay on the fold only for 2, 3 and 4, so closure 0 gives whole fronts but split
            ' backs.
            Case "Yoked"
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.UClosure
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                End Select

            ' Leotards split the front only for closure 2; every other closure gives one front on
            ' the fold, and the back is two pieces either way.
            Case "Leotard", "Skirted Leotard"
                Select Case udtStyle.UClosure
                    Case 2
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select
                ' Princess seams are matched here by their text names in udtStyleText.FDarts and
                ' BDarts, not by the numeric dart codes the other branches test.
                Select Case udtStyleText.FDarts
                    Case "Shoulder Princess", "Armscye Princess", "Neckline Princess"
                        Call AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyleText.BDarts
                    Case "Shoulder Princess", "Armscye Princess", "Neckline Princess"
                        Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End Select
                ' ULength 3 adds lower front and back pieces, split by the same closure 2 rule;
                ' other lengths add none.
                Select Case udtStyle.ULength
                    Case 3
                        Select Case udtStyle.UClosure
                            Case 2
                                Call AppendBulletItemArrow("blue", "Lower Front: Cut 2", sBodyText)
                                Call AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)
                            Case Else
                                Call AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                                Call AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)
                        End Select
                End Select

            ' Default jumpsuit bodice. Example: FDarts 8 and BDarts 1 give Front: Cut 2, Side
            ' Front: Cut 2, Back: Cut 2, Side Back: Cut 2.
            Case Else
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                If udtStyle.FDarts = 8 Or udtStyle.FDarts = 9 Then
                    Call AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                End If
                Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                If udtStyle.BDarts = 1 Or udtStyle.BDarts = 2 Then
                    Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End If
        End Select

        '***********************************************************************************
        ' ADDITIONAL JUMPSUIT BODICE PIECES
        Select Case udtStyleText.UStyle
            ' Straps are four pieces for Sundress and Overalls; Overalls also gets the bar
            ' fastener line in GetWTDNotions when buttons are chosen.
            Case "Sundress", "Overalls"
                Call AppendBulletItemArrow("blue", "Straps: Cut 4", sBodyText)

            Case "Halter"
                Call AppendBulletItemArrow("blue", "Ties: Cut 4", sBodyText)
        End Select

        ' Chooses what goes below the bodice: a plain Leotard adds nothing, Skirted Leotard adds
        ' two skirt pieces, and every other style adds pants when ULength is not 0.
        Select Case udtStyleText.UStyle
            Case "Leotard"
                '   do nothing more

            Case "Skirted Leotard"
                Call AppendBulletItemArrow("blue", "Skirt: Cut 2", sBodyText)

            Case Else
                If udtStyle.ULength <> 0 Then
                    ' The pants writer runs its own SetBulletListCounter and CreateBulletList
                    ' before this method's CreateBulletList below is reached.
                    Call GetJumpsuitPantsNumToCut(sBodyText)
                End If

        End Select

        Call CreateBulletList(sBodyText)

        Call GetSleevesNumToCut(sBodyText)
        Call GetCollarsNumToCut(sBodyText)
        Call GetPocketsNumToCut(sBodyText)
        Call GetHemlinesNumToCut(sBodyText)

    End Sub


    ''' <summary>
    ''' Lists jumpsuit pant pieces without consulting the closure: Princess adds side front and side
    ''' back panels, and every other LStyle gives two fronts and two backs.
    ''' </summary>
    Private Sub GetJumpsuitPantsNumToCut(ByRef sBodyText As String)

        Call SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.LStyle
            Case "Princess"
                Call AppendBulletItemArrow("blue", "Pants Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Pants Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Pants Side Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

            Case Else
                Call AppendBulletItemArrow("blue", "Pants Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Pants Back: Cut 2", sBodyText)
        End Select

        Call CreateBulletList(sBodyText)

    End Sub


    ''' <summary>
    ''' Writes the doll pants list: leg pieces by LStyle, then skort, fly, waistband or facing
    ''' pieces, then pockets and hemlines. Pants get no sleeve or collar lists.
    ''' </summary>
    Private Sub GetPantsNumToCut(ByRef sBodyText As String)

        Call SetBulletListCounter(sColSpan, sBodyText)

        '   Special cases that cancel normal story numbers
        Select Case udtStyleText.LStyle
            Case "Yoga Pants"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Yoke: Cut 1 on fold: in stretch fabric such as rib knit", sBodyText)

            Case "No Sideseam"
                Call AppendBulletItemArrow("blue", "Front/Back: Cut 2", sBodyText)

            Case "Panel"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)

            Case "Chevron"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Lower Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)

            Case "Princess"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

            ' Panties list one combined front-and-back piece, while Tights, Pajamas and Bloomers
            ' list two.
            Case "Panties"
                Call AppendBulletItemArrow("blue", "Front and Back: Cut 1", sBodyText)

            Case "Tights", "Pajamas", "Bloomers"
                Call AppendBulletItemArrow("blue", "Front and Back: Cut 2", sBodyText)

            ' Any LStyle not named above, Wrap Pants and Sailor included, gets two fronts and two
            ' backs.
            Case Else
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)

        End Select

        '*****************************************************************************
        ' DOLL ONLY ITEMS
        If udtStyle.SkortPanel = True Then
            ' The checks from here on run for every pants style, after the leg pieces.
            Call AppendBulletItemArrow("blue", "Skort Panel: Cut 1", sBodyText)
        End If
        ' LClosure 9 and 14 add a fly; GetWTDNotions also gives LClosure 9 a zipper measured from
        ' CfDrop.
        If udtStyle.LClosure = 9 Or udtStyle.LClosure = 14 Then
            Call AppendBulletItemArrow("blue", "Fly: Cut 2; Cut 2 interfacing, if desired; Cut 2 lining (can be fashion fabric or lining, as desired)", sBodyText)
        End If
        ' LWaist 2 adds a waistband, or four waist ties for Wrap Pants, and LWaist 7 adds split
        ' front and back facings. Other LWaist values add nothing here; LWaist 1 is handled as
        ' elastic in GetWTDNotions.
        Select Case udtStyle.LWaist
            Case 2
                Select Case udtStyleText.LStyle
                    Case "Wrap Pants"
                        Call AppendBulletItemArrow("blue", "Waist Tie: Cut 4", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                End Select

            Case 7
                Call AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                Call AppendBulletItemArrow("blue", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
        End Select

        Call CreateBulletList(sBodyText)

        '   Write instructions with required number to cut for pockets and hemlines
        Call GetPocketsNumToCut(sBodyText)
        Call GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Writes the stand-alone skirt list keyed on LStyle and, unlike the dress skirt list, reads
    ''' the lower closure LClosure throughout: fronts split for 2, 3 and 4 and backs split only for
    ''' 1. A few styles compute cut lengths from udtLength, scaled by udtGlobal.dUnits. The inset
    ''' panel, fly and waist pieces follow, then pockets and hemlines.
    ''' </summary>
    Private Sub GetSkirtsNumToCut(ByRef sBodyText As String)

        Call SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.LStyle
            Case "Waist Pleats"
                Call AppendBulletItemArrow("blue", "Skirt: Cut 4 or Cut 2 on fold", sBodyText)

            Case "One Seam"
                Call AppendBulletItemArrow("blue", "Front/Back: Cut 1 on fold", sBodyText)

            Case "Yoked"
                ' LClosure 0 and 6 keep both yoke pieces on the fold; GetWTDNotions takes 6's zipper
                ' length from SsDrop. Any closure other than 0, 1 and 6 cuts the yoke front in 2.
                Select Case udtStyle.LClosure
                    ' Example: LClosure 2 falls to Case Else and gives Yoke Front: Cut 2 with Yoke
                    ' Back: Cut 1 on fold; LClosure 1 alone splits the yoke back.
                    Case 1
                        Call AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                    Case 0, 6
                        Call AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                        Call AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                End Select
                ' The skirt below the yoke follows LYoke; Straight and Gathered write a front only
                ' for closures 0, 2, 3 and 4 and split the back only for 1. LYoke Draped has no
                ' case in this list and adds nothing.
                Select Case udtStyleText.LYoke
                    Case "Straight", "Gathered"
                        Select Case udtStyle.LClosure
                            Case 0
                                Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                            Case 2, 3, 4
                                Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                        End Select
                        Select Case udtStyle.LClosure
                            Case 1
                                Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                            Case Else
                                Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                        End Select

                    ' NumGores 1 adds side panels and 2 adds center and side panels; any other
                    ' NumGores adds no gored lines.
                    Case "Gored"
                        Select Case udtStyle.NumGores
                            Case 1
                                Select Case udtStyle.LClosure
                                    Case 0
                                        Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                                    Case 2, 3, 4
                                        Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                                End Select
                                Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)
                                Select Case udtStyle.LClosure
                                    Case 1
                                        Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                                    Case Else
                                        Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                                End Select
                                Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)

                            Case 2
                                Select Case udtStyle.LClosure
                                    Case 0
                                        Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                                    Case 2, 3, 4
                                        Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                                End Select
                                Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Center Front: Cut 2", sBodyText)
                                Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)
                                Select Case udtStyle.LClosure
                                    Case 1
                                        Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                                    Case Else
                                        Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                                End Select
                                Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Center Back: Cut 2", sBodyText)
                                Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)

                        End Select

                    ' Handkerchief and Circle yoke skirts are two pieces for any closure.
                    Case "Handkerchief", "Circle"
                        Call AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & ": Cut 2", sBodyText)

                End Select

            ' Gored and Trumpet keep side panels at Cut 2 and set the center pieces by LClosure.
            ' Example: LClosure 6 gives no Front line, then Side Front: Cut 2, Back: Cut 1 on
            ' fold, Side Back: Cut 2.
            Case "Gored", "Trumpet"
                Select Case udtStyle.LClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                Call AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                End Select
                Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

            ' Shell and lining are cut the same way, so each closure test writes two lines.
            Case "Bubble Skirt"
                Select Case udtStyle.LClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow("blue", "Lining Front: Cut 1 on fold", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                        Call AppendBulletItemArrow("blue", "Lining Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.LClosure
                    Case 1
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Call AppendBulletItemArrow("blue", "Lining Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow("blue", "Lining Back: Cut 1 on fold", sBodyText)
                End Select

            Case "Eight Panel"
                Call AppendBulletItemArrow("blue", "Skirt: Cut 8", sBodyText)
                Call AppendBulletItemArrow("blue", "Skirt Facing: Cut 8", sBodyText)

            Case "Circle", "Gathered Circle"
                Call AppendBulletItemArrow("blue", "Circle Skirt: Cut 2", sBodyText)

            ' The label is the style name itself, so the output reads Knife Pleats: Cut 2 or
            ' Handkerchief: Cut 2.
            Case "Knife Pleats", "Handkerchief"
                Call AppendBulletItemArrow("blue", udtStyleText.LStyle & ": Cut 2", sBodyText)

            Case "Slinky"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)

            ' Tiered ignores LClosure and uses a fixed yoke split.
            Case "Tiered"
                Call AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Tier 1 Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Tier 1 Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Tier 2 Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Tier 2 Back: Cut 2", sBodyText)
                ' Same tier rule as the dress skirt list: NumTiers 4 or 5 adds tier 3, 5 adds tier
                ' 4, and anything else stops at tier 2.
                If udtStyle.NumTiers = 4 Or udtStyle.NumTiers = 5 Then
                    Call AppendBulletItemArrow("blue", "Tier 3 Front: Cut 2", sBodyText)
                    Call AppendBulletItemArrow("blue", "Tier 3 Back: Cut 2", sBodyText)
                End If
                If udtStyle.NumTiers = 5 Then
                    Call AppendBulletItemArrow("blue", "Tier 4 Front: Cut 2", sBodyText)
                    Call AppendBulletItemArrow("blue", "Tier 4 Back: Cut 2", sBodyText)
                End If

            Case "Side Panel"
                Select Case udtStyle.LClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.LClosure
                    Case 1
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                End Select
                Call AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)

            Case "Flounced"
                Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                ' The flounce count comes straight from NumTiers.
                Call AppendBulletItemArrow("blue", "Flounce: Cut " & CStr(udtStyle.NumTiers), sBodyText)

            Case "Chevron"
                Call AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                ' Front chevrons are NumTiers plus 2 on the fold. With LClosure 1 the back count
                ' is doubled in place of the on-fold cut. Example: NumTiers 3 gives front Cut 5 on
                ' fold, and back Cut 10 for LClosure 1 or Cut 5 on fold otherwise.
                Call AppendBulletItemArrow("blue", "Front Chevrons: Cut " & CStr(udtStyle.NumTiers + 2) & " on fold", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        Call AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                        Call AppendBulletItemArrow("blue", "Back Chevrons: Cut " & CStr((udtStyle.NumTiers + 2) * 2), sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow("blue", "Back Chevrons: Cut " & CStr((udtStyle.NumTiers + 2)) & " on fold", sBodyText)
                End Select

            Case "Slash Waist"
                Call AppendBulletItemArrow("blue", "Slash Waist Skirt: Cut 1", sBodyText)

            ' Crinoline lists fixed panels and waistbands, then one boning strip and one bias tape
            ' strip for each of Length1 to Length4.
            Case "Crinoline"
                Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Side: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Front Waistband: Cut 1", sBodyText)
                Call AppendBulletItemArrow("blue", "Back Waistband: Cut 1", sBodyText)

                ' Each boning strip is its length minus 0.25, scaled by dUnits and rounded to 2
                ' places, with the unit abbreviation joined by an HTML non-breaking space.
                ' Example: Length1 6 at dUnits 1 prints Boning: Cut 1 at 5.75.
                Call AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length1 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length2 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length3 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length4 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' Each bias tape strip is the length plus two SeamAll allowances. Example: Length1
                ' 6, SeamAll 0.25 and dUnits 1 print 6.5.
                Call AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length1 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length3 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length4 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)

            ' Petticoat lists fixed panels and a waistband, then five tier ruffles and a bottom
            ' ruffle as rectangles with computed sizes.
            Case "Petticoat"
                Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Side Back Cut 2:", sBodyText)
                Call AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)

                ' Ruffle length is the tier length doubled and multiplied by RuffleGathers and
                ' dUnits, then made whole by CInt, which rounds halves to the nearest even number.
                ' Width is Width1 doubled plus two SeamAll, rounded to 2 places. Example: Length1
                ' 5, RuffleGathers 1.5, Width1 1, SeamAll 0.25 and dUnits 1 give 15 by 2.5.
                Call AppendBulletItemArrow("blue", "Ruffle 1: Cut 1 rectangle on straight grain at " & CStr(CInt(udtLength.Length1 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits)) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & CStr(Math.Round((udtLength.Width1 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Ruffle 2: Cut 1 rectangle on straight grain at " & CStr(CInt(udtLength.Length2 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits)) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & CStr(Math.Round((udtLength.Width1 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Ruffle 3: Cut 1 rectangle on straight grain at " & CStr(CInt(udtLength.Length3 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits)) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & CStr(Math.Round((udtLength.Width1 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Ruffle 4: Cut 1 rectangle on straight grain at " & CStr(CInt(udtLength.Length4 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits)) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & CStr(Math.Round((udtLength.Width1 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' Ruffle 5 takes its width from Width2 instead of Width1.
                Call AppendBulletItemArrow("blue", "Ruffle 5: Cut 1 rectangle on straight grain at " & CStr(CInt(udtLength.Length5 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits)) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & CStr(Math.Round((udtLength.Width2 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' The bottom ruffle is sized from gdRuffleLength and udtSetting.RuffleWidth rather
                ' than from udtLength.
                Call AppendBulletItemArrow("blue", "Bottom Ruffle: Cut 1 rectangle on straight grain at " & CStr(CInt(gdRuffleLength * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits)) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & CStr(Math.Round((udtSetting.RuffleWidth * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)

            ' Hoop Skirt doubles each length before the boning and bias tape sums, unlike
            ' Crinoline.
            Case "Hoop Skirt"
                Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Side: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                ' Waist casing tape spans the front and back waist lengths, doubled, plus two seam
                ' allowances. Example: gdFWaistLength 3, gdBWaistLength 3, SeamAll 0.25 and dUnits
                ' 1 give 12.5.
                Call AppendBulletItemArrow("blue", "Bias Tape for Waist Casing: Cut 1 at " & CStr(Math.Round(((gdFWaistLength + gdBWaistLength) * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' Example: Length1 4 gives boning of 4 times 2 minus 0.25, printed as 7.75 at
                ' dUnits 1.
                Call AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length1 * 2 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length2 * 2 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length3 * 2 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length4 * 2 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' Example: Length1 4 and SeamAll 0.25 give 4 times 2 plus 0.5, printed as 8.5 at
                ' dUnits 1.
                Call AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length1 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length2 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length3 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                Call AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length4 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)

            ' Dirndl has one two-piece front/back pattern and a ruffle sized the same way as the
            ' petticoat bottom ruffle.
            Case "Dirndl"
                Call AppendBulletItemArrow("blue", "Front/Back Cut 2:", sBodyText)
                Call AppendBulletItemArrow("blue", "Ruffle: Cut 1 rectangle on straight grain at " & CStr(CInt(gdRuffleLength * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits)) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & CStr(Math.Round((udtSetting.RuffleWidth * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)


            ' Default skirt: a Front line only for LClosure 0, 2, 3 and 4, and a back split only
            ' for 1. Inset Hem falls in here, so it gets a front and back before its inset panel
            ' below.
            Case Else
                Select Case udtStyle.LClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.LClosure
                    Case 1
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                End Select
        End Select

        '   Write instructions for inset panel for Skirt Style: Inset Hem
        If udtStyleText.LStyle = "Inset Hem" Then
            ' InsetPleats 1 lists two inset panels and 2 lists one; other values add nothing.
            Select Case udtStyle.InsetPleats
                Case 1
                    Call AppendBulletItemArrow("blue", "Inset Panel: Cut 2", sBodyText)
                Case 2
                    Call AppendBulletItemArrow("blue", "Inset Panel: Cut 1", sBodyText)
            End Select
        End If


        '*****************************************************************************
        ' DOLL ONLY ITEMS
        If udtStyle.LClosure = 9 Or udtStyle.LClosure = 14 Then
            ' Fly pieces follow the same LClosure 9 or 14 test as the pants list.
            Call AppendBulletItemArrow("blue", "Fly: Cut 2; Cut 2 interfacing, if desired; Cut 2 lining (can be fashion fabric or lining, as desired)", sBodyText)
        End If

        ' LWaist 2 adds a waistband except for Sarong, Paper Bag and Asymmetrical; LWaist 7 adds
        ' facings split by the same LClosure rules as the skirt front and back.
        Select Case udtStyle.LWaist
            Case 2
                Select Case udtStyleText.LStyle
                    Case "Sarong", "Paper Bag", "Asymmetrical"
                        '   no separate waistband

                    Case Else
                        Call AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                        Call AppendBulletItemArrow("blue", "", sBodyText)
                End Select

            Case 7
                Select Case udtStyle.LClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Front Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Case 2, 3, 4
                        Call AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End Select
                Select Case udtStyle.LClosure
                    Case 1
                        Call AppendBulletItemArrow("blue", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                End Select

        End Select

        ' Closes the skirt list; pockets and hemlines follow as their own lists.
        Call CreateBulletList(sBodyText)

        '   Write instructions with required number to cut for pockets and hemlines
        Call GetPocketsNumToCut(sBodyText)
        Call GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Writes the sleeve list in CUT_GREEN when SleeveStyle is above 0. iPieces holds how many of
    ''' each sleeve piece to cut, and most sleeve, cuff and placket lines print that count, so the
    ''' sleeves and their cuffs stay in step.
    ''' </summary>
    Private Sub GetSleevesNumToCut(ByRef sBodyText As String)

        Dim iPieces As Integer = 0      'number of each sleeve piece to cut

        ' A SleeveStyle of 0 or less writes nothing, not even an empty list.
        If udtStyle.SleeveStyle > 0 Then
            Call SetBulletListCounter(sColSpan, sBodyText)

            Select Case udtStyle.SleeveStyle
                ' SleeveStyles 22, 23 and 27 list no sleeve pieces, but the cuff and placket
                ' checks after this Select still run.
                Case 22, 23, 27

                Case Else
                    ' One Shoulder halves the counts: 1 piece, or 2 for SleeveStyle 4. Other
                    ' styles cut 2, or 4 for SleeveStyle 4.
                    If udtStyleText.UStyle = "One Shoulder" Then
                        If udtStyle.SleeveStyle = 4 Then
                            iPieces = 2
                        Else
                            iPieces = 1
                        End If
                    Else
                        '   Write instructions for number of sleeves to cut
                        If udtStyle.SleeveStyle = 4 Then
                            iPieces = 4
                        Else
                            iPieces = 2
                        End If
                    End If

                    ' Example: SleeveStyle 4 on a two-sleeve style sets iPieces to 4, so the front
                    ' and back sleeve lines each print Cut 4. Cases with fixed text, such as 100,
                    ' 1, 37 and 25, do not use iPieces.
                    Select Case udtStyle.SleeveStyle
                        Case 100
                            Call AppendBulletItemArrow(CUT_GREEN, "Cape Sleeve: Cut 2 on fold", sBodyText)

                        Case 1
                            Call AppendBulletItemArrow(CUT_GREEN, "Armhole Facing Front: Cut 2; Cut 2 interfacing", sBodyText)
                            Call AppendBulletItemArrow(CUT_GREEN, "Armhole Facing Back: Cut 2; Cut 2 interfacing", sBodyText)

                        Case 37
                            Call AppendBulletItemArrow(CUT_GREEN, "Short Flange Sleeve: Cut 2", sBodyText)
                            Call AppendBulletItemArrow(CUT_GREEN, "Armhole Binding: Cut 2", sBodyText)

                        Case 25
                            Call AppendBulletItemArrow(CUT_GREEN, "Ruffle Sleeve: Cut 2", sBodyText)
                            Call AppendBulletItemArrow(CUT_GREEN, "Armhole Facing Front: Cut 2; Cut 2 interfacing", sBodyText)
                            Call AppendBulletItemArrow(CUT_GREEN, "Armhole Facing Back: Cut 2; Cut 2 interfacing", sBodyText)

                        ' Styles 7 and 31 always print Cut 4, whatever iPieces holds.
                        Case 7, 31
                            Call AppendBulletItemArrow(CUT_GREEN, udtStyleText.SleeveStyle & " Sleeve: Cut 4", sBodyText)

                        ' Styles 34 and 39 are three-piece sleeves, 4, 6, 9, 17 and 32 are
                        ' front/back pairs, and 14, 19, 30 and 35 are upper/lower pairs; each
                        ' piece takes iPieces.
                        Case 34, 39
                            Call AppendBulletItemArrow(CUT_GREEN, udtStyleText.SleeveStyle & " Front Sleeve: Cut " & CStr(iPieces), sBodyText)
                            Call AppendBulletItemArrow(CUT_GREEN, udtStyleText.SleeveStyle & " Mid Sleeve: Cut " & CStr(iPieces), sBodyText)
                            Call AppendBulletItemArrow(CUT_GREEN, udtStyleText.SleeveStyle & " Back Sleeve: Cut " & CStr(iPieces), sBodyText)

                        Case 4, 6, 9, 17, 32
                            Call AppendBulletItemArrow(CUT_GREEN, udtStyleText.SleeveStyle & " Front Sleeve: Cut " & CStr(iPieces), sBodyText)
                            Call AppendBulletItemArrow(CUT_GREEN, udtStyleText.SleeveStyle & " Back Sleeve: Cut " & CStr(iPieces), sBodyText)

                        Case 14, 19, 30, 35
                            Call AppendBulletItemArrow(CUT_GREEN, udtStyleText.SleeveStyle & " Upper Sleeve: Cut " & CStr(iPieces), sBodyText)
                            Call AppendBulletItemArrow(CUT_GREEN, udtStyleText.SleeveStyle & " Lower Sleeve: Cut " & CStr(iPieces), sBodyText)

                        ' Raglan sleeve 21 is cut on the fold for Raglan Shift and Yoked Shift and
                        ' flat for other styles.
                        Case 21
                            Select Case udtStyleText.UStyle
                                Case "Raglan Shift", "Yoked Shift"
                                    Call AppendBulletItemArrow(CUT_GREEN, "Raglan Sleeve: Cut " & CStr(iPieces) & " on fold", sBodyText)
                                Case Else
                                    Call AppendBulletItemArrow(CUT_GREEN, "Raglan Sleeve: Cut " & CStr(iPieces), sBodyText)
                            End Select

                        ' Any other SleeveStyle is a single piece labelled with its style text.
                        Case Else
                            Call AppendBulletItemArrow(CUT_GREEN, udtStyleText.SleeveStyle & " Sleeve: Cut " & CStr(iPieces), sBodyText)

                    End Select
            End Select

            ' Cuffs are added only when SleeveCuff is above 0; cuff 7 adds nothing, and values not
            ' listed below add nothing either.
            If udtStyle.SleeveCuff > 0 Then
                Select Case udtStyle.SleeveCuff
                    Case 7
                    Case Else
                        Select Case udtStyle.SleeveCuff
                            ' These cuffs get a facing and interfacing in the same count as the
                            ' sleeve. Example: iPieces 2 prints Cut 2 three times in one line.
                            Case 1, 2, 4, 9, 11, 12, 13, 14, 15
                                Call AppendBulletItemArrow(CUT_GREEN, udtStyleText.SleeveCuff & " Sleeve Cuff: Cut " & CStr(iPieces) & "; Sleeve Cuff Facing: Cut " & CStr(iPieces) & "; Cut " & CStr(iPieces) & " interfacing", sBodyText)
                            Case 3, 8
                                Call AppendBulletItemArrow(CUT_GREEN, udtStyleText.SleeveCuff & " Sleeve Cuff: Cut " & CStr(iPieces), sBodyText)
                            Case 5, 6, 10, 16, 17, 18
                                Call AppendBulletItemArrow(CUT_GREEN, udtStyleText.SleeveCuff & " Sleeve Cuff: Cut " & CStr(iPieces), sBodyText)
                            ' Cuff 25 is always four pieces, whatever iPieces holds.
                            Case 25
                                Call AppendBulletItemArrow(CUT_GREEN, udtStyleText.SleeveCuff & " Sleeve Cuff: Cut 4", sBodyText)
                        End Select
                End Select
            End If

            ' The placket count follows iPieces; SleevePlacket 0 adds none.
            If udtStyle.SleevePlacket > 0 Then
                Call AppendBulletItemArrow(CUT_GREEN, udtStyleText.SleevePlacket & " Sleeve Placket: Cut " & CStr(iPieces), sBodyText)
            End If
            ' Closes the list opened at the top, even when only cuff or placket lines were added.
            Call CreateBulletList(sBodyText)

        End If
    End Sub

    ''' <summary>
    ''' Writes collar pieces and neck facings in CUT_RED. With CollarStyle above 0 it lists the
    ''' collar by code and then neck facings for the codes that take them. With no collar it lists
    ''' plain front and back neck facings unless the upper style is in the exempt list. UClosure
    ''' above 0 covers any front or back opening and mostly doubles collar counts or splits on-fold
    ''' pieces.
    ''' </summary>
    Private Sub GetCollarsNumToCut(ByRef sBodyText As String)

        If udtStyle.CollarStyle > 0 Then
            Call SetBulletListCounter(sColSpan, sBodyText)

            Select Case udtStyle.CollarStyle
                Case 3, 23
                    ' Binding for collars 3 and 23 is one bias strip when the garment has no
                    ' opening and two when it opens.
                    If udtStyle.UClosure > 0 Then
                        Call AppendBulletItemArrow(CUT_RED, "Binding: Cut 2 on bias", sBodyText)
                    Else
                        Call AppendBulletItemArrow(CUT_RED, "Binding: Cut 1 on bias", sBodyText)
                    End If

                ' Collar 28 has revere facings, and its back neck facing splits when the garment
                ' opens.
                Case 28
                    Call AppendBulletItemArrow(CUT_RED, "Revere Facing: Cut 2; Cut 1 interfacing", sBodyText)
                    If udtStyle.UClosure > 0 Then
                        Call AppendBulletItemArrow(CUT_RED, "Back Neck Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    Else
                        Call AppendBulletItemArrow(CUT_RED, "Back Neck Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    End If

                ' Notched collar 26 depends on both UClosure and LapelStyle: LapelStyle 100 lists
                ' a collar and collar facing, any other lapel an upper collar, under collar and
                ' facing. Example: UClosure 3 with LapelStyle 0 gives Notched Upper Collar: Cut 4,
                ' Notched Under Collar: Cut 4, Notched Collar Facing: Cut 2, then Back Neck
                ' Facing: Cut 2.
                Case 26
                    If udtStyle.UClosure > 0 Then
                        Select Case udtStyle.LapelStyle
                            Case 100
                                Call AppendBulletItemArrow(CUT_RED, "Notched Collar: Cut 4; Cut 2 interfacing", sBodyText)
                                Call AppendBulletItemArrow(CUT_RED, "Notched Collar Facing: Cut 4; Cut 2 interfacing", sBodyText)
                            Case Else
                                Call AppendBulletItemArrow(CUT_RED, "Notched Upper Collar: Cut 4; Cut 2 interfacing", sBodyText)
                                Call AppendBulletItemArrow(CUT_RED, "Notched Under Collar: Cut 4", sBodyText)
                                Call AppendBulletItemArrow(CUT_RED, "Notched Collar Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        End Select
                        Call AppendBulletItemArrow(CUT_RED, "Back Neck Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    Else
                        Select Case udtStyle.LapelStyle
                            Case 100
                                Call AppendBulletItemArrow(CUT_RED, "Notched Collar: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                                Call AppendBulletItemArrow(CUT_RED, "Notched Collar Facing: Cut 2; Cut 2 interfacing", sBodyText)
                            Case Else
                                Call AppendBulletItemArrow(CUT_RED, "Notched Upper Collar: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                                Call AppendBulletItemArrow(CUT_RED, "Notched Under Collar: Cut 2", sBodyText)
                                Call AppendBulletItemArrow(CUT_RED, "Notched Collar Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        End Select
                        Call AppendBulletItemArrow(CUT_RED, "Back Neck Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    End If

                Case 27
                    Call AppendBulletItemArrow(CUT_RED, "Shawl Collar Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    If udtStyle.UClosure > 0 Then
                        Call AppendBulletItemArrow(CUT_RED, "Back Neck Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    Else
                        Call AppendBulletItemArrow(CUT_RED, "Back Neck Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    End If

                ' Collars 41 and 50 add a collar stand; collar and stand are on the fold when
                ' UClosure is 0.
                Case 41, 50
                    If udtStyle.UClosure > 0 Then
                        Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 2; Cut 1", sBodyText)
                        Call AppendBulletItemArrow(CUT_RED, "Collar Stand: Cut 4; Cut 2 interfacing", sBodyText)
                    Else
                        Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                        Call AppendBulletItemArrow(CUT_RED, "Collar Stand: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                    End If

                ' Collars 7, 8, 9 and 29 carry a bold NOTE inside the item text, written with HTML
                ' b tags.
                Case 7, 8, 9, 29
                    If udtStyle.UClosure > 0 Then
                        Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 2; <b>NOTE: </b> If using ribbing fabric, do not cut on the bias.", sBodyText)
                    Else
                        Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 1 on fold; <b>NOTE: </b> If using ribbing fabric, do not cut on the bias.", sBodyText)
                    End If

                Case 22, 31
                    Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 1", sBodyText)

                Case 33
                    Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 2", sBodyText)

                ' Codes 16, 17 and 10 list hoods; 10 adds a center panel and a visor.
                Case 16, 17
                    Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Hood: Cut 2", sBodyText)

                Case 10
                    Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Hood: Cut 2", sBodyText)
                    Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Hood Center: Cut 1", sBodyText)
                    Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Hood Visor: Cut 2; Cut 1 interfacing", sBodyText)

                Case 32
                    Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 1 on fold", sBodyText)

                ' Collars 12 and 35 are one piece without an opening and two with one.
                Case 12, 35
                    If udtStyle.UClosure > 0 Then
                        Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 2", sBodyText)
                    Else
                        Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 1", sBodyText)
                    End If

                Case 42
                    Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 2 on fold", sBodyText)

                ' Collar 11 adds a tab placket for every closure and doubles its collar count when
                ' UClosure is above 0.
                Case 11
                    Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Tab Placket: Cut 1; Cut 1 interfacing", sBodyText)
                    If udtStyle.UClosure > 0 Then
                        Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 4; Cut 2 interfacing", sBodyText)
                    Else
                        Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                    End If

                ' Codes 13, 14, 18, 19, 25 and 43 are always four collar pieces with two
                ' interfacings, whatever the closure; 20 and 34 print the same collar line, with
                ' 20 adding an inset.
                Case 13, 14, 18, 19, 25, 43
                    Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 4; Cut 2 interfacing", sBodyText)

                Case 20
                    Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 4; Cut 2 interfacing", sBodyText)
                    Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Inset: Cut 1; Cut 1 interfacing", sBodyText)

                Case 34
                    Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 4; Cut 2 interfacing", sBodyText)

                Case 37
                    Select Case udtStyle.UClosure
                        Case 0
                            Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 2; Cut 2 interfacing", sBodyText)
                    End Select

                ' Example: UClosure 0 with an unlisted collar prints Collar: Cut 2 on fold; Cut 1
                ' interfacing on fold, and UClosure 2 prints Collar: Cut 4; Cut 2 interfacing.
                Case Else
                    '   All other collars
                    If udtStyle.UClosure > 0 Then
                        Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 4; Cut 2 interfacing", sBodyText)
                    Else
                        Call AppendBulletItemArrow(CUT_RED, udtStyleText.CollarStyle & " Collar: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                    End If

            End Select

            ' Second pass adds neck facings. The codes in the first case add none here; 26, 27 and
            ' 28 already wrote their back neck facing above.
            Select Case udtStyle.CollarStyle
                Case 9, 11, 23, 26, 27, 28, 29, 32, 37, 41, 42, 50
                ' Collars 4, 5, 6 and 48 split the back facing for closures 0, 1 and 100 and keep
                ' it whole only for 2, 3 and 4. Example: closure 0 gives Front Neck Facing on the
                ' fold and Back Neck Facing: Cut 2.
                Case 4, 5, 6, 48
                    Select Case udtStyle.UClosure
                        Case 2, 3, 4
                            Call AppendBulletItemArrow(CUT_RED, "Front Neck Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow(CUT_RED, "Front Neck Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    End Select
                    Select Case udtStyle.UClosure
                        Case 0, 1, 100
                            Call AppendBulletItemArrow(CUT_RED, "Back Neck Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow(CUT_RED, "Back Neck Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    End Select
                ' Every other collar splits the front facing for 2, 3 and 4 and the back facing
                ' for 1 and 100, so closure 0 puts both on the fold.
                Case Else
                    Select Case udtStyle.UClosure
                        Case 2, 3, 4
                            Call AppendBulletItemArrow(CUT_RED, "Front Neck Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow(CUT_RED, "Front Neck Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    End Select
                    Select Case udtStyle.UClosure
                        Case 1, 100
                            Call AppendBulletItemArrow(CUT_RED, "Back Neck Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow(CUT_RED, "Back Neck Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    End Select

            End Select

            Call CreateBulletList(sBodyText)

        Else
            '   User chose style with no separate collar piece
            '       Collars listed with no user collar piece to choose from, add instructions for neck facings here
            Select Case udtStyleText.UStyle
                ' These styles get no neck facing list when no collar is chosen, and no list is
                ' opened for them.
                Case "Bolero Vest", "Bolero", "Pinafore Vest", "Scarf Wrap", "Strapless", "One Shoulder", "Shrug", "Bib Top", "Overalls", "Square Poncho", "Vee Poncho", "Pinafore Apron", "Sweatshirt", "Bra Top", "Layered Cape", "Kimono", "Robe", "Yoked Shift"
                    '   do nothing

                Case Else
                    Call SetBulletListCounter(sColSpan, sBodyText)

                    '   Write instructions with required number to cut
                    Select Case udtStyle.UClosure
                        ' The front facing is written only for closures 0, 2, 3 and 4; the back
                        ' facing is split for 1 and 100 and on the fold otherwise. Example:
                        ' closure 1 gives only Back Neck Facing: Cut 2; Cut 2 interfacing.
                        Case 0
                            Call AppendBulletItemArrow(CUT_RED, "Front Neck Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                        Case 2, 3, 4
                            Call AppendBulletItemArrow(CUT_RED, "Front Neck Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    End Select

                    Select Case udtStyle.UClosure
                        Case 1, 100
                            Call AppendBulletItemArrow(CUT_RED, "Back Neck Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow(CUT_RED, "Back Neck Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    End Select

                    Call CreateBulletList(sBodyText)
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Works out closure notions and waist elastic for the garment and appends them as CUT_GOLD
    ''' items. It reads the same closure fields as the cut lists, UClosure for upper garments and
    ''' LClosure for pants and skirts. It makes no SetBulletListCounter or CreateBulletList call, so
    ''' the caller decides which list its items land in.
    ''' </summary>
    Private Sub GetWTDNotions(ByRef sBodyText As String)
        '****************************************************************************************
        ' GARMENT DOLL NOTION (ZIPPERS, BUTTONS, ETC.) ITEMS
        Dim iZipLen As Integer = 0
        ' Set by the closure Selects below; only values 1 to 4 have output cases, and 0 skips the
        ' whole output block, waist elastic included.
        Dim iNotionChoice As Integer = 0
        ' Flag and length for waistline elastic; only the pants and skirt branches set the flag,
        ' from LWaist 1.
        Dim bWWCirculfare As Boolean = False
        Dim dWWCirculfare As Double
        ' Front and back zipper lengths for upper garments; iZipLen serves pants and skirts.
        Dim iFZipLen As Integer = 0
        Dim iBZipLen As Integer = 0

        ' Infant garments have no case here and so get no notions.
        Select Case giGarmentType
            Case DOLL_BLOUSES, DOLL_DRESSES, DOLL_JACKETS, DOLL_JUMPSUITS

                '************************************************************************************************************
                ' iZipLen & iFZipLen & iBZipLen = Zipper Lengths
                ' iNotionChoice = 0 (none) 1 (Zipper) 2 (Buttons) 3 (Swimwear elastic) 4 (Peasant neckline casing and elastic)
                ' bWWCirculfare = Is waistline elastic needed in Notions section?  dWWCirculfare = elastic length
                '************************************************************************************************************
                Select Case udtStyle.UClosure
                    ' The front zipper for closure 2 is Cf less FNeckDepth plus HipDepth, made
                    ' whole by the inner CInt, then scaled by dUnits and rounded again. Example:
                    ' Cf 6.3, FNeckDepth 1 and HipDepth 2 give 7.3, then 7; at dUnits 2.54 that is
                    ' 17.78, printed as 18.
                    Case 2
                        '   Center front closure
                        iFZipLen = CInt(CInt(udtMeas.Cf - udtSetting.FNeckDepth + udtSetting.HipDepth) * udtGlobal.dUnits)
                        iNotionChoice = 1
                    Case 3, 4
                        iNotionChoice = 2
                    Case Else
                        iNotionChoice = 0
                End Select
                ' A second Select for the back: closure 1 sets a back zipper and 100 chooses
                ' buttons; any other value keeps what the front Select chose.
                Select Case udtStyle.UClosure
                    Case 1
                        ' The back zipper rounds Cb less BNeckDepth first, adds HipDepth, rounds
                        ' again, then scales. Example: Cb 5.6, BNeckDepth 1 and HipDepth 2 give
                        ' 4.6, rounded to 5, plus 2 is 7, printed as 7 at dUnits 1.
                        iBZipLen = CInt(CInt(CInt(udtMeas.Cb - udtSetting.BNeckDepth) + udtSetting.HipDepth) * udtGlobal.dUnits)
                        iNotionChoice = 1
                    Case 100
                        iNotionChoice = 2
                End Select

                '   Peasant neckline
                Select Case udtStyleText.UStyle
                    ' Peasant overrides any closure choice with the casing and elastic notion, so
                    ' a zipper length computed above is not printed.
                    Case "Peasant"
                        iNotionChoice = 4
                End Select

            ' Pants zippers are HipDepth less the drop for the opening: CfDrop for LClosure 2 and
            ' 9, SsDrop for 6, CbDrop for 1.
            Case DOLL_PANTS
                Select Case udtStyle.LClosure
                    Case 2, 9
                        ' Example: HipDepth 3 and CfDrop 0.5 give 2.5, which CInt rounds to 2
                        ' because it rounds halves to even; at dUnits 2.54 that is 5.08, printed
                        ' as 5.
                        iZipLen = CInt(CInt(udtSetting.HipDepth - udtSetting.CfDrop) * udtGlobal.dUnits)
                        iNotionChoice = 1
                    Case 6
                        iZipLen = CInt(CInt(udtSetting.HipDepth - udtSetting.SsDrop) * udtGlobal.dUnits)
                        iNotionChoice = 1
                    Case 1
                        iZipLen = CInt(CInt(udtSetting.HipDepth - udtSetting.CbDrop) * udtGlobal.dUnits)
                        iNotionChoice = 1
                    Case Else
                        ' Sailor pants with no zipper closure get buttons; other pants get no
                        ' closure notion.
                        If udtStyleText.LStyle = "Sailor" Then
                            iNotionChoice = 2
                        Else
                            iNotionChoice = 0
                        End If
                End Select

                '   waistline elastic
                Select Case udtStyle.LWaist
                    ' LWaist 1 asks for waistline elastic.
                    Case 1
                        bWWCirculfare = True
                    Case Else
                        bWWCirculfare = False
                End Select

            ' Skirts: LClosure 3 is buttons, and 2, 6 and 1 are zippers measured like pants,
            ' except that Sarong and Paper Bag get no zipper for 2 or 1.
            Case DOLL_SKIRTS

                Select Case udtStyle.LClosure
                    Case 3
                        iNotionChoice = 2
                    Case 2
                        Select Case udtStyleText.LStyle
                            Case "Sarong", "Paper Bag"
                                iNotionChoice = 0
                            Case Else
                                iZipLen = CInt(CInt(udtSetting.HipDepth - udtSetting.CfDrop) * udtGlobal.dUnits)
                                iNotionChoice = 1
                        End Select

                    Case 6
                        iZipLen = CInt(CInt(udtSetting.HipDepth - udtSetting.SsDrop) * udtGlobal.dUnits)
                        iNotionChoice = 1
                    Case 1
                        Select Case udtStyleText.LStyle
                            Case "Sarong", "Paper Bag"
                                iNotionChoice = 0
                            Case Else
                                iZipLen = CInt(CInt(udtSetting.HipDepth - udtSetting.CbDrop) * udtGlobal.dUnits)
                                iNotionChoice = 1
                        End Select
                    Case Else
                        iNotionChoice = 0
                End Select

                '   waistline elastic
                Select Case udtStyle.LWaist
                    Case 1
                        bWWCirculfare = True
                    Case Else
                        bWWCirculfare = False
                End Select
        End Select

        ' Nothing is written unless a closure notion was chosen, and the waist elastic block also
        ' sits inside this check.
        If iNotionChoice > 0 Then
            Select Case iNotionChoice
                Case 1
                    ' Lengths of 0 are not printed. iZipLen is set only for pants and skirts, and
                    ' iFZipLen or iBZipLen only for upper garments, so at most one of these lines appears.
                    If iZipLen <> 0 Then
                        Call AppendBulletItemArrow(CUT_GOLD, "Zipper Length:  " & CStr(iZipLen) & " " & udtGlobal.sUnits.ToLower, sBodyText)
                    End If
                    If iFZipLen <> 0 Then
                        Call AppendBulletItemArrow(CUT_GOLD, "Front Zipper Length:  " & CStr(iFZipLen) & " " & udtGlobal.sUnits.ToLower, sBodyText)
                    End If
                    If iBZipLen <> 0 Then
                        Call AppendBulletItemArrow(CUT_GOLD, "Back Zipper Length:  " & CStr(iBZipLen) & " " & udtGlobal.sUnits.ToLower, sBodyText)
                    End If
                ' Buttons: Overalls gets buttons or snaps, a size and strap fasteners, Sailor gets
                ' buttons or snaps with no size, and any other style gets the size line alone. The
                ' size is ButtonWidth scaled by dUnits and rounded to RoundUnits places.
                Case 2
                    If udtStyleText.UStyle = "Overalls" Then
                        Call AppendBulletItemArrow(CUT_GOLD, "Buttons or snaps, as desired", sBodyText)
                        Call AppendBulletItemArrow(CUT_GOLD, "Button Size:  " & CStr(Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & " " & udtGlobal.sUnits.ToLower, sBodyText)
                        Call AppendBulletItemArrow(CUT_GOLD, "2 Bar fasteners or hook and loop tape for straps", sBodyText)
                    Else
                        If udtStyleText.LStyle = "Sailor" Then
                            Call AppendBulletItemArrow(CUT_GOLD, "Buttons or snaps, as desired", sBodyText)
                        Else
                            Call AppendBulletItemArrow(CUT_GOLD, "Button Size:  " & CStr(Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & " " & udtGlobal.sUnits.ToLower, sBodyText)
                        End If
                    End If
                Case 3
                    Call AppendBulletItemArrow(CUT_GOLD, "Swimwear elastic " & SetUnitTextPositions("3/8", "1") & " wide.  See elastic cutting guide below for determining elastic lengths.", sBodyText)
                ' Peasant styles list casing material and elastic without a length.
                Case 4
                    Call AppendBulletItemArrow(CUT_GOLD, "Single fold bias tape (purchased or cut from fashion fabric) or grosgrain ribbon for elastic casing", sBodyText)
                    Call AppendBulletItemArrow(CUT_GOLD, "Elastic for peasant neckline", sBodyText)
            End Select

            '   Write instructions for waistline elastic
            If bWWCirculfare = True Then
                ' Elastic length is the waist circumference in the unit set by iUnits: 0 gives
                ' yards and 1 gives centimetres; any other iUnits value writes no elastic line.
                Select Case udtGlobal.iUnits
                    Case 0
                        ' Dividing by 12 and then by 3 turns inches into yards. Example: WaistCir
                        ' 18 with RoundUnits 2 prints 0.5 yds; the band width is printed
                        ' unconverted in inches.
                        dWWCirculfare = Math.Round(udtMeas.WaistCir / 12 / 3, udtGlobal.RoundUnits)
                        Call AppendBulletItemArrow(CUT_GOLD, "Elastic:  " & CStr(dWWCirculfare) & " yds of " & CStr(udtSetting.WaistbandWidth) & " ins wide elastic", sBodyText)
                    Case 1
                        ' Scales both the circumference and the band width by dUnits. Example:
                        ' WaistCir 18 at dUnits 2.54 gives 45.72 before rounding to RoundUnits
                        ' places.
                        dWWCirculfare = Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        Call AppendBulletItemArrow(CUT_GOLD, "Elastic:  " & CStr(dWWCirculfare) & " cms of " & CStr(Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & " cms wide elastic", sBodyText)
                End Select
            End If

        End If

    End Sub


    ''' <summary>
    ''' Adds one note for a named construction step; sNote must match a case exactly, and a name
    ''' with no case adds nothing.
    ''' </summary>
    Friend Sub DollsConstructionNotes(ByVal sNote As String, ByRef sBodyText As String)
        '*******************************************************************************************************
        '   Write Construction Note at top of text paragraphs passed to this function
        '   String passed to functions are those included in arrays in modGSArrays
        '*******************************************************************************************************
        Select Case sNote

            Case "Insert Upper Zippers"
                ' Only closures 2 and 1, the front and back zippers in GetWTDNotions, get a note;
                ' other closures leave this step without one.
                Select Case udtStyle.UClosure
                    Case 2
                        Call InsertNote("The center front seam can be clean finished or finished with decorative trim instead of inserting a zipper.", sBodyText)
                    Case 1
                        Call InsertNote("The center back seam can be clean finished or finished with decorative trim instead of inserting a zipper.", sBodyText)
                End Select

            Case "Bound Armholes"
                Call InsertNote("We highly recommend attaching the armhole facing to the armhole before sewing the sideseams.", sBodyText)

            Case "Clean Finish Armholes"
                Call InsertNote("We highly recommend finishing the armholes before sewing the sideseams.", sBodyText)

            Case "Sleeves"                      '*(Dress, Jacket, Jumpsuit Doll Styles)*
                Call InsertNote("We highly recommend attaching the sleeve cap to the armhole and finishing the sleeve hem before sewing the sideseams and sleeve underarms.", sBodyText)

            Case "Doll Sleeves"
                Call InsertNote("We highly recommend attaching the sleeves to the armholes or finishing the armhole seam allowances prior to sewing the sideseams.  All sleeves in this program can be attached to the armhole prior to sewing the garment sideseams and the sleeve underarm seams.", sBodyText)

            Case "Upper Sideseams"
                Call InsertNote("We highly recommend hemming the garment or applying any hemline treatments such as ruffles or flounces before sewing both sideseams.", sBodyText)

            Case "WTD Pant Sideseams"
                Call InsertNote("We highly recommend hemming the pants or applying any hemline treatments such as ruffles or flounces before sewing the inseams.", sBodyText)

            Case "Shoulder Seams"
                Call InsertNote("We highly recommend clean finishing the neckline before sewing both shoulde seams.", sBodyText)

            Case "WTD Skirt Sideseams"
                Call InsertNote("We highly recommend finishing the waistline and hemline before sewing both sideseams.", sBodyText)

            ' Bloomers and Panties share one note text.
            Case "Bloomers", "Panties"
                Call InsertNote("We highly recommend attaching elastic to the legs before sewing the sideseams.  We also recommend sewing one sideseam and then attaching the waistline elastic before sewing the second sideseam.", sBodyText)

            Case "Tights"
                Call InsertNote("We highly recommend attaching elastic to the waistline, hemming the pants, or applying any hemline treatments such as ruffles or flounces before sewing the inseams.", sBodyText)

            Case "Lined Vest"
                Call InsertNote("For smaller dolls or infants, it may not be possible to line the vest as shown below or you may need to attach the lining by hand.", sBodyText)

            ' Center Seams and Hemline Treatment print identical text from two separate cases, so
            ' a wording change has to be made in both.
            Case "Center Seams"
                Call InsertNote("We highly recommend that you leave one vertical seam (center front, center back, or sideseam) open, attach any hemline treatments such as ruffles or flounces, and then close the last vertical seam.", sBodyText)

            Case "Waistband"
                Call InsertNote("We highly recommend that you leave one vertical seam (center front, center back, or sideseam) open, attach the waistband, and then close the last vertical seam.", sBodyText)

            Case "Elastic Waist"
                Call InsertNote("We highly recommend that you leave one vertical seam (center front, center back, or sideseam) open, attach the elastic, and then close the last vertical seam.", sBodyText)

            Case "Ribbing Waist"
                Call InsertNote("We highly recommend that you leave one vertical seam (center front, center back, or sideseam) open, attach the ribbing, and then close the last vertical seam.", sBodyText)

            Case "Waist Yoke"
                Call InsertNote("We highly recommend sewing one sideseam and then attaching the yoke before sewing the second sideseam.", sBodyText)

            Case "Hemline Treatment"
                Call InsertNote("We highly recommend that you leave one vertical seam (center front, center back, or sideseam) open, attach any hemline treatments such as ruffles or flounces, and then close the last vertical seam.", sBodyText)

        End Select

    End Sub


End Module
