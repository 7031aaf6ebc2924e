''' <summary>
''' Fills the garment option drop-downs held by modControlArrays with choice lists in the unit
''' system named by udtGlobal.iUnits, then shows the matching value from udtSetting in each one. The
''' drop-downs cover ease, seam allowance, hem width, facing width and fabric stretch. Settings are
''' held on the inch scale. The inch branch shows them unchanged, while the centimeter branch
''' multiplies them by udtGlobal.dUnits and rounds to udtGlobal.RoundUnits decimals; seams are the
''' exception and go through a fixed inch-to-centimeter table instead. LoadLowerEaseCombos repeats
''' LoadEaseComboBoxes without the chest ease list, with shorter facing ranges and one fewer stretch
''' choice. Both methods clear each list before filling it, so calling either again replaces the
''' lists rather than appending to them.
''' </summary>
Module modComboBoxes

#Region " LoadEaseComboBoxes() "

    ''' <summary>
    ''' Rebuilds every option list and selects the current setting in each. The sections are
    ''' independent of each other, but an exception stops every later section, so those lists keep
    ''' their old items.
    ''' </summary>
    Friend Sub LoadEaseComboBoxes()
        ' Row is one Double accumulator that each loop resets. The steps 0.5, 0.25, 0.125, 1.25
        ' and 0.625 are exact binary fractions, so repeated adding lands on each end value exactly
        ' and every Loop Until includes it.
        Dim Row As Double = 0.0

        Try

            ' Clearing first keeps a second call from adding duplicate items.
            modControlArrays.cmbChestEase.Properties.Items.Clear()
            modControlArrays.cmbWaistEase.Properties.Items.Clear()
            modControlArrays.cmbHipEase.Properties.Items.Clear()

            ' Populate the Ease Comboboxes
            Select Case udtGlobal.iUnits
                ' Inch lists use the stored scale, so the setting values can be shown with no
                ' conversion.
                Case enumUnits.Inches
                    Row = 0
                    ' Post-test loop that adds 0, 0.5, … 10 (21 values) to both chest and hip,
                    ' stopping once Row reaches 10.5.
                    Do
                        modControlArrays.cmbChestEase.Properties.Items.Add(Row)
                        modControlArrays.cmbHipEase.Properties.Items.Add(Row)
                        Row = Row + 0.5
                    Loop Until Row > 10

                    Row = 0
                    ' Waist ease runs from 0 to 5 in quarter steps, giving 21 values.
                    Do
                        modControlArrays.cmbWaistEase.Properties.Items.Add(Row)
                        Row = Row + 0.25
                    Loop Until Row > 5

                    ' Double.ToString follows the current culture, so the text uses the local
                    ' decimal separator and drops trailing zeros, showing 2.5 rather than 2.50.
                    modControlArrays.cmbChestEase.Text = udtSetting.ChestEase.ToString
                    modControlArrays.cmbWaistEase.Text = udtSetting.WaistEase.ToString
                    modControlArrays.cmbHipEase.Text = udtSetting.HipEase.ToString

                Case enumUnits.Centimeters
                    ' The upper limit is ten stored-scale units scaled by dUnits and rounded, so
                    ' the centimeter chest and hip list covers the same span as the inch list.
                    Dim iRow As Double = Math.Round(10.0# * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    Row = 0
                    ' Pre-test loop, so a negative limit adds nothing. With a limit of 25 it adds
                    ' 0, 1.25, … 25, which is 21 values.
                    Do Until Row > iRow
                        ' Math.Round to one decimal rounds halves to even by default, so 1.25 is
                        ' listed as 1.2 and 3.75 as 3.8.
                        modControlArrays.cmbChestEase.Properties.Items.Add(Math.Round(Row, 1))
                        modControlArrays.cmbHipEase.Properties.Items.Add(Math.Round(Row, 1))
                        Row = Row + 1.25
                    Loop

                    Row = 0
                    ' Adds 0 to 12.5 in steps of 0.625, which is 21 values. After rounding, 0.625
                    ' appears as 0.6 and 1.875 as 1.9.
                    Do
                        modControlArrays.cmbWaistEase.Properties.Items.Add(Math.Round(Row, 1))
                        Row = Row + 0.625
                    Loop Until Row > 12.5

                    ' The text is worked out apart from the list: the stored setting times dUnits,
                    ' rounded to RoundUnits decimals instead of the one decimal used for the
                    ' items.
                    modControlArrays.cmbChestEase.Text = Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    modControlArrays.cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    modControlArrays.cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            modControlArrays.cmbSeams.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    Row = 0
                    ' Seam allowances run from 0 to 1.25 in eighths, giving 11 values.
                    Do
                        modControlArrays.cmbSeams.Properties.Items.Add(Row)
                        Row = Row + 0.125
                    Loop Until Row > 1.25
                    modControlArrays.cmbSeams.Text = udtSetting.SeamAll.ToString

                Case enumUnits.Centimeters
                    ' Centimeter seams use a fixed list of nine labels rather than a converted
                    ' range, and each label is formatted by the current culture.
                    modControlArrays.cmbSeams.Properties.Items.Add(0)
                    modControlArrays.cmbSeams.Properties.Items.Add(0.3.ToString)
                    modControlArrays.cmbSeams.Properties.Items.Add(0.6.ToString)
                    modControlArrays.cmbSeams.Properties.Items.Add(1.ToString)
                    modControlArrays.cmbSeams.Properties.Items.Add(1.3.ToString)
                    modControlArrays.cmbSeams.Properties.Items.Add(1.6.ToString)
                    modControlArrays.cmbSeams.Properties.Items.Add(2.ToString)
                    modControlArrays.cmbSeams.Properties.Items.Add(2.5.ToString)
                    modControlArrays.cmbSeams.Properties.Items.Add(3.ToString)

                    ' Each listed inch allowance maps to its centimeter label by exact Double
                    ' equality, so 0.375 shows "1". A SeamAll that is not in the table leaves Text
                    ' unassigned, and it keeps whatever text it already had.
                    Select Case udtSetting.SeamAll
                        Case 0
                            modControlArrays.cmbSeams.Text = 0.ToString
                        Case 0.125
                            modControlArrays.cmbSeams.Text = 0.3.ToString
                        Case 0.25
                            modControlArrays.cmbSeams.Text = 0.6.ToString
                        Case 0.375
                            modControlArrays.cmbSeams.Text = 1.ToString
                        Case 0.5
                            modControlArrays.cmbSeams.Text = 1.3.ToString
                        ' Either 0.64 or 0.625 selects the 1.6 label.
                        Case 0.64, 0.625
                            modControlArrays.cmbSeams.Text = 1.6.ToString
                        Case 0.75
                            modControlArrays.cmbSeams.Text = 2.ToString
                        Case 0.875
                            modControlArrays.cmbSeams.Text = 2.5.ToString
                        Case 1.0
                            modControlArrays.cmbSeams.Text = 3.ToString
                    End Select
            End Select

            modControlArrays.cmbHemWidth.Properties.Items.Clear()
            ' A zero hem width is replaced by 2.0 inside udtSetting itself, before the unit
            ' branch. The default therefore stays in the shared settings, and in centimeters it is
            ' shown as 2.0 times dUnits.
            If udtSetting.HemWidth = 0.0 Then udtSetting.HemWidth = 2.0
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' Hem widths run from 0.5 to 3.0 in half steps, giving six values.
                    Row = 0.5
                    Do
                        modControlArrays.cmbHemWidth.Properties.Items.Add(Row)
                        Row = Row + 0.5
                    Loop Until Row > 3.0
                    modControlArrays.cmbHemWidth.Text = udtSetting.HemWidth.ToString

                Case enumUnits.Centimeters
                    ' The centimeter hem list runs from 1.25 to 7.5 in quarter steps, giving 26
                    ' values added unrounded.
                    Row = 1.25
                    Do
                        modControlArrays.cmbHemWidth.Properties.Items.Add(Row)
                        Row = Row + 0.25
                    Loop Until Row > 7.5

                    ' The scaled width is rounded to RoundUnits decimals, so its fraction is kept.
                    modControlArrays.cmbHemWidth.Text = Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            modControlArrays.cmbFacings.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' Inch facings run from 1.5 to 6.0 in half steps, giving ten values.
                    Row = 1.5
                    Do
                        modControlArrays.cmbFacings.Properties.Items.Add(Row)
                        Row = Row + 0.5
                    Loop Until Row > 6.0
                    modControlArrays.cmbFacings.Text = udtSetting.FacingWidth.ToString

                Case enumUnits.Centimeters
                    ' Centimeter facings run from 3.75 to 15.0 in quarter steps, giving 46 values.
                    Row = 3.75
                    Do
                        modControlArrays.cmbFacings.Properties.Items.Add(Row)
                        Row = Row + 0.25
                    Loop Until Row > 15.0
                    ' As for the hem width, the scaled facing width is rounded to RoundUnits
                    ' decimals.
                    modControlArrays.cmbFacings.Text = Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            modControlArrays.cmbStretch.Properties.Items.Clear()
            ' A fixed list of eight labels. The selection is always reset to "No Stretch" instead
            ' of being read from udtSetting.
            modControlArrays.cmbStretch.Properties.Items.Add("No Stretch")
            modControlArrays.cmbStretch.Properties.Items.Add("Stretch Woven")
            modControlArrays.cmbStretch.Properties.Items.Add("Stable")
            modControlArrays.cmbStretch.Properties.Items.Add("Moderate")
            modControlArrays.cmbStretch.Properties.Items.Add("Stretch")
            modControlArrays.cmbStretch.Properties.Items.Add("Super Stretch")
            modControlArrays.cmbStretch.Properties.Items.Add("Two-Way Stretch")
            modControlArrays.cmbStretch.Properties.Items.Add("Four-Way Stretch")
            modControlArrays.cmbStretch.Text = "No Stretch"

        Catch ex As Exception
            ' GetCurrentMethod.Name yields "LoadEaseComboBoxes" as the error source for
            ' GeneralError. The exception is not rethrown, so the caller carries on.
            Dim sModule As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sModule, ex)
        End Try
    End Sub

