' Rebuilds the sleeve cuff style list from the current style state, offering only the cuffs that
' suit the chosen garment style, sleeve seam, sleeve hem shape and sleeve style. A nested
' selection first picks one base list, and then a second selection on the sleeve style may append
' "Casing" and "Roll Up". Afterwards the list and the cuff width and length combos are enabled or
' disabled together. When disabled outside a style load, the stored cuff is reset to "No Cuff" and
' the placket is switched off, and finally the stored cuff text is reselected. It reads and writes
' the shared udtStyle and udtStyleText records and reads gbLoadStyle, so those must be set before
' it is called.
Partial Module modLoadListBoxes

	''' <summary>
	''' bEnabled sets whether the cuff controls can be used, and when False (and no style is
	''' loading) also clears the stored cuff choice.
	''' </summary>
	Friend Sub LoadSleeveCuffsListBox(ByVal bEnabled As Boolean)

        ' Every entry is added with this same second argument, so changing it affects all cuff
        ' entries alike.
        Const iIdx As Integer = 7

        Try
            ' Clearing first lets the routine be called again after any style field changes
            ' without stacking duplicate entries.
            lstSleeveCuffStyles.Items.Clear()

            ' The garment style is tested before any sleeve field, so "Side Placket" gets just two
            ' choices and never reaches the later Casing and Roll Up checks, which sit inside Case
            ' Else.
            Select Case udtStyleText.UStyle
                Case "Side Placket"
                    lstSleeveCuffStyles.Items.Add("No Cuff", iIdx)
                    lstSleeveCuffStyles.Items.Add("Binding", iIdx)

                Case Else
                    ' Seams 4 and 5 get the short 11-entry list whatever the hem shape or sleeve
                    ' style, and later get no Casing or Roll Up either, since those need seam 2 or
                    ' seams 1 to 3.
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5
                            lstSleeveCuffStyles.Items.Add("No Cuff", iIdx)
                            lstSleeveCuffStyles.Items.Add("Binding", iIdx)
                            lstSleeveCuffStyles.Items.Add("Wing", iIdx)
                            lstSleeveCuffStyles.Items.Add("Band", iIdx)
                            lstSleeveCuffStyles.Items.Add("Stand Out", iIdx)
                            lstSleeveCuffStyles.Items.Add("Fold Back", iIdx)
                            lstSleeveCuffStyles.Items.Add("Petal", iIdx)
                            lstSleeveCuffStyles.Items.Add("Ruffle", iIdx)
                            lstSleeveCuffStyles.Items.Add("Flounce", iIdx)
                            lstSleeveCuffStyles.Items.Add("Offset Flounce", iIdx)
                            lstSleeveCuffStyles.Items.Add("Handkerchief", iIdx)

                        Case Else
                            ' Hem shape 1 opens up more cuff types for most sleeve styles; any
                            ' other hem shape gets either the short list or the full list with
                            ' Faced Zipper.
                            Select Case udtStyle.SleeveHemShape
                                Case 1
                                    Select Case udtStyle.SleeveStyle
                                        ' Sleeve styles 22 and 23 get the full 22-entry list
                                        ' ending with Faced Zipper; they are also in the no-extras
                                        ' group below, so nothing is appended later.
                                        Case 22, 23
                                            lstSleeveCuffStyles.Items.Add("No Cuff", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Binding", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Barrel", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Shirt", iIdx)
                                            lstSleeveCuffStyles.Items.Add("French", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Mock French", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Western", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Wing", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Band", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Angled", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Tab", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Stand Out", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Fold Back", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Petal", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Tie", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Pleated", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Ruffle", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Flounce", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Offset Flounce", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Handkerchief", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Ribbing", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Faced Zipper", iIdx)

                                        ' These styles get the same list as styles 22 and 23 but
                                        ' without Faced Zipper, 21 entries; style 24 also falls in
                                        ' the no-extras group below.
                                        Case 14, 15, 18, 24, 29, 32, 33, 35
                                            lstSleeveCuffStyles.Items.Add("No Cuff", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Binding", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Barrel", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Shirt", iIdx)
                                            lstSleeveCuffStyles.Items.Add("French", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Mock French", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Western", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Wing", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Band", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Angled", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Tab", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Stand Out", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Fold Back", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Petal", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Tie", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Pleated", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Ruffle", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Flounce", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Offset Flounce", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Handkerchief", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Ribbing", iIdx)

                                        ' The only branch that offers "Facing", placed right after
                                        ' "No Cuff"; it has no Faced Zipper, giving 22 entries.
                                        Case Else
                                            lstSleeveCuffStyles.Items.Add("No Cuff", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Facing", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Binding", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Barrel", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Shirt", iIdx)
                                            lstSleeveCuffStyles.Items.Add("French", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Mock French", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Western", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Wing", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Band", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Angled", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Tab", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Stand Out", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Fold Back", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Petal", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Tie", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Pleated", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Ruffle", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Flounce", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Offset Flounce", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Handkerchief", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Ribbing", iIdx)
                                    End Select

                                ' With a hem shape other than 1, style 24 is absent from the
                                ' short-list case, so it gets the full list with Faced Zipper
                                ' here, unlike with hem shape 1.
                                Case Else
                                    Select Case udtStyle.SleeveStyle
                                        ' These sleeve styles get the same short 11-entry list as
                                        ' seams 4 and 5.
                                        Case 14, 15, 18, 29, 32, 33, 35
                                            lstSleeveCuffStyles.Items.Add("No Cuff", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Binding", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Wing", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Band", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Stand Out", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Fold Back", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Petal", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Ruffle", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Flounce", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Offset Flounce", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Handkerchief", iIdx)
                                        ' Same 22 entries as the styles 22 and 23 branch,
                                        ' including Faced Zipper but not Facing.
                                        Case Else
                                            lstSleeveCuffStyles.Items.Add("No Cuff", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Binding", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Barrel", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Shirt", iIdx)
                                            lstSleeveCuffStyles.Items.Add("French", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Mock French", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Western", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Wing", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Band", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Angled", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Tab", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Stand Out", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Fold Back", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Petal", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Tie", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Pleated", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Ruffle", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Flounce", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Offset Flounce", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Handkerchief", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Ribbing", iIdx)
                                            lstSleeveCuffStyles.Items.Add("Faced Zipper", iIdx)
                                    End Select
                            End Select
                    End Select

                    ' Runs after whichever base list was built, so any extra entries always come
                    ' at the end, Casing before Roll Up.
                    Select Case udtStyle.SleeveStyle
                        ' These sleeve styles never receive Casing or Roll Up, whatever their seam
                        ' or hem shape.
                        Case 6, 9, 11, 17, 20, 22, 23, 24, 26, 36, 44, 47, 100
                            ' nothing to add

                        Case 8
                            ' Sleeve style 8 can get Casing (seam 2, hem shape 1) but never Roll
                            ' Up, and, unlike the general case, it is not excluded for "Warm Up"
                            ' or "Poncho".
                            If udtStyle.SleeveSeam = 2 And udtStyle.SleeveHemShape = 1 Then
                                lstSleeveCuffStyles.Items.Add("Casing", iIdx)
                            End If

                        Case Else
                            ' Casing needs seam 2 and hem shape 1 together; VB And evaluates both
                            ' sides here, which is harmless for these plain comparisons.
                            If udtStyle.SleeveSeam = 2 And udtStyle.SleeveHemShape = 1 Then
                                If udtStyleText.UStyle <> "Warm Up" And udtStyleText.UStyle <> "Poncho" Then
                                    lstSleeveCuffStyles.Items.Add("Casing", iIdx)
                                End If
                            End If

                            ' Example: seam 2, hem shape 1, sleeve style 10, garment "Dress" gives
                            ' the 22-entry list with Facing, then Casing, then Roll Up, 24 entries
                            ' in all; seam 3 would give 23, as Casing is skipped.
                            If udtStyle.SleeveHemShape = 1 Then
                                If udtStyleText.UStyle <> "Warm Up" And udtStyleText.UStyle <> "Poncho" Then
                                    Select Case udtStyle.SleeveSeam
                                        ' Roll Up is allowed for seams 1, 2 and 3 only; with the
                                        ' earlier seam 4 and 5 branch this means those seams never
                                        ' get it.
                                        Case 1 To 3
                                            lstSleeveCuffStyles.Items.Add("Roll Up", iIdx)
                                    End Select
                                End If
                            End If

                    End Select
            End Select

            ' The list and both size combos always share one enabled state.
            lstSleeveCuffStyles.Enabled = bEnabled
            cmbSleeveCuffWidth.Enabled = bEnabled
            cmbSleeveCuffLength.Enabled = bEnabled

            ' Reset applies only when the controls are disabled and no style is being loaded;
            ' during a load the stored cuff values are kept as loaded even if disabled.
            If Not bEnabled And Not gbLoadStyle Then
                ' Numeric and text cuff fields are reset together so the two records stay
                ' consistent.
                udtStyle.SleeveCuff = 0
                udtStyleText.SleeveCuff = "No Cuff"
                ' With no cuff selected the sleeve placket is turned off as well.
                EnableSleevePlacket(False)
            End If

            ' Selection matches the stored cuff text against the entry strings, so stored text
            ' must be spelled exactly as added above; "No Cuff" is added in every branch, so the
            ' reset value always has a matching entry.
            lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff

        Catch ex As Exception
            ' The routine's own name is passed to the error handler to identify where the failure
            ' happened.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' The exception is handled here and not rethrown, so callers carry on with whatever
            ' list and enabled state had been reached before the failure.
            Call GeneralError(st, ex)
        End Try

    End Sub

End Module
