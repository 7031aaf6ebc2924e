' Builds the pattern-piece cutting list for pants: it reads the chosen style name and the numeric
' style options, appends one arrow bullet per piece with its cut count to the body text, closes
' the list, and then hands the same text to the pocket and hemline routines. Pieces go in a fixed
' order: body pieces by style name, an optional skort panel, fly pieces by closure, waist pieces
' by waist type, then gussets. Blue bullets mark every piece except the two fly entries, which are
' red.
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting.Native

Partial Friend Module modGSPMBNumToCut

#Region "Pants PMB"
    ''' <summary>
    ''' sBodyText is taken ByRef and passed to every helper call, so the caller's string carries the
    ''' list built here and whatever the pocket and hemline calls add after it.
    ''' </summary>
    Friend Sub GetPMBPantsNumToCut(ByRef sBodyText As String)
        ' The list counter is set before the first item is appended, and the list is created only
        ' after the last gusset item, so every item in between lands in one list.
        modGSHTML.SetBulletListCounter(sColSpan, sBodyText)

        ' The body pieces are chosen by the style's text name, not by a numeric code. Any name
        ' that is not listed falls to Case Else.
        Select Case udtStyleText.LStyle
            Case "Dojo Pants"
                modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Belt Loops: Cut 1", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Crotch Gusset: Cut 1", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Leg Gusset: Cut 1", sBodyText)
            Case "Stretch Yoke"
                modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Yoke: Cut 1 on fold: in stretch fabric such as rib knit", sBodyText)
            Case "Princess with Inset Panel"
                modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Inset Panel: Cut 1 on fold", sBodyText)
            ' For Sailor, the front pieces are fixed and the back pieces depend on the dart text.
            ' "Darts" gives one Back entry, "Princess" gives Back plus Side Back, and any other
            ' value adds no back piece.
            Case "Sailor"
                modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

                Select Case udtStyleText.LDarts
                    Case "Darts"
                        modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case "Princess"
                        modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End Select

            ' Both names share one combined Front/Back piece, because these styles have no side
            ' seam to split front from back.
            Case "No Sideseam", "No Ss Boyfriend"
                modGSHTML.AppendBulletItemArrow("blue", "Front/Back: Cut 2", sBodyText)
            Case "Convertible"
                modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Lower Front: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)
            Case "Contoured"
                modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
            Case "Side Panel" 'new style 8/31/2020
                modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
            Case "Classic Jeans" 'added 11/23/2020 #202305 without side panel
                modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Back Yoke: Cut 2", sBodyText)
            ' Unnamed styles always get Front and Back. The numeric dart code here is read from
            ' udtStyle, a different structure from the udtStyleText value tested for Sailor.
            Case Else
                modGSHTML.AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                ' With a dart code of 100, the list grows to four pieces: Front, Back, Side Front
                ' and Side Back.
                If udtStyle.LDarts = 100 Then 'Contoured
                    modGSHTML.AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                    modGSHTML.AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End If
        End Select

        ' The skort panel is appended after the body pieces whatever the style name, so it follows
        ' them in the list.
        If udtStyle.SkortPanel Then
            modGSHTML.AppendBulletItemArrow("blue", "Skort Panel: Cut 1", sBodyText)
        End If

        ' Only closure codes 9 and 14 add a fly. Code 9 gives one set of fly, interfacing and
        ' lining, and code 14 gives two. Other codes add nothing here.
        Select Case udtStyle.LClosure
            Case 9
                modGSHTML.AppendBulletItemArrow("red", "Fly: Cut 1; Cut 1 interfacing, if desired; Cut 1 lining (can be fashion fabric or lining, as desired)", sBodyText) '8/1/2023 added interfacing "if desired"
            Case 14
                modGSHTML.AppendBulletItemArrow("red", "Fly: Cut 2; Cut 2 interfacing, if desired; Cut 2 lining (can be fashion fabric or lining, as desired)", sBodyText) '8/1/2023 added interfacing "if desired"
        End Select

        ' The waist pieces are chosen by the numeric waist code. Some branches also check the
        ' style name or closure, so the same waist code can give different lists.
        Select Case udtStyle.LWaist
            ' For the wrap waist, "Wrap Pants" gets only ties. Sailor gets a full set of facings
            ' and waistbands, and other styles get one waistband plus belt loops if they are
            ' enabled.
            Case 2 'Wrap
                Select Case udtStyleText.LStyle
                    Case "Wrap Pants"
                        modGSHTML.AppendBulletItemArrow("blue", "Waist Tie: Cut 4", sBodyText)
                    Case "Sailor"
                        modGSHTML.AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Side Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Front Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Side Front Waistband: Cut 2; Cut 1 interfacing", sBodyText)
                        ' The closure code is checked again here. Code 1 splits the back waistband
                        ' into two pieces, while every other code cuts it as one piece on the
                        ' fold.
                        Select Case udtStyle.LClosure
                            Case 1
                                modGSHTML.AppendBulletItemArrow("blue", "Back Waistband: Cut 2; Cut 2 interfacing", sBodyText)
                            Case Else
                                modGSHTML.AppendBulletItemArrow("blue", "Back Waistband: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                        End Select
                    Case Else
                        modGSHTML.AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                        If udtStyle.BeltLoops Then
                            modGSHTML.AppendBulletItemArrow("blue", "Belt Loops: Cut 1: makes 7 belt loops", sBodyText)
                        End If
                End Select
            ' Waist code 7 uses facings instead of a waistband. Sailor adds a Side Front Facing,
            ' so it gets three facing pairs where other styles get two.
            Case 7 'Waist burrito ' many pants need cutting more facing for the waist burrito closure than in other pants types
                Select Case udtStyleText.LStyle
                    Case "Sailor"
                        modGSHTML.AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Side Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    Case Else
                        modGSHTML.AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End Select
            ' The contour waist interfaces only the back waistband, not the front.
            Case 12 'Contour
                modGSHTML.AppendBulletItemArrow("blue", "Front Waistband: Cut 2", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Back Waistband: Cut 2; Cut 1 interfacing", sBodyText)
            ' The Sailor branch repeats the wrap-waist Sailor list item for item. Other styles
            ' interface the front waistband pair but not the back.
            Case 10
                Select Case udtStyleText.LStyle
                    Case "Sailor"
                        modGSHTML.AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Side Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Front Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Side Front Waistband: Cut 2; Cut 1 interfacing", sBodyText)
                        Select Case udtStyle.LClosure
                            Case 1
                                modGSHTML.AppendBulletItemArrow("blue", "Back Waistband: Cut 2; Cut 2 interfacing", sBodyText)
                            Case Else
                                modGSHTML.AppendBulletItemArrow("blue", "Back Waistband: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                        End Select
                    Case Else
                        modGSHTML.AppendBulletItemArrow("blue", "Front Waistband: Cut 2; Cut 2 interfacing", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", "Back Waistband: Cut 2", sBodyText)
                End Select
            Case 13
                modGSHTML.AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
            Case 5
                modGSHTML.AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
            ' Belt loops are only listed under waist codes 2 (non-Sailor, non-Wrap Pants), 11 and
            ' 14, and each time only when BeltLoops is set. Dojo Pants lists its own belt loops in
            ' the body section whatever this flag is.
            Case 11
                modGSHTML.AppendBulletItemArrow("blue", "Waistband: Cut 2; Cut 1 interfacing", sBodyText)
                If udtStyle.BeltLoops Then
                    modGSHTML.AppendBulletItemArrow("blue", "Belt Loops: Cut 1: makes 7 belt loops", sBodyText)
                End If
            ' Each yoke-and-facing piece is cut four times, with two interfacings.
            Case 4 'jeans yoke
                modGSHTML.AppendBulletItemArrow("blue", "Yoke and Front Facing: Cut 4; Cut 2 interfacing", sBodyText)
                modGSHTML.AppendBulletItemArrow("blue", "Yoke and Back Facing: Cut 4; Cut 2 interfacing", sBodyText)
            Case 14
                modGSHTML.AppendBulletItemArrow("blue", "Waistband: Cut 2; Cut 2 interfacing", sBodyText)
                If udtStyle.BeltLoops Then
                    modGSHTML.AppendBulletItemArrow("blue", "Belt Loops: Cut 1: makes 7 belt loops", sBodyText)
                End If
            ' Code 15 is named so that it adds nothing. Any waist code that is not listed also
            ' adds no waist piece.
            Case 15
                'Do Nothing
        End Select

        ' This tests the closure code again, after the waist pieces, so a closure of 16 puts the
        ' sideseam gusset near the end of the list.
        If udtStyle.LClosure = 16 Then
            modGSHTML.AppendBulletItemArrow("blue", "Sideseam Gusset: Cut 1", sBodyText)
        End If

        ' The crotch gusset flag works independently of the style name. Dojo Pants already lists a
        ' Crotch Gusset in its body pieces, so with this flag set it appears twice.
        If udtStyle.PantGusset Then
            modGSHTML.AppendBulletItemArrow("blue", "Crotch Gusset: Cut 1", sBodyText)
        End If

        ' Creating the list here closes it. Anything appended after this point is outside it.
        modGSHTML.CreateBulletList(sBodyText)

        ' The pocket and hemline sections get the same text after the pants list is closed, so
        ' their output follows it in this order.
        GetPocketsNumToCut(sBodyText)

        GetHemlinesNumToCut(sBodyText)

    End Sub   'Sub end
#End Region  'Pants Number to Cut PMB

End Module