#End Region

#Region " LoadLowerEaseCombos() "

    ''' <summary>
    ''' Same sequence as LoadEaseComboBoxes, but it leaves the chest ease combo alone, caps the
    ''' facing ranges lower and offers seven stretch labels.
    ''' </summary>
    Friend Sub LoadLowerEaseCombos()
        Dim Row As Double

        Try

            ' The chest ease combo is not cleared, so it keeps its current items and text.
            modControlArrays.cmbWaistEase.Properties.Items.Clear()
            modControlArrays.cmbHipEase.Properties.Items.Clear()

            ' Populate the Ease Comboboxes
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    Row = 0
                    Do
                        modControlArrays.cmbHipEase.Properties.Items.Add(Row)
                        Row = Row + 0.5
                    Loop Until Row > 10

                    Row = 0
                    Do
                        modControlArrays.cmbWaistEase.Properties.Items.Add(Row)
                        Row = Row + 0.25
                    Loop Until Row > 5
                    modControlArrays.cmbWaistEase.Text = udtSetting.WaistEase.ToString
                    modControlArrays.cmbHipEase.Text = udtSetting.HipEase.ToString

                Case enumUnits.Centimeters
                    ' Same centimeter limit as in LoadEaseComboBoxes; a negative result leaves the
                    ' hip list empty.
                    Dim iRow As Double = Math.Round(10.0# * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    Row = 0
                    Do Until Row > iRow
                        ' Rounded to one decimal with half-to-even, so 1.25 shows as 1.2.
                        modControlArrays.cmbHipEase.Properties.Items.Add(Math.Round(Row, 1))
                        Row = Row + 1.25
                    Loop

                    Row = 0
                    Do
                        modControlArrays.cmbWaistEase.Properties.Items.Add(Math.Round(Row, 1))
                        Row = Row + 0.625
                    Loop Until Row > 12.5

                    modControlArrays.cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    modControlArrays.cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            modControlArrays.cmbSeams.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    Row = 0
                    Do
                        modControlArrays.cmbSeams.Properties.Items.Add(Row)
                        Row = Row + 0.125
                    Loop Until Row > 1.25
                    ' Shows SeamAll unchanged because the inch list shares its scale.
                    modControlArrays.cmbSeams.Text = udtSetting.SeamAll.ToString

                Case enumUnits.Centimeters
                    modControlArrays.cmbSeams.Properties.Items.Add(0)
                    modControlArrays.cmbSeams.Properties.Items.Add(0.3.ToString)
                    modControlArrays.cmbSeams.Properties.Items.Add(0.6.ToString)
                    modControlArrays.cmbSeams.Properties.Items.Add(1.ToString)
                    modControlArrays.cmbSeams.Properties.Items.Add(1.3.ToString)
                    modControlArrays.cmbSeams.Properties.Items.Add(1.6.ToString)
                    modControlArrays.cmbSeams.Properties.Items.Add(2.ToString)
                    modControlArrays.cmbSeams.Properties.Items.Add(2.5.ToString)
                    modControlArrays.cmbSeams.Properties.Items.Add(3.ToString)

                    ' Unlisted SeamAll values leave the seam text as it was, just as in
                    ' LoadEaseComboBoxes.
                    Select Case udtSetting.SeamAll
                        Case 0
                            modControlArrays.cmbSeams.Text = 0.ToString
                        Case 0.125
                            modControlArrays.cmbSeams.Text = 0.3.ToString
                        Case 0.25
                            modControlArrays.cmbSeams.Text = 0.6.ToString
                        Case 0.375
                            modControlArrays.cmbSeams.Text = 1.ToString
                        Case 0.5
                            modControlArrays.cmbSeams.Text = 1.3.ToString
                        Case 0.64, 0.625
                            modControlArrays.cmbSeams.Text = 1.6.ToString
                        Case 0.75
                            modControlArrays.cmbSeams.Text = 2.ToString
                        Case 0.875
                            modControlArrays.cmbSeams.Text = 2.5.ToString
                        Case 1.0
                            modControlArrays.cmbSeams.Text = 3.ToString
                    End Select
            End Select

            modControlArrays.cmbHemWidth.Properties.Items.Clear()
            ' Writes the 2.0 default back into udtSetting, as LoadEaseComboBoxes does.
            If udtSetting.HemWidth = 0.0 Then udtSetting.HemWidth = 2.0
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    Row = 0.5
                    Do
                        modControlArrays.cmbHemWidth.Properties.Items.Add(Row)
                        Row = Row + 0.5
                    Loop Until Row > 3.0
                    modControlArrays.cmbHemWidth.Text = udtSetting.HemWidth.ToString

                Case enumUnits.Centimeters
                    Row = 1.25
                    Do
                        modControlArrays.cmbHemWidth.Properties.Items.Add(Row)
                        Row = Row + 0.25
                    Loop Until Row > 7.5
                    modControlArrays.cmbHemWidth.Text = Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            modControlArrays.cmbFacings.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' Inch facings stop at 3.0 here, giving four values (1.5, 2.0, 2.5, 3.0)
                    ' against ten in LoadEaseComboBoxes.
                    Row = 1.5
                    Do
                        modControlArrays.cmbFacings.Properties.Items.Add(Row)
                        Row = Row + 0.5
                    Loop Until Row > 3.0
                    modControlArrays.cmbFacings.Text = udtSetting.FacingWidth.ToString

                Case enumUnits.Centimeters
                    ' Centimeter facings run from 3.75 to 7.5, giving 16 values.
                    Row = 3.75
                    Do
                        modControlArrays.cmbFacings.Properties.Items.Add(Row)
                        Row = Row + 0.25
                    Loop Until Row > 7.5
                    modControlArrays.cmbFacings.Text = Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' Seven labels, with no four-way choice; the selection is reset to "No Stretch".
            modControlArrays.cmbStretch.Properties.Items.Clear()
            modControlArrays.cmbStretch.Properties.Items.Add("No Stretch")
            modControlArrays.cmbStretch.Properties.Items.Add("Stretch Woven")
            modControlArrays.cmbStretch.Properties.Items.Add("Stable")
            modControlArrays.cmbStretch.Properties.Items.Add("Moderate")
            modControlArrays.cmbStretch.Properties.Items.Add("Stretch")
            modControlArrays.cmbStretch.Properties.Items.Add("Super Stretch")
            modControlArrays.cmbStretch.Properties.Items.Add("Two-Way Stretch")
            modControlArrays.cmbStretch.Text = "No Stretch"

        Catch ex As Exception
            ' Reports the error under the name "LoadLowerEaseCombos"; the lists after the failing
            ' section stay unfilled.
            Dim sModule As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sModule, ex)
        End Try
    End Sub

#End Region

End Module
