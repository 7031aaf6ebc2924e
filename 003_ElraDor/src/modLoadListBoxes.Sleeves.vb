' Fills the sleeve-style list box with the choices that fit the current garment style, armhole
' type and front neckline, then enables or disables it and selects the stored choice. The routine
' first clears incompatible sleeve codes held in the shared udtStyle and udtStyleText records. It
' then picks an item set by UStyle, falling back to ArmholeType, and may rewrite the sleeve code
' itself for armhole types 6 to 8. The selection step runs last and reads the possibly rewritten
' codes, so the stored choice is matched only against the rebuilt list. Errors are passed to
' GeneralError rather than raised.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Module modLoadListBoxes


    ''' <summary>
    ''' Reads and writes udtStyle, udtStyleText and gdCapDiff as well as the list, so calling it can
    ''' change the stored sleeve choice, not only the display. For example, with UStyle "Tank" and
    ''' SleeveStyle 21, the Raglan check resets the code to 0 and "No Sleeve". The Tank branch then
    ''' adds only No Sleeve and Binding, and "No Sleeve" ends up selected.
    ''' </summary>
    Friend Sub LoadSleevesListBox()
        ' Passed as the second argument to every Items.Add call in this routine and never changed,
        ' so every item gets the same value 5.
        Dim ciEnabled As Integer = 5
        ' Starts True and is turned off only by the garment-style and neckline checks further
        ' down; it is applied to the list in one place after both.
        Dim bEnabled As Boolean = True

        Try

            ' Clearing first means each call rebuilds the list from scratch, so repeated calls
            ' never duplicate items.
            lstSleeveStyles.Items.Clear()

            'Set gd Cap Diff if Capped or Faced to 0 to throw off cap height
            If udtStyle.SleeveStyle = 20 And udtStyleText.UStyle <> "Caftan" And udtStyleText.UStyle <> "Oversized" And udtStyleText.UStyle <> "Casual" And udtStyleText.UStyle <> "Casual Shirt" And udtStyleText.UStyle <> "Oversized Shirt" And udtStyleText.UStyle <> "Hoodie" And udtStyleText.UStyle <> "Straight Arm" Then
                ' Code 20 survives only for the garment styles named in the condition; any other
                ' style falls back to code 0 with its matching text, keeping the numeric and text
                ' fields in step.
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                gdCapDiff = 0
            End If

            ' The same reset pattern repeats for codes 24, 22, 21 and 23, each kept only for its
            ' own garment styles: Peasant; Dolman or Poncho; Raglan or Warm Up; and Kimono.
            If udtStyle.SleeveStyle = 24 And udtStyleText.UStyle <> "Peasant" Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                gdCapDiff = 0
            End If

            If udtStyle.SleeveStyle = 22 And udtStyleText.UStyle <> "Dolman" And udtStyleText.UStyle <> "Poncho" Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                gdCapDiff = 0
            End If

            If udtStyle.SleeveStyle = 21 And udtStyleText.UStyle <> "Raglan" And udtStyleText.UStyle <> "Warm Up" Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                gdCapDiff = 0
            End If

            If udtStyle.SleeveStyle = 23 And udtStyleText.UStyle <> "Kimono" Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                gdCapDiff = 0
            End If

            ' A named garment style picks its item set outright and ArmholeType is ignored; only
            ' Case Else falls through to the armhole-type choice.
            Select Case udtStyleText.UStyle
                Case "Shoulder Drape", "Warm Up"
                    ' Shoulder Drape and Warm Up share one fixed set, and the list is later
                    ' disabled for both.
                    lstSleeveStyles.Items.Add("No Sleeve", ciEnabled)
                    lstSleeveStyles.Items.Add("Facing", ciEnabled)
                    lstSleeveStyles.Items.Add("Binding", ciEnabled)
                    lstSleeveStyles.Items.Add("Set In", ciEnabled)
                    lstSleeveStyles.Items.Add("Petal", ciEnabled)
                    lstSleeveStyles.Items.Add("Bell", ciEnabled)
                    lstSleeveStyles.Items.Add("Bishop", ciEnabled)
                    lstSleeveStyles.Items.Add("Split", ciEnabled)
                    lstSleeveStyles.Items.Add("Darted Split", ciEnabled)
                    lstSleeveStyles.Items.Add("Darted Cap", ciEnabled)
                    lstSleeveStyles.Items.Add("Full Cap", ciEnabled)
                Case "Side Placket"
                    lstSleeveStyles.Items.Add("No Sleeve", ciEnabled)
                    lstSleeveStyles.Items.Add("Binding", ciEnabled)
                    lstSleeveStyles.Items.Add("Set In", ciEnabled)
                Case "Tank"
                    lstSleeveStyles.Items.Add("No Sleeve", ciEnabled)
                    lstSleeveStyles.Items.Add("Binding", ciEnabled)
                Case "Shoulder Cut Out"
                    lstSleeveStyles.Items.Add("No Sleeve", ciEnabled)
                    lstSleeveStyles.Items.Add("Facing", ciEnabled)
                    lstSleeveStyles.Items.Add("Binding", ciEnabled)
                    lstSleeveStyles.Items.Add("Set In", ciEnabled)
                Case "Ballet"
                    lstSleeveStyles.Items.Add("No Sleeve", ciEnabled)
                    lstSleeveStyles.Items.Add("Binding", ciEnabled)
                    lstSleeveStyles.Items.Add("Ballet", ciEnabled)
                Case Else
                    ' ArmholeType values 2 to 9 have their own branches; any other value,
                    ' including 0, takes the full default list in Case Else.
                    Select Case udtStyle.ArmholeType
                        Case 2
                            lstSleeveStyles.Items.Add("No Sleeve", ciEnabled)
                            lstSleeveStyles.Items.Add("Facing", ciEnabled)
                            lstSleeveStyles.Items.Add("Binding", ciEnabled)
                            lstSleeveStyles.Items.Add("Set In", ciEnabled)
                            lstSleeveStyles.Items.Add("Bell", ciEnabled)
                            lstSleeveStyles.Items.Add("Bishop", ciEnabled)
                            lstSleeveStyles.Items.Add("Split", ciEnabled)
                            lstSleeveStyles.Items.Add("Darted Split", ciEnabled)
                            lstSleeveStyles.Items.Add("Full Cap", ciEnabled)
                            lstSleeveStyles.Items.Add("Pleated", ciEnabled)
                            lstSleeveStyles.Items.Add("Center Placket", ciEnabled)
                            lstSleeveStyles.Items.Add("Slit", ciEnabled)
                            lstSleeveStyles.Items.Add("Ruched", ciEnabled)
                            lstSleeveStyles.Items.Add("Shirred", ciEnabled)
                            lstSleeveStyles.Items.Add("Ruffle", ciEnabled)
                            lstSleeveStyles.Items.Add("Fit/Flare", ciEnabled)
                            lstSleeveStyles.Items.Add("Shaped Two Piece", ciEnabled)
                            lstSleeveStyles.Items.Add("2-Piece Curved", ciEnabled)
                            lstSleeveStyles.Items.Add("3-Piece Curved", ciEnabled)
                            lstSleeveStyles.Items.Add("Flared Gored", ciEnabled)
                            lstSleeveStyles.Items.Add("Short Flange", ciEnabled)

                        Case 3
                            lstSleeveStyles.Items.Add("No Sleeve", ciEnabled)
                            lstSleeveStyles.Items.Add("Binding", ciEnabled)
                            lstSleeveStyles.Items.Add("Set In", ciEnabled)
                            lstSleeveStyles.Items.Add("Bell", ciEnabled)
                            lstSleeveStyles.Items.Add("Full Cap", ciEnabled)
                            lstSleeveStyles.Items.Add("Pleated", ciEnabled)
                            lstSleeveStyles.Items.Add("Fit/Flare", ciEnabled)
                            lstSleeveStyles.Items.Add("Slit", ciEnabled)
                            lstSleeveStyles.Items.Add("Center Placket", ciEnabled)
                        Case 4
                            lstSleeveStyles.Items.Add("No Sleeve", ciEnabled)
                            lstSleeveStyles.Items.Add("Facing", ciEnabled)
                            lstSleeveStyles.Items.Add("Binding", ciEnabled)
                        Case 5
                            lstSleeveStyles.Items.Add("No Sleeve", ciEnabled)
                            lstSleeveStyles.Items.Add("Binding", ciEnabled)
                            lstSleeveStyles.Items.Add("Oversized", ciEnabled)

                            'Set gd Cap Diff if Capped or Faced to 0 to throw off cap height
                            If udtStyle.SleeveStyle = 20 And udtStyleText.UStyle <> "Caftan" And udtStyleText.UStyle <> "Oversized" And udtStyleText.UStyle <> "Casual" And udtStyleText.UStyle <> "Casual Shirt" And udtStyleText.UStyle <> "Oversized Shirt" And udtStyleText.UStyle <> "Hoodie" And udtStyleText.UStyle <> "Straight Arm" Then
                                udtStyle.SleeveStyle = 0
                                udtStyleText.SleeveStyle = "No Sleeve"
                                gdCapDiff = 0
                            End If

                        Case 6
                            ' Armhole types 6, 7 and 8 overwrite the stored sleeve code and text
                            ' with 21, 22 and 23, whatever was chosen before. The compatibility
                            ' resets above have already run, so a code set here stays for this
                            ' call even if UStyle is not one of the styles those resets allow. For
                            ' example, UStyle "Hoodie" with ArmholeType 6 leaves code 21 and
                            ' "Raglan".
                            udtStyle.SleeveStyle = 21
                            udtStyleText.SleeveStyle = "Raglan"
                            Select Case udtStyleText.UStyle
                                Case "Raglan"
                                    ' Only a Raglan garment shows the Raglan sub-styles; these are
                                    ' the values the final selection step matches against
                                    ' RaglanStyle, because the code is now 21.
                                    lstSleeveStyles.Items.Add("One Piece", ciEnabled)
                                    lstSleeveStyles.Items.Add("Two Piece", ciEnabled)
                                    lstSleeveStyles.Items.Add("No Dart", ciEnabled)
                                Case Else
                                    lstSleeveStyles.Items.Add("No Sleeve", ciEnabled)
                                    lstSleeveStyles.Items.Add("Facing", ciEnabled)
                                    lstSleeveStyles.Items.Add("Binding", ciEnabled)
                                    lstSleeveStyles.Items.Add("Set In", ciEnabled)
                                    lstSleeveStyles.Items.Add("Cap", ciEnabled)
                                    lstSleeveStyles.Items.Add("Short Cap", ciEnabled)
                                    lstSleeveStyles.Items.Add("Bell", ciEnabled)
                                    lstSleeveStyles.Items.Add("Bishop", ciEnabled)
                                    lstSleeveStyles.Items.Add("Split", ciEnabled)
                                    lstSleeveStyles.Items.Add("Darted Split", ciEnabled)
                                    lstSleeveStyles.Items.Add("Pleated", ciEnabled)
                                    lstSleeveStyles.Items.Add("Center Placket", ciEnabled)
                            End Select

                        Case 7
                            udtStyle.SleeveStyle = 22
                            udtStyleText.SleeveStyle = "Dolman"
                            Select Case udtStyleText.UStyle
                                ' For a Dolman garment the list holds Rounded and Squared, matched
                                ' later against KimonoStyle because code 22 is grouped with 23 in
                                ' the selection step.
                                Case "Dolman"
                                    lstSleeveStyles.Items.Add("Rounded", ciEnabled)
                                    lstSleeveStyles.Items.Add("Squared", ciEnabled)
                                Case Else
                                    lstSleeveStyles.Items.Add("No Sleeve", ciEnabled)
                                    lstSleeveStyles.Items.Add("Facing", ciEnabled)
                                    lstSleeveStyles.Items.Add("Binding", ciEnabled)
                                    lstSleeveStyles.Items.Add("Set In", ciEnabled)
                                    lstSleeveStyles.Items.Add("Cap", ciEnabled)
                                    lstSleeveStyles.Items.Add("Short Cap", ciEnabled)
                                    lstSleeveStyles.Items.Add("Bell", ciEnabled)
                                    lstSleeveStyles.Items.Add("Bishop", ciEnabled)
                                    lstSleeveStyles.Items.Add("Split", ciEnabled)
                                    lstSleeveStyles.Items.Add("Darted Split", ciEnabled)
                                    lstSleeveStyles.Items.Add("Pleated", ciEnabled)
                                    lstSleeveStyles.Items.Add("Center Placket", ciEnabled)
                            End Select

                        Case 8
                            udtStyle.SleeveStyle = 23
                            udtStyleText.SleeveStyle = "Kimono"
                            Select Case udtStyleText.UStyle
                                Case "Kimono"
                                    lstSleeveStyles.Items.Add("Rounded", ciEnabled)
                                    lstSleeveStyles.Items.Add("Squared", ciEnabled)
                                Case Else
                                    lstSleeveStyles.Items.Add("No Sleeve", ciEnabled)
                                    lstSleeveStyles.Items.Add("Facing", ciEnabled)
                                    lstSleeveStyles.Items.Add("Binding", ciEnabled)
                                    lstSleeveStyles.Items.Add("Set In", ciEnabled)
                                    lstSleeveStyles.Items.Add("Cap", ciEnabled)
                                    lstSleeveStyles.Items.Add("Short Cap", ciEnabled)
                                    lstSleeveStyles.Items.Add("Bell", ciEnabled)
                                    lstSleeveStyles.Items.Add("Bishop", ciEnabled)
                                    lstSleeveStyles.Items.Add("Split", ciEnabled)
                                    lstSleeveStyles.Items.Add("Darted Split", ciEnabled)
                                    lstSleeveStyles.Items.Add("Pleated", ciEnabled)
                                    lstSleeveStyles.Items.Add("Center Placket", ciEnabled)
                            End Select

                        Case 9
                            ' Armhole type 9 sets code 24 and the Peasant text but adds no items,
                            ' so the list is left empty after the Clear above.
                            udtStyle.SleeveStyle = 24
                            udtStyleText.SleeveStyle = "Peasant"


                        ' Default for unlisted armhole types: the widest set, with the two Cut On
                        ' items depending on the front neckline.
                        Case Else
                            lstSleeveStyles.Items.Add("No Sleeve", ciEnabled)
                            lstSleeveStyles.Items.Add("Facing", ciEnabled)
                            lstSleeveStyles.Items.Add("Binding", ciEnabled)
                            lstSleeveStyles.Items.Add("Set In", ciEnabled)
                            lstSleeveStyles.Items.Add("Petal", ciEnabled)
                            lstSleeveStyles.Items.Add("Bell", ciEnabled)
                            lstSleeveStyles.Items.Add("Bishop", ciEnabled)
                            lstSleeveStyles.Items.Add("Split", ciEnabled)
                            lstSleeveStyles.Items.Add("Darted Split", ciEnabled)
                            lstSleeveStyles.Items.Add("Darted Cap", ciEnabled)
                            lstSleeveStyles.Items.Add("Full Cap", ciEnabled)
                            lstSleeveStyles.Items.Add("Short Cap", ciEnabled)
                            lstSleeveStyles.Items.Add("Puffed Cap", ciEnabled)
                            lstSleeveStyles.Items.Add("Puff", ciEnabled)

                            ' The two Cut On choices are withheld for front necklines 20 and 23;
                            ' every other neckline value gets them.
                            If udtStyle.FNeckline <> 23 And udtStyle.FNeckline <> 20 Then
                                lstSleeveStyles.Items.Add("Cut On Cap", ciEnabled)
                                lstSleeveStyles.Items.Add("Cut On Flared", ciEnabled)
                            End If

                            lstSleeveStyles.Items.Add("Cowl", ciEnabled)
                            lstSleeveStyles.Items.Add("Pleated", ciEnabled)
                            lstSleeveStyles.Items.Add("Center Placket", ciEnabled)
                            lstSleeveStyles.Items.Add("Slit", ciEnabled)
                            lstSleeveStyles.Items.Add("Circle", ciEnabled)
                            lstSleeveStyles.Items.Add("Half Circle", ciEnabled)
                            lstSleeveStyles.Items.Add("Ruched", ciEnabled)
                            lstSleeveStyles.Items.Add("Shirred", ciEnabled)
                            lstSleeveStyles.Items.Add("Ballet", ciEnabled)
                            lstSleeveStyles.Items.Add("Ruffle", ciEnabled)
                            lstSleeveStyles.Items.Add("Fit/Flare", ciEnabled)
                            lstSleeveStyles.Items.Add("Shaped Two Piece", ciEnabled)
                            lstSleeveStyles.Items.Add("2-Piece Curved", ciEnabled)
                            lstSleeveStyles.Items.Add("3-Piece Curved", ciEnabled)
                            lstSleeveStyles.Items.Add("Flared Gored", ciEnabled)
                            lstSleeveStyles.Items.Add("Short Flange", ciEnabled)


                    End Select
            End Select

            Select Case udtStyleText.UStyle
                ' These garment styles still get their item set filled above, but the list is
                ' shown disabled so the choice can't be changed; Shoulder Drape and Warm Up appear
                ' in both places.
                Case "Infinity", "Shoulder Drape", "Strapped", "Bandeau", "Sundress", "Halter", "Yoga Top", "Warm Up"
                    bEnabled = False
            End Select

            Select Case udtStyle.FNeckline
                ' Neckline 22 disables the list and forces code 0 with "No Sleeve" for any garment
                ' style. Unlike the other resets in this routine, it leaves gdCapDiff as it was.
                Case 22
                    bEnabled = False
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                Case 20, 23

                    ' Code 27 is dropped for necklines 20 and 23. This matches the Cut On choices
                    ' being withheld for those necklines above.
                    If udtStyle.SleeveStyle = 27 Then
                        udtStyle.SleeveStyle = 0
                        udtStyleText.SleeveStyle = "No Sleeve"
                        gdCapDiff = 0 'Set gd Cap Diff if Capped or Faced to 0 to throw off cap height
                    End If

            End Select


            ' Applied once here so that either check above can turn it off; nothing sets it back
            ' to True after a False.
            lstSleeveStyles.Enabled = bEnabled

            ' Runs after every rewrite above, so the selection follows the final code. Codes 21,
            ' 22 and 23 select by the stored sub-style text rather than the sleeve text, because
            ' their lists hold sub-styles such as Rounded or Two Piece when the garment style
            ' matches.
            Select Case udtStyle.SleeveStyle
                Case 21 'Raglan
                    lstSleeveStyles.SelectedItem = udtStyleText.RaglanStyle
                Case 22, 23 'Kimono or Dolman
                    lstSleeveStyles.SelectedItem = udtStyleText.KimonoStyle
                Case Else
                    ' All other codes, including 0 after a reset, select by the SleeveStyle text,
                    ' for instance "No Sleeve".
                    lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle

            End Select

        Catch ex As Exception
            ' The method name comes from reflection and is passed with the exception to
            ' GeneralError. The list keeps whatever items were added before the failure, and the
            ' Enabled and selection steps may not have run.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub


End Module
