' Builds the HTML "number to cut" bullet lists for swimwear and infant patterns by appending one
' arrow bullet per pattern piece to a caller-owned string. Both routines pick pieces from style
' text and numeric style settings that are not passed in as parameters. Each routine opens a list
' with the shared column span, appends its items, and closes the list. The infant routine then
' hands the same string to the modGSPMBNumToCut helpers for sleeves, collars, pockets and
' hemlines.
Imports DevExpress.XtraRichEdit.API.Native


Partial Module modGSPMCNumToCut

    ''' <summary>
    ''' sBodyText is passed ByRef, so every appended bullet ends up in the caller's string. If no
    ''' case below matches, the list is still opened and closed, just with no items.
    ''' </summary>
    Friend Sub GetPMCSwimwearNumToCut(ByRef sBodyText As String)

        ' The counter has to be set before any item is appended, and CreateBulletList must run
        ' after the last one. All items in between belong to that one list.
        modGSHTML.SetBulletListCounter(sColSpan, sBodyText)

        'Get Bodice cut
        Select Case udtStyleText.UStyle
            ' The choice is nested: garment type first, then bodice style. If a bodice style is
            ' not listed under the chosen type, that type adds no pieces.
            Case "Maillot"
                Select Case udtStyleText.BodiceStyle
                    Case "Tank"
                        modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        ' Only Styleline 2 or 3 adds extra panels. Any other value leaves the tank
                        ' maillot with just Front and Back. For example, Styleline 3 gives four
                        ' items: Front, Back, Lower Front and Lower Back.
                        Select Case udtStyle.Styleline
                            Case 2
                                modGSHTML.AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                                modGSHTML.AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                            Case 3
                                modGSHTML.AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                                modGSHTML.AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)
                        End Select
                    ' The bandeau maillot adds a front lining and straps on top of the front and
                    ' back. The halter below adds only the lining.
                    Case "Bandeau"
                        modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Front Lining: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Straps: Cut 2", sBodyText)
                    Case "Halter"
                        modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Front Lining: Cut 1 on fold", sBodyText)
                    Case "Cut Out"
                        modGSHTML.AppendBulletItemArrow("blue", "Upper Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                    Case "Flounced"
                        modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Flounce: Cut 2", sBodyText)
                End Select
            ' Every bikini back is cut on fold, unlike the maillot backs, which are cut 2. The
            ' bandeau adds a Knot piece cut singly, plus straps.
            Case "Bikini"
                Select Case udtStyleText.BodiceStyle
                    Case "Tank"
                        modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Back: Cut 1 on fold", sBodyText)
                    Case "Bandeau"
                        modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Knot: Cut 1", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Back: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Straps: Cut 2", sBodyText)
                    Case "Halter"
                        modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Back: Cut 1 on fold", sBodyText)
                End Select
            ' The tankini bandeau and halter produce the same five pieces. The only difference
            ' from the tank is the closing Front Lining item.
            Case "Tankini"
                Select Case udtStyleText.BodiceStyle
                    Case "Tank"
                        modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Back: Cut 1 on fold", sBodyText)
                    Case "Bandeau"
                        modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Back: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Front Lining: Cut 1 on fold", sBodyText)
                    Case "Halter"
                        modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Lower Back: Cut 1 on fold", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Front Lining: Cut 1 on fold", sBodyText)
                End Select
        End Select

        ' Closes the single list built from the nested choices above.
        modGSHTML.CreateBulletList(sBodyText)

    End Sub

    ''' <summary>
    ''' Produces two body-piece lists first. One covers the main pieces; the other covers skirts and
    ''' straps and is closed at the second CreateBulletList. After that it appends sleeve, collar,
    ''' pocket and hemline output through the other module.
    ''' </summary>
    Friend Sub GetPMCInfantsNumToCut(ByRef sBodyText As String)

        ' Opens the list that both body Select blocks below add to.
        modGSHTML.SetBulletListCounter(sColSpan, sBodyText)

        'Get body 
        Select Case udtStyleText.UStyle
            Case "Kimono"
                modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
            Case "Skirt"
                modGSHTML.AppendBulletItemArrow("blue", "Skirt: Cut 2 on fold", sBodyText)
            Case "Pants"
                modGSHTML.AppendBulletItemArrow("blue", "Front/Back: Cut 2", sBodyText)
            Case "Bloomers"
                modGSHTML.AppendBulletItemArrow("blue", "Front/Back: Cut 2 on fold", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Crotch Panel: Cut 1", sBodyText)
            Case "Panel Pants"
                modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
            ' These four styles share an identical Front cut 2 and Back cut 2 pair. Playsuit and
            ' Overalls also get Straps from the second Select.
            Case "Playsuit", "Overalls", "Sleeper", "Shrug"
                modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
            ' Any style not named above derives its front and back from UClosure, and its labels
            ' use a dash instead of a colon. UClosure 0 or 6 gives a front on fold and a back on
            ' fold. UClosure 1 gives Front Cut 2 and Back Cut 2. Any other value, such as 3, gives
            ' Front Cut 2 with the back on fold.
            Case Else
                Select Case udtStyle.UClosure
                    Case 0
                        modGSHTML.AppendBulletItemArrow("blue", "Front - Cut 1 on fold", sBodyText)
                    Case 6 'None
                        modGSHTML.AppendBulletItemArrow("blue", "Front - Cut 1 on fold", sBodyText)
                    Case Else
                        modGSHTML.AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)
                End Select
                ' Only closure value 1 splits the back. Every other value, including 0 and 6,
                ' keeps it on fold.
                Select Case udtStyle.UClosure
                    Case 1
                        modGSHTML.AppendBulletItemArrow("blue", "Back - Cut 2", sBodyText)
                    Case Else
                        modGSHTML.AppendBulletItemArrow("blue", "Back - Cut 1 on fold", sBodyText)
                End Select
        End Select


        ' This second pass appends to the same list, so a style can match once in each Select. For
        ' example, Overalls gives Front, Back, then Straps.
        Select Case udtStyleText.UStyle
            Case "Two Piece Dress"
                ' A Two Piece Dress whose lower style is neither Gathered nor Circle gets no skirt
                ' item.
                Select Case udtStyleText.LStyle
                    Case "Gathered"
                        modGSHTML.AppendBulletItemArrow("blue", "Skirt: Cut 2 on fold", sBodyText)
                    Case "Circle"
                        modGSHTML.AppendBulletItemArrow("blue", "Skirt: Cut 2", sBodyText)
                End Select
            Case "Yoked Dress"
                modGSHTML.AppendBulletItemArrow("blue", "Skirt: Cut 2 on fold", sBodyText)
            Case "Sundress", "Playsuit", "Overalls"
                modGSHTML.AppendBulletItemArrow("blue", "Straps: Cut 2", sBodyText)
        End Select

        ' The body list is closed before the sleeve and collar helpers run, so their output
        ' follows it in sBodyText.
        modGSHTML.CreateBulletList(sBodyText)

        'Get Sleeves and neckline
        Select Case udtStyleText.UStyle
            ' Kimono, Sleeper and every style handled by the closure branch still get sleeves and
            ' collars. Only the listed separates and strap styles skip both.
            Case "Skirt", "Pants", "Bloomers", "Panel Pants", "Shrug", "Playsuit", "Overalls", "Sundress"
                'no sleeves or neckline
            Case Else
                modGSPMBNumToCut.GetSleevesNumToCut(sBodyText)
                modGSPMBNumToCut.GetCollarsNumToCut(sBodyText)
        End Select

        'Get Pockets
        modGSPMBNumToCut.GetPocketsNumToCut(sBodyText)
        ' Pockets and hemlines are appended for every infant style, after the sleeve and collar
        ' step.
        modGSPMBNumToCut.GetHemlinesNumToCut(sBodyText)

    End Sub


End Module
