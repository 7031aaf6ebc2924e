' Builds the skirt part of the number-to-cut instructions by writing every cut line into the text
' passed by reference. GetPMBSkirtsNumToCut reads the shared style records udtStyleText (text
' choices) and udtStyle (numeric choices), and neither is written here. It works through them in a
' fixed order: an optional Chevron note, the main body pieces by style, extra pieces for a few
' styles, fly pieces by closure, waistband or facing pieces by waist type, a gusset, and a train.
' Every piece line is added between SetBulletListCounter and CreateBulletList, and the pocket and
' hemline routines then continue on the same text.
Partial Module modGSPMBNumToCut
    ''' <summary>
    ''' sBodyText is ByRef, so every helper call below works on the same accumulating text and the
    ''' caller gets the finished result through it; the routine returns nothing else.
    ''' </summary>
    Friend Sub GetPMBSkirtsNumToCut(ByRef sBodyText As String)

        ' This first Select only emits a note, and only for Chevron. It runs before the list
        ' counter is set, so the note comes ahead of the bullet list rather than inside it.
        Select Case udtStyleText.LStyle

            Case Is = "Chevron"
                InsertNote("If fabric is spread flat (not folded), cut right and left chevrons.", sBodyText)

        End Select


        ' Opens the bullet list; every piece line up to CreateBulletList near the end is added
        ' after this call. sColSpan is shared state that this routine does not set.
        SetBulletListCounter(sColSpan, sBodyText)
        ' Main body pieces. Each named style gives its own fixed set of lines. Styles not named
        ' here, including Paper Bag, Jeans and Inset Hem, fall to Case Else and get a plain front
        ' and back, and the later Select adds their extra pieces after that.
        Select Case udtStyleText.LStyle
            Case Is = "Yoked"
                ' Yoke counts here follow the closure text, not the numeric LClosure used
                ' elsewhere. Back Zipper splits the back yoke, Side Zipper keeps both yokes on the
                ' fold, and any other closure text splits the front yoke instead.
                Select Case udtStyleText.LClosure
                    Case Is = "Back Zipper"
                        AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)

                    Case Is = "Side Zipper"
                        AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                End Select

                ' The skirt below the yoke depends on LYoke, and the yoke style name is built into
                ' each line: "Draped" gives "Yoke Skirt Style: Draped Front: Cut 1". An LYoke
                ' value not listed here adds no skirt lines.
                Select Case udtStyleText.LYoke
                    Case Is = "Draped"
                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Right Back: Cut 1", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Left Back: Cut 1", sBodyText)

                    ' Straight and Gathered produce the same lines and differ only in the name
                    ' joined into the text.
                    Case Is = "Straight", "Gathered"
                        ' Recurring front rule: LClosure 0, 1 or 6 cuts the front on the fold, and
                        ' any other value cuts it as two pieces (Cut 2).
                        Select Case udtStyle.LClosure
                            Case Is = 0, 1, 6
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                        End Select

                        ' Inside the yoked skirt the back is split only for LClosure 1. Unlike the
                        ' plain and gored styles further down, TrainStyle is not checked here.
                        Select Case udtStyle.LClosure
                            Case Is = 1
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                        End Select

                    Case Is = "Gored"
                        ' NumGores picks one of two gore layouts. A value of 1 adds side front and
                        ' side back, and 2 also adds center front and center back. Any other
                        ' NumGores value adds no skirt lines under a gored yoke.
                        Select Case udtStyle.NumGores
                            Case Is = 1
                                Select Case udtStyle.LClosure
                                    Case Is = 0, 1, 6
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)
                                Select Case udtStyle.LClosure
                                    Case Is = 1
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)
                            Case Is = 2
                                Select Case udtStyle.LClosure
                                    Case Is = 0, 1, 6
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Center Front: Cut 2", sBodyText)
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)

                                Select Case udtStyle.LClosure
                                    Case Is = 1
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Center Back: Cut 2", sBodyText)
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)
                        End Select

                    ' A pleated yoke skirt has one fixed count that does not depend on closure.
                    Case Is = "Pleated"
                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & ": Cut 4", sBodyText)

                    ' Handkerchief and Circle under a yoke each cut 2. These are separate from the
                    ' standalone Handkerchief and Circle styles handled further down.
                    Case Is = "Handkerchief", "Circle"
                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & ": Cut 2", sBodyText)
                End Select

            ' Gored without a yoke uses the same two layouts as the gored yoke. It also uses the
            ' train rule for the back, and any NumGores value other than 1 or 2 adds no body
            ' lines.
            Case Is = "Gored"
                Select Case udtStyle.NumGores
                    Case Is = 1
                        ' Same front rule as above: the front goes on the fold only for LClosure
                        ' 0, 1 or 6.
                        Select Case udtStyle.LClosure
                            Case Is = 0, 1, 6
                                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                        End Select

                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

                        ' The back is split when LClosure is 1, and also when TrainStyle is 1 with
                        ' any other closure; otherwise it is cut on the fold. For example,
                        ' LClosure 3 with TrainStyle 1 gives "Back: Cut 2", and with TrainStyle 0
                        ' gives "Back: Cut 1 on fold".
                        Select Case udtStyle.LClosure
                            Case Is = 1
                                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            Case Else
                                If udtStyle.TrainStyle = 1 Then
                                    AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                                Else
                                    AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                                End If
                        End Select

                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                    Case Is = 2
                        Select Case udtStyle.LClosure
                            Case Is = 0, 1, 6
                                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                        End Select

                        AppendBulletItemArrow("blue", "Center Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

                        ' Same back rule as the one-gore layout: LClosure 1 or TrainStyle 1 splits
                        ' the back.
                        Select Case udtStyle.LClosure
                            Case Is = 1
                                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            Case Else
                                If udtStyle.TrainStyle = 1 Then
                                    AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                                Else
                                    AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                                End If
                        End Select

                        AppendBulletItemArrow("blue", "Center Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End Select

            Case Is = "Swirl"
                AppendBulletItemArrow("blue", "Skirt: Cut 8 pieces separately", sBodyText)

            Case Is = "Eight Panel"
                AppendBulletItemArrow("blue", "Skirt: Cut 8", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Facing: Cut 8", sBodyText)

            Case Is = "Circle"
                AppendBulletItemArrow("blue", "Circle Skirt: Cut 2", sBodyText)

            Case Is = "Knife Pleats"
                ' The text offers both cutting choices and does not check the closure.
                AppendBulletItemArrow("blue", "Knife Pleats: Cut 4 or Cut 2 on fold", sBodyText)

            Case Is = "Slinky"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)

            ' Tiered always lists the yoke front and back and tiers 1 and 2. Tiers 3 and 4 depend
            ' on NumTiers below.
            Case Is = "Tiered"
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)

                AppendBulletItemArrow("blue", "Tier 1 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Back: Cut 2", sBodyText)
                ' NumTiers 4 adds tier 3, and 5 adds tiers 3 and 4. Any other value, such as 3 or
                ' 6, stops at tier 2, so NumTiers 4 gives six tier lines and 5 gives eight.
                If udtStyle.NumTiers = 4 Or udtStyle.NumTiers = 5 Then
                    AppendBulletItemArrow("blue", "Tier 3 Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Tier 3 Back: Cut 2", sBodyText)
                End If
                If udtStyle.NumTiers = 5 Then
                    AppendBulletItemArrow("blue", "Tier 4 Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Tier 4 Back: Cut 2", sBodyText)
                End If

            Case Is = "Princess with Inset Panel"
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Inset Panel: Cut 1 on fold", sBodyText)

            Case Is = "Asymmetrical"
                AppendBulletItemArrow("blue", "Left Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Right Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 and Cut 1 for Facing", sBodyText)
                AppendBulletItemArrow("blue", "Godet: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back: Cut 2 and Cut 2 for Facing", sBodyText)

            Case Is = "Flounced"
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)

                ' The flounce count is NumTiers + 2 for a plain Flounce and double that for the
                ' listed shapes. For example, NumTiers 3 gives "Cut 5" for Flounce and "Cut 10"
                ' for Gathered. A SkirtFlounce value not listed adds no flounce line.
                Select Case udtStyleText.SkirtFlounce
                    Case Is = "Flounce"
                        ' In VB, + binds tighter than &, so NumTiers + 2 is summed before it is
                        ' joined into the text. The doubled case needs its parentheses so that the
                        ' whole sum is multiplied, not just the 2.
                        AppendBulletItemArrow("blue", "Flounce: Cut " & udtStyle.NumTiers + 2, sBodyText)

                    Case Is = "Gathered", "Pleated", "Handkerchief", "Petal"
                        AppendBulletItemArrow("blue", "Flounce: Cut " & (udtStyle.NumTiers + 2) * 2, sBodyText)
                End Select

            Case Is = "Sarong"
                AppendBulletItemArrow("blue", "Right Front: Cut 1; Cut 1 lining", sBodyText)
                AppendBulletItemArrow("blue", "Left Front: Cut 1; Cut 1 lining", sBodyText)
                AppendBulletItemArrow("blue", "Tie End: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1 on fold; Cut 1 lining on fold", sBodyText)

            Case Is = "Chevron"
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)

                ' Front chevrons use the same NumTiers + 2 count and are cut on the fold; NumTiers
                ' 2 gives "Cut 4 on fold".
                AppendBulletItemArrow("blue", "Front Chevrons: Cut " & udtStyle.NumTiers + 2 & " on fold", sBodyText)
                ' LClosure 1 splits the back yoke and doubles the back chevrons so they are cut
                ' separately: NumTiers 2 gives "Back Chevrons: Cut 8". Any other closure keeps
                ' "Cut 4 on fold".
                Select Case udtStyle.LClosure
                    Case Is = 1
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Back Chevrons: Cut " & (udtStyle.NumTiers + 2) * 2, sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Back Chevrons: Cut " & udtStyle.NumTiers + 2 & " on fold", sBodyText)

                End Select

            Case Is = "Handkerchief"
                AppendBulletItemArrow("blue", "Skirt: Cut 2", sBodyText)

            ' Default front and back for every style not named above. It uses the same closure and
            ' train rules as the gored layouts.
            Case Else
                Select Case udtStyle.LClosure
                    Case Is = 0, 1, 6
                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select

                Select Case udtStyle.LClosure
                    Case Is = 1
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        If udtStyle.TrainStyle = 1 Then
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Else
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        End If
                End Select
        End Select

        ' Extra pieces added after the main body. These three styles reach the main Select's Case
        ' Else, so their lines follow a plain front and back.
        Select Case udtStyleText.LStyle
            Case Is = "Paper Bag"
                AppendBulletItemArrow("blue", "Lower Side Front and Pocket: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Upper Side Front and Pocket: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Waist Tab: Cut 4", sBodyText)

            Case Is = "Jeans"
                ' The Jeans yoke follows the closure text, and only Back Zipper splits it.
                Select Case udtStyleText.LClosure
                    Case Is = "Back Zipper"
                        AppendBulletItemArrow("blue", "Yoke: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Yoke: Cut 1 on fold", sBodyText)
                End Select

            Case Is = "Inset Hem"
                ' InsetPleats 1 gives two inset panels and 2 gives one; any other value adds none.
                Select Case udtStyle.InsetPleats
                    Case Is = 1
                        AppendBulletItemArrow("blue", "Inset Panel: Cut 2", sBodyText)
                    Case Is = 2
                        AppendBulletItemArrow("blue", "Inset Panel: Cut 1", sBodyText)
                End Select
        End Select
        ' udtStyle.LClosure
        ' Closures 

        Select Case udtStyle.LClosure
            ' Fly pieces depend only on the numeric LClosure. A value of 9 lists one set and 14 a
            ' doubled set, both written with "red" instead of "blue"; other values add no fly
            ' line.
            Case Is = 9
                AppendBulletItemArrow("red", "Fly: Cut 1; Cut 1 interfacing, if desired; Cut 1 lining (can be fashion fabric or lining, as desired)", sBodyText)
            Case Is = 14
                AppendBulletItemArrow("red", "Fly: Cut 2; Cut 2 interfacing, if desired; Cut 2 lining (can be fashion fabric or lining, as desired)", sBodyText)
        End Select

        ' udtStyle.LWaist
        ' Waistband and Facings (or Casings). 

        Select Case udtStyle.LWaist
            ' LWaist 2 adds one waistband, except for the three styles caught by the empty Case,
            ' which get nothing from this step.
            Case Is = 2
                Select Case udtStyleText.LStyle
                    Case Is = "Sarong", "Paper Bag", "Asymmetrical"
                    Case Else
                        AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                End Select

            ' LWaist 7 gives front and back facings using the same closure rules as the body.
            ' Asymmetrical is skipped by its empty case.
            Case Is = 7
                Select Case udtStyleText.LStyle
                    Case Is = "Asymmetrical"
                    Case Else
                        Select Case udtStyle.LClosure
                            Case Is = 0, 1, 6
                                AppendBulletItemArrow("blue", "Front Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        End Select

                        Select Case udtStyle.LClosure
                            Case Is = 1
                                AppendBulletItemArrow("blue", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Back Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        End Select
                End Select

            ' LWaist 1 adds a waistband line only for the Pull On style; any other style with this
            ' waist adds nothing here.
            Case Is = 1
                'Cut in the pattern is 1 for each of the three pieces (front and 2 backs)
                If udtStyleText.LStyle = "Pull On" Then
                    AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                End If

            ' The front waistband follows the front rule, while the back waistband is always Cut 2
            ' with one interfacing.
            Case Is = 12
                Select Case udtStyle.LClosure
                    Case Is = 0, 1, 6
                        AppendBulletItemArrow("blue", "Front Waistband: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front Waistband: Cut 2", sBodyText)
                End Select

                AppendBulletItemArrow("blue", "Back Waistband: Cut 2; Cut 1 interfacing", sBodyText)

            ' Here LClosure 1 splits only the back waistband, 0 and 6 keep both on the fold, and
            ' other values split only the front. Back waistband lines use "red".
            Case Is = 10
                Select Case udtStyle.LClosure
                    Case Is = 0, 6
                        AppendBulletItemArrow("blue", "Front Waistband: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItemArrow("red", "Back Waistband: Cut 1 on fold", sBodyText)

                    Case Is = 1
                        AppendBulletItemArrow("blue", "Front Waistband: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItemArrow("red", "Back Waistband: Cut 2", sBodyText)

                    Case Else
                        AppendBulletItemArrow("blue", "Front Waistband: Cut 2; Cut 2 interfacing", sBodyText)
                        AppendBulletItemArrow("red", "Back Waistband: Cut 1 on fold", sBodyText)
                End Select

            Case Is = 13
                AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)

            ' LWaist 5 repeats the facing rules of LWaist 7 but has no Asymmetrical exception.
            Case Is = 5
                Select Case udtStyle.LClosure
                    Case Is = 0, 1, 6
                        AppendBulletItemArrow("blue", "Front Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End Select

                Select Case udtStyle.LClosure
                    Case Is = 1
                        AppendBulletItemArrow("blue", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                End Select

            Case Is = 11
                AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)

            ' Yoke-waist counts follow the closure text; a closure text not in these three lists
            ' adds no yoke lines.
            Case Is = 4
                Select Case udtStyleText.LClosure
                    Case Is = "No Closure", "Side Zipper"
                        AppendBulletItemArrow("blue", "Front Yoke: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Back Yoke: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)

                    Case Is = "Back Zipper"
                        AppendBulletItemArrow("blue", "Front Yoke: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Back Yoke: Cut 4; Cut 2 interfacing", sBodyText)

                    Case Is = "Button Front", "Wrap Front", "Front Zipper", "Zipper Fly", "Button Fly"
                        AppendBulletItemArrow("blue", "Front Yoke: Cut 4; Cut 2 interfacing", sBodyText)
                        AppendBulletItemArrow("blue", "Back Yoke: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                End Select

            Case Is = 14
                AppendBulletItemArrow("blue", "Waistband: Cut 2; Cut 2 interfacing", sBodyText)

        End Select


        ' udtStyle.LClosure
        ' Gusset
        If udtStyle.LClosure = 16 Then
            ' LClosure 16 gets no fly line in the closure step above, so this is its only
            ' closure-related piece.
            AppendBulletItemArrow("blue", "Gusset: Cut 1", sBodyText)
        End If

        ' Train when "Yes" is selected
        ' In the template program as well as in the pattern drawing program there is a need to specify if the train is gathered or pleated.
        ' Gathered trains will be cut to use the version made by Screen Graphics (using the gray pattern tape). Pleated trains will be cut to use the template.
        If udtStyle.TrainStyle = 2 Then
            ' TrainStyle 2 adds the train, lining and template lines. TrainStyle 1 instead only
            ' changes the back to Cut 2 in the body rules above.
            AppendBulletItemArrow("blue", " Train: Cut 1 on fold; Lining: Cut 1 on fold", sBodyText)

            AppendBulletItemArrow("blue", " Template: Cut 1 from grosgrain", sBodyText)
        End If
        ' Closes the list opened by SetBulletListCounter, so every piece line must be added before
        ' this call.
        CreateBulletList(sBodyText)

        ' Pockets and then hemlines are handled after the skirt list, on the same sBodyText, so
        ' their output follows it in that order.
        GetPocketsNumToCut(sBodyText)

        GetHemlinesNumToCut(sBodyText)


    End Sub

End Module
