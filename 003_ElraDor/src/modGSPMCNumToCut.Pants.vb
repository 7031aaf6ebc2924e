' Builds the cutting list for a pants pattern by appending bullet lines to the caller's body text,
' using the shared style records udtStyleText (text labels) and udtStyle (flags and numeric
' codes). Pieces are added in a fixed order: the main body pieces chosen by style label, then an
' optional skort side panel, fly pieces, waist pieces chosen by waist code, and an optional crotch
' gusset. The bullet list counter is set before the first item, and CreateBulletList runs after
' the gusset. Pocket and hemline lists are then added to the same text.
Partial Friend Module modGSPMCNumToCut

#Region " Routines "

    ''' <summary>
    ''' sBodyText is passed ByRef and every helper call receives it, so each piece adds to the same
    ''' text in call order; calling this twice on one string would repeat the whole list.
    ''' </summary>
    Friend Sub GetPMCPantsNumToCut(ByRef sBodyText As String)

        ' This runs before any AppendBulletItemArrow call, so the pieces below follow whatever it
        ' puts into sBodyText.
        SetBulletListCounter(sColSpan, sBodyText) ' Adds all items size is dependent on to the list.

        ' The style is chosen by comparing its label text, so a label that matches none of these
        ' cases gets the plain front and back pieces from Case Else.
        Select Case udtStyleText.LStyle
            '
            Case "Dojo Pants"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Belt Loops: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Crotch Gusset: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Leg Gusset: Cut 1", sBodyText)
                '
            Case "Stretch Yoke"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Yoke: Cut 1 on fold - in stretch fabric such as rib knit", sBodyText)
                '
            Case "Inset Panel"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Inset Panel: Cut 2", sBodyText)
                '
            Case "Sailor"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                ' For Sailor, the back pieces depend on the dart label. "Darts" adds one Back
                ' entry, and "Princess" adds Back and Side Back. Any other value leaves only Front
                ' and Side Front.
                Select Case udtStyleText.LDarts
                    Case "Darts"
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case "Princess"
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End Select
                '
            Case "No Sideseam"
                AppendBulletItemArrow("blue", "Front/Back: Cut 2", sBodyText)
                '
            Case "Convertible"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lower Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)
                '
            Case "Contoured"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                '
            Case "Panel"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                '
            Case "Yoked Jeans"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back Yoke: Cut 2", sBodyText)
                '
            Case "Chevron"
                AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lower Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lower Back - Cut 2", sBodyText)
                '
            Case "Puzzle"
                ' Puzzle and Tiered both list three front and back tier pairs. Puzzle starts with
                ' a Front cut on fold and a Back cut 2, while Tiered starts with a Yoke Front cut
                ' on fold and a Yoke Back cut 2.
                AppendBulletItemArrow("blue", "Front - Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Back - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Back - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Back - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 3 Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 3 Back - Cut 2", sBodyText)
                '
            Case "Bloomers"
                AppendBulletItemArrow("blue", "Front - Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Back - Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Crotch Panel - Cut 2", sBodyText)
                '
            Case "Tiered"
                AppendBulletItemArrow("blue", "Yoke Front - Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Back - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Back - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 3 Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 3 Back - Cut 2", sBodyText)
                '
            Case "Boxers"
                ' Boxers is the only style here whose items are passed "green" instead of "blue".
                ' It also lists its own Fly piece, separate from the closure-based fly entry
                ' below.
                AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("green", "Center Back: Cut 1 on fold - in stretch fabric such as rib knit", sBodyText)
                AppendBulletItemArrow("green", "Fly: Cut 2; Cut 2 interfacing, if desired; Cut 2 lining (can be " _
                                      & "fashion fabric or lining, as desired)", sBodyText)
                '
            Case "Tights"
                AppendBulletItemArrow("blue", "Front and Back - Cut 2", sBodyText)
                '
            Case Else
                ' Example: a style with no case of its own and LDarts "Princess" gives Front,
                ' Back, Side Front and Side Back, in that order. Without "Princess" it gives only
                ' Front and Back.
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                If (udtStyleText.LDarts = "Princess") Then
                    AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End If
                '
        End Select

        ' The skort side panel depends only on the SkortPanel flag, so it is appended after the
        ' body pieces for any style.
        If udtStyle.SkortPanel Then AppendBulletItemArrow("blue", "Side Panel: Cut 1", sBodyText)

        '
        Select Case udtStyleText.LClosure
            ' The closure is tested here by its text label, but the Sailor waist branches below
            ' test the numeric udtStyle.LClosure code. The two fields are read independently.
            Case "Zipper Fly", "Button Fly"
                AppendBulletItemArrow("blue", "Fly: Cut 2; Cut 2 interfacing, if desired; Cut 2 lining (can be " _
                                      & "fashion fabric or lining, as desired)", sBodyText)
        End Select

        ' The waist is matched on its numeric code, and the case list mixes WaistLks, PantLks and
        ' literal values. Select Case runs only the first case whose value matches, so if two of
        ' these constants were equal, the later case would never run.
        Select Case udtStyle.LWaist
            Case WaistLks.WL_SimpleBand
                ' Simple band example: "Wrap Pants" gets only Waist Tie: Cut 4, with no waistband
                ' and no belt loop check. Sailor gets two facing pieces and two waistband pieces,
                ' plus a back waistband. Every other style gets one waistband and, if BeltLoops is
                ' set, the belt loop strip.
                Select Case udtStyleText.LStyle
                    Case "Wrap Pants"
                        AppendBulletItemArrow("blue", "Waist Tie: Cut 4", sBodyText)
                    Case "Sailor"
                        AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        AppendBulletItemArrow("blue", "Front Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front Waistband: Cut 2; Cut 1 interfacing", sBodyText)
                        ' With a zipper fly the back waistband is cut as two pieces. Any other
                        ' closure code gives one piece cut on fold.
                        Select Case udtStyle.LClosure
                            Case PantClk.C_ZipperFly
                                AppendBulletItemArrow("blue", "Back Waistband: Cut 2; Cut 2 interfacing", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Back Waistband: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                        End Select
                    Case Else
                        AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                        ' In the simple band case, the belt loop item is added only in this
                        ' branch, so Wrap Pants and Sailor never list belt loops here even when
                        ' BeltLoops is set.
                        If (udtStyle.BeltLoops) Then AppendBulletItemArrow("blue", "Belt Loops: Cut 1 - makes 7 " & _
                                                                           "belt loops", sBodyText)
                End Select
                '
            Case WaistLks.WL_Facing
                ' A facing waist has no waistband. Sailor adds a Side Front Facing between the
                ' front and back facings to match its side front body piece.
                Select Case udtStyleText.LStyle
                    Case "Sailor"
                        AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        AppendBulletItemArrow("blue", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        AppendBulletItemArrow("blue", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End Select
                '
            Case WaistLks.WL_DoubleBand
                ' Only the back waistband of a double band takes interfacing, and it takes one
                ' piece for two fabric pieces.
                AppendBulletItemArrow("blue", "Front Waistband: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back Waistband: Cut 2; Cut 1 interfacing", sBodyText)
                '
            Case PantLks.PL_SailorBand
                ' The Sailor branch lists the same pieces as the Sailor branch of the simple band
                ' case, including the closure-dependent back waistband. Other styles get
                ' interfaced front waistbands and plain back waistbands.
                Select Case udtStyleText.LStyle
                    Case "Sailor"
                        AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        AppendBulletItemArrow("blue", "Front Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front Waistband: Cut 2; Cut 1 interfacing", sBodyText)
                        Select Case udtStyle.LClosure
                            Case PantClk.C_ZipperFly
                                AppendBulletItemArrow("blue", "Back Waistband: Cut 2; Cut 2 interfacing", _
                                                      sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Back Waistband: Cut 1 on fold; Cut 1 interfacing on fold", _
                                                      sBodyText)
                        End Select
                    Case Else
                        AppendBulletItemArrow("blue", "Front Waistband: Cut 2; Cut 2 interfacing", sBodyText)
                        AppendBulletItemArrow("blue", "Back Waistband: Cut 2", sBodyText)
                End Select
                '
            Case 13 'WaistLks.WL_Casing
                ' This case adds a single interfaced waistband and does not check BeltLoops.
                AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                '
            Case WaistLks.WL_Sash
                AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                '
            Case WaistLks.WL_Purse
                ' The purse waist cuts two waistband pieces with one interfacing piece. Like the
                ' simple band Case Else, it adds belt loops only when BeltLoops is set.
                AppendBulletItemArrow("blue", "Waistband: Cut 2; Cut 1 interfacing", sBodyText)
                If (udtStyle.BeltLoops) Then _
                            AppendBulletItemArrow("blue", "Belt Loops: Cut 1 - makes 7 belt loops", sBodyText)
            Case PantLks.PL_YokedStretchy
                ' Yoke and facing are one combined piece, cut 4 in fabric and 2 in interfacing for
                ' each of front and back.
                AppendBulletItemArrow("blue", "Yoke and Front Facing: Cut 4; Cut 2 interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Yoke and Back Facing: Cut 4; Cut 2 interfacing", sBodyText)
            Case 15
        End Select

        ' The gusset depends only on the PantGusset flag, so it comes last among the garment
        ' pieces, whatever the style or waist.
        If udtStyle.PantGusset Then AppendBulletItemArrow("blue", "Crotch Gusset: Cut 1", sBodyText)
        ' This is called after the last garment piece is appended, so every item above it belongs
        ' to the list it builds. The pocket and hemline items below are added after it.
        CreateBulletList(sBodyText)

        ' Pocket pieces go into the same sBodyText after the pants list, so their position depends
        ' on this call coming after CreateBulletList.
        Call GetPocketsNumToCut(sBodyText)

        ' Hemline output is appended last, after the pocket pieces.
        Call GetHemlinesNumToCut(sBodyText) ' Sub places the correct Hemline selection in the display.
    End Sub

#End Region

End Module
