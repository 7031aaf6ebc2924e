' Fills two image list boxes with the style choices that suit the garment being designed.
' LoadBackNecklinesListBox offers back necklines based on udtStyleText.UStyle. Its longer general
' list is gated by IsLicensed and gbReleaseMode, and it then re-selects the saved back neckline.
' LoadDressSkirtsListBox chooses skirt styles from the numeric length code in udtStyle.ULength,
' with further branches on style name and closure code. Both subs clear their list first, so
' calling either again rebuilds it from current state rather than appending, and both pass any
' exception to GeneralError.
Partial Module modLoadListBoxes

#Region "Main Subroutine"
#End Region

#Region "Backs Subroutines"

    ''' <summary>
    ''' Every entry shares the one image index, so the style name is the only thing that tells
    ''' entries apart. Call this after udtStyleText.UStyle and udtStyleText.BNeckline are set,
    ''' because it reads both.
    ''' </summary>
    Friend Sub LoadBackNecklinesListBox()

        '   Clear the BackNeckStyles Listbox

        '       04/23/04
        Const conImageIndex As Integer = 6

        '   Fill the BackNeckStyles Listbox with the proper values, once upon load

        Try

            '   Clear Listbox

            lstBNeckStyles.Items.Clear()

            '   Populate Back NeckStyles Listbox with the available necklines for that style

            Select Case udtStyleText.UStyle
                ' For example, a UStyle of "Raglan" yields four entries: Jewel, Scoop, Straight
                ' Vee and Square, in that order.
                Case "Raglan"
                    '   Limited styles
                    lstBNeckStyles.Items.Add("Jewel", conImageIndex)
                    lstBNeckStyles.Items.Add("Scoop", conImageIndex)
                    lstBNeckStyles.Items.Add("Straight Vee", conImageIndex)
                    lstBNeckStyles.Items.Add("Square", conImageIndex)

                    '       Mark the line that duplicates the Necklines (front/back style)
                    lstBNeckStyles.SelectedItem = udtStyleText.BNeckline

                ' Ballet and Strapped each get two entries and share only Scoop, so a saved back
                ' neckline that is valid for one may not appear in the other.
                Case "Ballet"
                    '   Limited styles
                    lstBNeckStyles.Items.Add("Scoop", conImageIndex)
                    lstBNeckStyles.Items.Add("Straight Vee", conImageIndex)
                    '       Mark the line that duplicates the Necklines (front/back style)
                    lstBNeckStyles.SelectedItem = udtStyleText.BNeckline

                Case "Strapped"
                    '   Limited styles
                    lstBNeckStyles.Items.Add("Scoop", conImageIndex)
                    lstBNeckStyles.Items.Add("Square", conImageIndex)
                    '       Mark the line that duplicates the Necklines (front/back style)
                    lstBNeckStyles.SelectedItem = udtStyleText.BNeckline

                Case Else
                    '   General Style
                    lstBNeckStyles.Items.Add("Jewel", conImageIndex)
                    lstBNeckStyles.Items.Add("Scoop", conImageIndex)
                    lstBNeckStyles.Items.Add("Straight Vee", conImageIndex)
                    lstBNeckStyles.Items.Add("Curved Vee", conImageIndex)
                    lstBNeckStyles.Items.Add("Square", conImageIndex)
                    lstBNeckStyles.Items.Add("Keyhole", conImageIndex)
                    lstBNeckStyles.Items.Add("Diamond", conImageIndex)
                    lstBNeckStyles.Items.Add("Triangle", conImageIndex)

                    ' Check status. Sell Separately? Then check purchase of add-on 

                    If IsLicensed("PMB010-B") Or Not gbReleaseMode Then
                        ' Add 26 Additional Necklines to the Picture ListBox on an Add-On Basis
                        lstBNeckStyles.Items.Add("Bell", conImageIndex)
                        lstBNeckStyles.Items.Add("Cowl", conImageIndex)
                        lstBNeckStyles.Items.Add("Double Diamond", conImageIndex)
                        lstBNeckStyles.Items.Add("Double Keyhole", conImageIndex)
                        lstBNeckStyles.Items.Add("Double Triangle", conImageIndex)
                        lstBNeckStyles.Items.Add("Double Pointed", conImageIndex)
                        lstBNeckStyles.Items.Add("Heart", conImageIndex)
                        lstBNeckStyles.Items.Add("Hexagon", conImageIndex)
                        lstBNeckStyles.Items.Add("Horseshoe", conImageIndex)
                        lstBNeckStyles.Items.Add("Inverted Triangle", conImageIndex)
                        lstBNeckStyles.Items.Add("Knotted", conImageIndex)
                        lstBNeckStyles.Items.Add("Laced", conImageIndex)
                        lstBNeckStyles.Items.Add("Open Cowl", conImageIndex)
                        lstBNeckStyles.Items.Add("Open Scalloped", conImageIndex)
                        lstBNeckStyles.Items.Add("Open Square", conImageIndex)
                        lstBNeckStyles.Items.Add("Oval", conImageIndex)
                        lstBNeckStyles.Items.Add("Petal", conImageIndex)
                        lstBNeckStyles.Items.Add("Plunge", conImageIndex)
                        lstBNeckStyles.Items.Add("Pointed", conImageIndex)
                        lstBNeckStyles.Items.Add("Rounded Square", conImageIndex)
                        lstBNeckStyles.Items.Add("Scalloped", conImageIndex)
                        lstBNeckStyles.Items.Add("Star", conImageIndex)
                        lstBNeckStyles.Items.Add("Sweetheart", conImageIndex)
                        lstBNeckStyles.Items.Add("Teardrop", conImageIndex)
                        lstBNeckStyles.Items.Add("Wide Diamond", conImageIndex)
                        lstBNeckStyles.Items.Add("Wide Vee", conImageIndex)
                    End If

                    ' The selection is assigned only after the items exist, because there must be
                    ' an entry to match BNeckline. This is why the same assignment is repeated at
                    ' the end of every branch instead of once before the Select.
                    lstBNeckStyles.SelectedItem = udtStyleText.BNeckline

            End Select


        Catch ex As Exception

            ' The method name is taken by reflection so the error report names this sub. Because
            ' the list was cleared before the failure, it may be left partly filled.
            Dim strCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strCurrentMethod, ex)

        End Try

    End Sub

#End Region

#Region "Skirts Subroutines"

    ''' <summary>
    ''' Unlike the neckline loader, this sub branches first on the numeric length code and sets no
    ''' selection. The caller sees only the rebuilt list.
    ''' </summary>
    Friend Sub LoadDressSkirtsListBox()
        '
        ' Purpose:      Initial and general listbox loading of the back and front styles for skirts
        '
        '   Clear the Dress Skirt Styles Listboxes

        '       04/23/04
        Const conImageIndex As Integer = 4

        '   Fill the Skirts Listbox with the proper values, once upon load

        Try

            '   Clear lsitbox
            lstSkirtStyles.Items.Clear()

            ' Only length codes 1 to 4 add anything. Any other value leaves lstSkirtStyles empty
            ' after the Clear above, since this Select has no Case Else.
            Select Case udtStyle.ULength

                ' Mini and regular lengths are the only ones whose list also depends on style and
                ' closure. Lengths 3 and 4 ignore both.
                Case 1, 2

                    '   Mini and Regular

                    Select Case udtStyleText.UStyle
                        ' A "Wrap Dress" at length 1 or 2 gets just Classic and Gored, and its
                        ' closure code is never consulted.
                        Case "Wrap Dress"
                            lstSkirtStyles.Items.Add("Classic", conImageIndex)
                            lstSkirtStyles.Items.Add("Gored", conImageIndex)
                        Case Else

                            ' For any other style at length 1 or 2, the closure code decides
                            ' between a 13-entry list and a 21-entry list.
                            Select Case udtStyle.UClosure

                                ' Closure codes 2 through 5 leave out eight styles: Puzzle,
                                ' Cabana, Shirred, Asymmetrical, Eight Panel, Tiered, Chevron and
                                ' Flounced. The remaining 13 keep the same relative order as in
                                ' the full list.
                                Case 2, 3, 4, 5

                                    lstSkirtStyles.Items.Add("Classic", conImageIndex)
                                    lstSkirtStyles.Items.Add("Pegged", conImageIndex)
                                    lstSkirtStyles.Items.Add("Gathered", conImageIndex)
                                    lstSkirtStyles.Items.Add("Gored", conImageIndex)
                                    lstSkirtStyles.Items.Add("Wrap", conImageIndex)
                                    lstSkirtStyles.Items.Add("Side Panel", conImageIndex)

                                    lstSkirtStyles.Items.Add("Contoured", conImageIndex)
                                    lstSkirtStyles.Items.Add("Ruched", conImageIndex)

                                    lstSkirtStyles.Items.Add("Inset Hem", conImageIndex)

                                    lstSkirtStyles.Items.Add("Circle", conImageIndex)
                                    lstSkirtStyles.Items.Add("Handkerchief", conImageIndex)
                                    lstSkirtStyles.Items.Add("Yoked", conImageIndex)

                                    lstSkirtStyles.Items.Add("Scarf Hem", conImageIndex)

                                ' Every other closure value, including 0, 1 and anything above 5,
                                ' gets the full 21-entry list.
                                Case Else

                                    lstSkirtStyles.Items.Add("Classic", conImageIndex)
                                    lstSkirtStyles.Items.Add("Pegged", conImageIndex)
                                    lstSkirtStyles.Items.Add("Gathered", conImageIndex)
                                    lstSkirtStyles.Items.Add("Gored", conImageIndex)
                                    lstSkirtStyles.Items.Add("Wrap", conImageIndex)
                                    lstSkirtStyles.Items.Add("Side Panel", conImageIndex)

                                    lstSkirtStyles.Items.Add("Puzzle", conImageIndex)
                                    lstSkirtStyles.Items.Add("Cabana", conImageIndex)
                                    lstSkirtStyles.Items.Add("Contoured", conImageIndex)
                                    lstSkirtStyles.Items.Add("Ruched", conImageIndex)
                                    lstSkirtStyles.Items.Add("Shirred", conImageIndex)

                                    lstSkirtStyles.Items.Add("Inset Hem", conImageIndex)
                                    lstSkirtStyles.Items.Add("Asymmetrical", conImageIndex)
                                    lstSkirtStyles.Items.Add("Eight Panel", conImageIndex)

                                    lstSkirtStyles.Items.Add("Circle", conImageIndex)
                                    lstSkirtStyles.Items.Add("Handkerchief", conImageIndex)
                                    lstSkirtStyles.Items.Add("Yoked", conImageIndex)
                                    lstSkirtStyles.Items.Add("Tiered", conImageIndex)

                                    lstSkirtStyles.Items.Add("Chevron", conImageIndex)
                                    lstSkirtStyles.Items.Add("Flounced", conImageIndex)
                                    lstSkirtStyles.Items.Add("Scarf Hem", conImageIndex)

                            End Select

                    End Select


                ' Long length gives the same list as the full short list minus Pegged, which makes
                ' 20 entries. It applies whatever the style or closure, so a Wrap Dress here is
                ' not reduced to two choices.
                Case 3
                    '   Long

                    lstSkirtStyles.Items.Add("Classic", conImageIndex)
                    lstSkirtStyles.Items.Add("Gathered", conImageIndex)
                    lstSkirtStyles.Items.Add("Gored", conImageIndex)
                    lstSkirtStyles.Items.Add("Wrap", conImageIndex)
                    lstSkirtStyles.Items.Add("Side Panel", conImageIndex)

                    lstSkirtStyles.Items.Add("Puzzle", conImageIndex)
                    lstSkirtStyles.Items.Add("Cabana", conImageIndex)
                    lstSkirtStyles.Items.Add("Contoured", conImageIndex)
                    lstSkirtStyles.Items.Add("Ruched", conImageIndex)
                    lstSkirtStyles.Items.Add("Shirred", conImageIndex)

                    lstSkirtStyles.Items.Add("Inset Hem", conImageIndex)
                    lstSkirtStyles.Items.Add("Asymmetrical", conImageIndex)
                    lstSkirtStyles.Items.Add("Eight Panel", conImageIndex)

                    lstSkirtStyles.Items.Add("Circle", conImageIndex)
                    lstSkirtStyles.Items.Add("Handkerchief", conImageIndex)
                    lstSkirtStyles.Items.Add("Yoked", conImageIndex)
                    lstSkirtStyles.Items.Add("Tiered", conImageIndex)

                    lstSkirtStyles.Items.Add("Chevron", conImageIndex)
                    lstSkirtStyles.Items.Add("Flounced", conImageIndex)
                    lstSkirtStyles.Items.Add("Scarf Hem", conImageIndex)

                ' The large length code gets the smallest fixed set, six entries, with no style,
                ' closure or licence check.
                Case 4
                    '   Large - add-on
                    lstSkirtStyles.Items.Add("Classic", conImageIndex)
                    lstSkirtStyles.Items.Add("Gathered", conImageIndex)
                    lstSkirtStyles.Items.Add("Gored", conImageIndex)
                    lstSkirtStyles.Items.Add("Wrap", conImageIndex)

                    lstSkirtStyles.Items.Add("Circle", conImageIndex)
                    lstSkirtStyles.Items.Add("Handkerchief", conImageIndex)

            End Select

        Catch ex As Exception

            ' Failures are reported under this sub's own name. The list may hold only the entries
            ' added before the exception.
            Dim strCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strCurrentMethod, ex)

        End Try

    End Sub
#End Region

End Module
