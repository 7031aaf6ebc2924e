' Builds the skirt section of a numbers-to-cut sheet by passing one body string, by reference,
' through a fixed run of helper calls that add a note and bullet items. Pieces are chosen from
' shared style records. udtStyleText holds the labels, compared as text. udtStyle holds numeric
' codes for closure, gores, tiers, waist and inset pleats. The two must describe the same garment.
' The order is fixed: the Chevron note is inserted before SetBulletListCounter; then the main
' pieces, extra style pieces, fly pieces and waistband pieces are appended; then CreateBulletList
' runs, and the pocket and hemline routines come last. Measured items multiply stored lengths by
' udtGlobal.dUnits and round them for display.
Partial Module modGSPMCNumToCut
    ''' <summary>
    ''' Every helper below gets the same sBodyText, so the sheet text builds up in call order.
    ''' Moving a Select block moves its items on the sheet.
    ''' </summary>
    Friend Sub GetPMCSkirtsNumToCut(ByRef sBodyText As String)
        'Gather skirt data for numbers to cut sheet
        'Notes

        Select Case udtStyleText.LStyle
            ' Only Chevron gets a general note. It is inserted before the bullet list counter is
            ' set up, so it comes ahead of the piece items.
            Case "Chevron"
                'General Note
                InsertNote("If fabric is spread flat (not folded), cut right and left chevrons.", sBodyText)
            ' Any other style adds no note.
            Case Else

        End Select

        'Set up bullet list
        SetBulletListCounter(sColSpan, sBodyText)

        ' Main piece list, chosen by the style label as an exact string match. A label not named
        ' here, such as "Paper Bag", "Jeans" or "Inset Hem", falls to the Case Else below and gets
        ' the plain front and back.
        Select Case udtStyleText.LStyle
            ' Yoked skirts list two groups: the yoke pieces, chosen by closure label, then the
            ' skirt piece hanging below the yoke, chosen by LYoke.
            Case "Yoked"
                ' Closure is compared here as text, while the inner branches below use the numeric
                ' udtStyle.LClosure code. A label spelled differently from these cases takes Case
                ' Else.
                Select Case udtStyleText.LClosure
                    ' A back zipper splits the back yoke into two pieces while the front stays on
                    ' the fold.
                    Case "Back Zipper"
                        AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                    ' With a side zipper neither yoke needs a centre seam, so both are cut on the
                    ' fold.
                    Case "Side Zipper"
                        AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                    ' Every other closure label splits the front yoke and keeps the back on the
                    ' fold.
                    Case Else
                        AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                End Select
                ' The LYoke label is both the selector and part of each item. For example, LYoke
                ' "Draped" gives "Yoke Skirt Style - Draped Front: Cut 1". An LYoke value not
                ' listed adds no skirt item at all.
                Select Case udtStyleText.LYoke
                    ' Draped lists separate right and left backs, each cut once, whatever the
                    ' closure.
                    Case "Draped"
                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Front: Cut 1", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Right Back: Cut 1", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Left Back: Cut 1", sBodyText)
                    Case "Straight", "Gathered"
                        ' Numeric closure codes 0 and 6 give a front on the fold. Every other
                        ' code, including 1, gives two front pieces.
                        Select Case udtStyle.LClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                        End Select
                        ' Only closure code 1 splits the back. So code 1 yields front Cut 2 and
                        ' back Cut 2, while codes 0 and 6 put both on the fold.
                        Select Case udtStyle.LClosure
                            Case 1
                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                        End Select
                    Case "Gored"
                        ' NumGores 1 lists four piece types. NumGores 2 adds Center Front and
                        ' Center Back for six. Any other value adds no skirt item under the yoke.
                        Select Case udtStyle.NumGores
                            ' Same closure rules as the Straight/Gathered branch above, plus side
                            ' front and side back pieces cut in pairs.
                            Case 1
                                Select Case udtStyle.LClosure
                                    Case 0, 6
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                                End Select
                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)
                                Select Case udtStyle.LClosure
                                    Case 1
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                                End Select
                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)
                            ' Identical to the one-gore case except for the extra center pieces.
                            ' Keep the closure rules of both in step.
                            Case 2
                                Select Case udtStyle.LClosure
                                    Case 0, 6
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                                End Select
                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Center Front: Cut 2", sBodyText)
                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)
                                Select Case udtStyle.LClosure
                                    Case 1
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                                End Select
                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Center Back: Cut 2", sBodyText)
                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)
                        End Select
                    ' Pleated yoke skirts list a single item of 4, with no closure check.
                    Case "Pleated"
                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & ": Cut 4", sBodyText)
                    ' Handkerchief and Circle yoke skirts share one item of 2. The label comes
                    ' from LYoke, e.g. "Yoke Skirt Style - Circle: Cut 2".
                    Case "Handkerchief", "Circle"
                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & ": Cut 2", sBodyText)
                End Select
            ' Unyoked gored skirts repeat the yoked Gored branch without the "Yoke Skirt Style"
            ' prefix. A change to one usually belongs in the other. NumGores other than 1 or 2
            ' lists nothing here.
            Case "Gored"
                Select Case udtStyle.NumGores
                    Case 1
                        Select Case udtStyle.LClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                        Select Case udtStyle.LClosure
                            Case 1
                                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                    Case 2
                        Select Case udtStyle.LClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Center Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                        Select Case udtStyle.LClosure
                            Case 1
                                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Center Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End Select
            ' Eight panels, each with its own facing, so both counts are 8.
            Case "Eight Panel"
                AppendBulletItemArrow("blue", "Skirt: Cut 8", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Facing: Cut 8", sBodyText)
            ' Circle skirts ignore closure and always list two pieces.
            Case "Circle"
                AppendBulletItemArrow("blue", "Circle Skirt: Cut 2", sBodyText)
            ' The item text is built from the style label itself, e.g. "Knife Pleats: Cut 2".
            Case "Knife Pleats", "Handkerchief"
                AppendBulletItemArrow("blue", udtStyleText.LStyle & ": Cut 2", sBodyText)
            ' Slinky splits both front and back into pairs regardless of closure.
            Case "Slinky"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
            ' Tiered always lists the yoke and tiers 1 and 2. Tier 3 is added when NumTiers is 4
            ' or 5, and tier 4 only at 5. So NumTiers 3 lists two tiers, 4 lists three, 5 lists
            ' four, and any other value lists two.
            Case "Tiered"
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Back: Cut 2", sBodyText)
                ' Both checks test exact values, so NumTiers 6 or more does not add tiers 3 and 4.
                If udtStyle.NumTiers = 4 Or udtStyle.NumTiers = 5 Then
                    AppendBulletItemArrow("blue", "Tier 3 Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Tier 3 Back: Cut 2", sBodyText)
                End If
                If udtStyle.NumTiers = 5 Then
                    AppendBulletItemArrow("blue", "Tier 4 Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Tier 4 Back: Cut 2", sBodyText)
                End If
            ' Front and back follow the closure code like the gored styles. Unlike the default
            ' branch, closure code 1 here gives a front Cut 2, not on the fold.
            Case "Side Panel"
                Select Case udtStyle.LClosure
                    Case 0, 6
                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                End Select
                AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
            ' Asymmetrical lists a fixed set with no closure check. It is also skipped by the
            ' self-band and self-facing waistband items further down.
            Case "Asymmetrical"
                AppendBulletItemArrow("blue", "Left Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Right Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 and Cut 1 for Facing", sBodyText)
                AppendBulletItemArrow("blue", "Godet: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back: Cut 2 and Cut 2 for Facing", sBodyText)
            ' The flounce count is taken straight from NumTiers. For example, NumTiers 3 gives
            ' "Flounce: Cut 3".
            Case "Flounced"
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Flounce: Cut " & udtStyle.NumTiers & "", sBodyText)
            ' Sarong items pair each fashion piece with a lining piece. It is also skipped by the
            ' self-band waistband item below.
            Case "Sarong"
                AppendBulletItemArrow("blue", "Right Front: Cut 1; Cut 1 lining", sBodyText)
                AppendBulletItemArrow("blue", "Left Front: Cut 1; Cut 1 lining", sBodyText)
                AppendBulletItemArrow("blue", "Tie End: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1 on fold; Cut 1 lining on fold", sBodyText)
            ' Chevron counts come from NumTiers + 2. In VB, + binds tighter than &, so the sum is
            ' formed before the text is joined; NumTiers 3 gives "Front Chevrons: Cut 5 on fold".
            Case "Chevron"
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Front Chevrons: Cut " & udtStyle.NumTiers + 2 & " on fold", sBodyText)
                ' Closure code 1 splits the back. The back chevrons are then doubled instead of
                ' folded: (3 + 2) * 2 = 10 for NumTiers 3. The parentheses are needed because *
                ' binds tighter than +.
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Back Chevrons: Cut " & (udtStyle.NumTiers + 2) * 2 & "", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Back Chevrons: Cut " & udtStyle.NumTiers + 2 & " on fold", sBodyText)
                End Select
            Case "Slash Waist"
                AppendBulletItemArrow("blue", "Slash Waist Skirt - Cut 1", sBodyText)
            ' Puzzle lists six sections, each cut in a pair, with no closure check.
            Case "Puzzle"
                AppendBulletItemArrow("blue", "Section 1 - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Section 2 - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Section 3 - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Section 4 - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Section 5 - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Section 6 - Cut 2", sBodyText)
            ' Crinoline lists four panel types and two waistbands, then one boning strip and one
            ' bias tape strip for each of Length1 to Length4.
            Case "Crinoline"
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Front Waistband: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Back Waistband: Cut 1", sBodyText)
                ' The 0.25 is subtracted before multiplying by dUnits, so it is in the stored
                ' unit, not the displayed one. With Length1 = 20 and dUnits = 1 this gives 19.75.
                ' The &nbsp; keeps the number and the unit abbreviation on one line in the HTML.
                AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length1 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length2 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length3 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length4 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' Bias tape adds two seam allowances to the boning length. With Length1 = 20,
                ' SeamAll = 0.5 and dUnits = 1: (20 + 1) * 1 = 21, rounded to 2 decimals.
                AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length1 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length3 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length4 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
            ' Petticoat lists four panels, then six ruffle rectangles. Each ruffle length is
            ' doubled and multiplied by RuffleGathers, and its width is doubled plus two seam
            ' allowances.
            Case "Petticoat"
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back Cut 2:", sBodyText)
                ' The length goes through CInt, so it shows as a whole number, while the width
                ' keeps 2 decimals. With Length1 = 20, RuffleGathers = 1.5 and dUnits = 1 the
                ' length is 60. With Width1 = 3 and SeamAll = 0.5 the width is (6 + 1) = 7. CInt
                ' rounds exact halves to the even integer.
                AppendBulletItemArrow("blue", "Ruffle 1: Cut 1 rectangle on straight grain" &
                                      " at " & CStr(CInt(udtLength.Length1 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits)) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & CStr(Math.Round((udtLength.Width1 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Ruffle 2: Cut 1 rectangle on straight grain" &
                                      " at " & CStr(CInt(udtLength.Length2 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits)) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & CStr(Math.Round((udtLength.Width1 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Ruffle 3: Cut 1 rectangle on straight grain" &
                                      " at " & CStr(CInt(udtLength.Length3 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits)) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & CStr(Math.Round((udtLength.Width1 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Ruffle 4: Cut 1 rectangle on straight grain" &
                                      " at " & CStr(CInt(udtLength.Length4 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits)) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & CStr(Math.Round((udtLength.Width1 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' Ruffles 1 to 4 share Width1, but ruffle 5 takes its width from Width2.
                AppendBulletItemArrow("blue", "Ruffle 5: Cut 1 rectangle on straight grain" &
                                      " at " & CStr(CInt(udtLength.Length5 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits)) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & CStr(Math.Round((udtLength.Width2 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' The bottom ruffle uses gdRuffleLength and udtSetting.RuffleWidth instead of the
                ' per-tier Length and Width values.
                AppendBulletItemArrow("blue", "Bottom Ruffle: Cut 1 rectangle on straight grain" &
                                      " at " & CStr(CInt(gdRuffleLength * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits)) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & CStr(Math.Round((udtSetting.RuffleWidth * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
            ' Hoop Skirt lists three panels, a waist casing tape, and four boning strips with four
            ' bias tapes, from doubled Length1 to Length4.
            Case "Hoop Skirt"
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Side: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                ' The casing runs around the whole waist: front plus back waist lengths, doubled,
                ' plus two seam allowances. With 14 and 14, SeamAll 0.5 and dUnits 1: (28 * 2 + 1)
                ' = 57.
                AppendBulletItemArrow("blue", "Bias Tape for Waist Casing: Cut 1 at " & CStr(Math.Round(((gdFWaistLength + gdBWaistLength) * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' Unlike the crinoline, the length is doubled before the quarter is taken off.
                ' With Length1 = 20 and dUnits = 1 this gives 40 - 0.25 = 39.75.
                AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length1 * 2 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length2 * 2 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length3 * 2 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length4 * 2 - 0.25) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' The bias tape uses the same doubled length plus two seam allowances. With
                ' Length1 = 20 and SeamAll = 0.5 this gives 41.
                AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length1 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length2 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length3 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & CStr(Math.Round((udtLength.Length4 * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
            ' Dirndl uses the same ruffle formula as the petticoat's bottom ruffle, from
            ' gdRuffleLength and RuffleWidth.
            Case "Dirndl"
                AppendBulletItemArrow("blue", "Front/Back Cut 2:", sBodyText)
                AppendBulletItemArrow("blue", "Ruffle: Cut 1 rectangle on straight grain" &
                                      " at " & CStr(CInt(gdRuffleLength * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits)) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & CStr(Math.Round((udtSetting.RuffleWidth * 2 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2)) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
            ' Default for every unlisted style. Closure codes 0, 1 and 6 give a front on the fold,
            ' and only code 1 splits the back. So code 1 gives front on the fold with back Cut 2,
            ' and other codes give front Cut 2 with back on the fold.
            Case Else
                Select Case udtStyle.LClosure
                    Case 0, 1, 6
                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                End Select
        End Select

        ' Extra pieces added on top of the main list. These three styles are not named in the
        ' block above, so each of them has already received the default front and back.
        Select Case udtStyleText.LStyle
            Case "Paper Bag"
                AppendBulletItemArrow("blue", "Lower Side Front and Pocket: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Upper Side Front and Pocket: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Waist Tab: Cut 4", sBodyText)
            Case "Jeans"
                ' Jeans yoke, by closure label: "Back Zipper" splits it into two, and any other
                ' label cuts one on the fold.
                Select Case udtStyleText.LClosure
                    Case "Back Zipper"
                        AppendBulletItemArrow("blue", "Yoke: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Yoke: Cut 1 on fold", sBodyText)
                End Select
            Case "Inset Hem"
                ' InsetPleats 1 lists two inset panels and 2 lists one. Any other value adds no
                ' inset item.
                Select Case udtStyle.InsetPleats
                    Case 1
                        AppendBulletItemArrow("blue", "Inset Panel: Cut 2", sBodyText)
                    Case 2
                        AppendBulletItemArrow("blue", "Inset Panel: Cut 1", sBodyText)
                End Select
        End Select
        ' Fly pieces depend only on the closure label, so any style with a fly closure gets them
        ' after its style pieces.
        Select Case udtStyleText.LClosure
            Case "Zipper Fly", "Button Fly"
                AppendBulletItemArrow("blue", "Fly: Cut 2; Cut 2 interfacing, if desired; Cut 2 lining (can be fashion fabric or lining, as desired)", sBodyText)
        End Select


        ' Waistband pieces, chosen by the numeric waist code. A code not listed adds no waistband
        ' item, and code 15 is listed but also adds nothing.
        Select Case udtStyle.LWaist
            Case 2 'Self-Band Waistband
                Select Case udtStyleText.LStyle
                    ' This empty case keeps these three styles from getting a separate waistband
                    ' item.
                    Case "Sarong", "Paper Bag", "Asymmetrical"
                    Case Else
                        AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                End Select
            Case 7 'Self-Facing Waistline
                Select Case udtStyleText.LStyle
                    Case "Asymmetrical"
                    Case Else
                        ' Same closure rules as the default front and back: codes 0, 1 and 6 fold
                        ' the front, and only 1 splits the back.
                        Select Case udtStyle.LClosure
                            Case 0, 1, 6
                                AppendBulletItemArrow("blue", "Front Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        End Select
                        Select Case udtStyle.LClosure
                            Case 1
                                AppendBulletItemArrow("blue", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Back Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        End Select
                End Select
            ' Only the front waistband depends on closure. The back waistband always lists two
            ' pieces with one interfacing.
            Case 12 'Self Flat
                Select Case udtStyle.LClosure
                    Case 0, 6
                        AppendBulletItemArrow("blue", "Front Waistband: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front Waistband: Cut 2", sBodyText)
                End Select
                AppendBulletItemArrow("blue", "Back Waistband: Cut 2; Cut 1 interfacing", sBodyText)
            Case 10 'Self Band Flat
                'Create a piece to be a self band flat waistline with top both layers -
                'if no center back closure, cut front on the fold,
                'otherwise, separate pieces for right and left waistband facings
                Select Case udtStyle.LClosure
                    ' Closure codes 0 and 6 fold the front waistband. Any other code splits it
                    ' into two, with interfacing to match.
                    Case 0, 6
                        AppendBulletItemArrow("blue", "Front Waistband: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front Waistband: Cut 2; Cut 2 interfacing", sBodyText)
                End Select
                AppendBulletItemArrow("blue", "Back Waistband: Cut 2", sBodyText)
            ' Gives the same item as waist code 11 below. Change both if the wording changes.
            Case 13 'Separate Waistband
                AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
            Case 5 'Self Facing
                ' Same front and back facing rules as waist code 7, but with no style exclusion,
                ' so Asymmetrical also gets these facings here.
                Select Case udtStyle.LClosure
                    Case 0, 1, 6
                        AppendBulletItemArrow("blue", "Front Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End Select
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                End Select
            Case 11 'Separate
                AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
            Case 4 'Yoke
                ' The yoke waistband is chosen by closure label. The piece split at the opening
                ' becomes Cut 4 with 2 interfacing, and the other stays Cut 2 on the fold. A label
                ' outside these lists adds no yoke item.
                Select Case udtStyleText.LClosure
                    Case "No Closure", "Side Zipper"
                        AppendBulletItemArrow("blue", "Front Yoke: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Back Yoke: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                    Case "Back Zipper"
                        AppendBulletItemArrow("blue", "Front Yoke: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Back Yoke: Cut 4; Cut 2 interfacing", sBodyText)
                    Case "Button Front", "Wrap Front", "Front Zipper", "Zipper Fly", "Button Fly"
                        AppendBulletItemArrow("blue", "Front Yoke: Cut 4; Cut 2 interfacing", sBodyText)
                        AppendBulletItemArrow("blue", "Back Yoke: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                End Select
            ' Elastic casing lists no waistband piece.
            Case 15 'Elastic casing
        End Select

        ' Called once, after every skirt, fly and waistband item above has been appended and
        ' before the pocket and hemline routines run.
        CreateBulletList(sBodyText)

        'Get pockets and hemline facing to cut
        GetPocketsNumToCut(sBodyText)
        ' Hemline pieces are gathered after pockets, so the pocket items come first in sBodyText.
        GetHemlinesNumToCut(sBodyText)
    End Sub
End Module
