' Fills the sleeve and collar combo boxes with selectable sizes and shows the current setting in
' each. Every combo follows the same path: clear its items, branch on udtGlobal.iUnits, add values
' from a For loop, then set its text from the matching udtSetting field. Mode 0 lists stored
' values directly, while mode 1 multiplies by udtGlobal.dUnits and rounds, and many fixed mode 1
' bounds are 2.5 times their mode 0 counterparts. Several sleeve ranges come from udtMeas.Bicep,
' gdShWrist and gdWristCir, so these must be set before the sleeve routine runs. Each routine
' reports any exception through GeneralError, and its remaining combos then stay unfilled.
Partial Module modComboBoxes
    ''' <summary>
    ''' Checks the sleeve length button indexed by udtStyle.SleeveLenOption, then rebuilds eleven
    ''' sleeve combos in a fixed order. When iUnits is neither 0 nor 1, every Select falls through,
    ''' so each combo is left empty and its text untouched.
    ''' </summary>
    Friend Sub LoadSleeveComboBoxes()

        ' One Double counter is reused by every loop, because most steps and several bounds are
        ' fractional. A VB For evaluates its end value once and includes it only when the counter
        ' lands on it exactly.
        Dim i As Double

        ' Only a Nothing entry in SleeveLengthBtns is skipped; an option index outside the array
        ' throws, and the Catch then leaves every sleeve combo unbuilt.
        Try

            'select sleeve length button
            If SleeveLengthBtns(udtStyle.SleeveLenOption) IsNot Nothing Then SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

            'sleeve elbow circumference
            cmbSleeveElbowCir.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' The start is half the bicep, made whole by CInt, which rounds halves to
                    ' even: Bicep 13 gives CInt(6.5) = 6, so the list runs 6, 6.5 … 16 (21 items),
                    ' while Bicep 15 starts at CInt(7.5) = 8.
                    For i = CInt(udtMeas.Bicep / 2) To udtMeas.Bicep + 3 Step 0.5
                        cmbSleeveElbowCir.Properties.Items.Add(i)
                    Next i

                    cmbSleeveElbowCir.Text = udtSetting.SleeveElbowCir.ToString

                Case 1

                    ' With no Step, the counter moves by 1 from the scaled, rounded start, and
                    ' each value passes through RoundQtr before it is added.
                    For i = Math.Round(udtMeas.Bicep / 2 * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round((udtMeas.Bicep + 3) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        cmbSleeveElbowCir.Properties.Items.Add(RoundQtr(i))
                    Next i

                    cmbSleeveElbowCir.Text = RoundQtr(udtSetting.SleeveElbowCir * udtGlobal.dUnits).ToString

            End Select

            'sleeve flare
            cmbSleeveFlare.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    For i = 1 To 10
                        cmbSleeveFlare.Properties.Items.Add(i)
                    Next i

                    cmbSleeveFlare.Text = udtSetting.SleeveFlare.ToString

                Case 1

                    ' A fixed range of 46 half-step values, each passed through RoundQtr; mode 0
                    ' above lists only the whole numbers 1 to 10.
                    For i = 2.5 To 25 Step 0.5
                        cmbSleeveFlare.Properties.Items.Add(RoundQtr(i))
                    Next i

                    ' CInt drops the fraction of the converted flare, rounding halves to even, so
                    ' the text shown here is a whole number.
                    cmbSleeveFlare.Text = CInt(udtSetting.SleeveFlare * udtGlobal.dUnits).ToString

            End Select

            'sleeve elbow depth
            cmbSleeveElbowDepth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Whole-number depths from 3 up to CInt(gdShWrist - 10): gdShWrist 23.5 gives
                    ' CInt(13.5) = 14, so 3 … 14 (12 items); if that bound is under 3, the loop
                    ' adds nothing.
                    For i = 3 To CInt(gdShWrist - 10)
                        cmbSleeveElbowDepth.Properties.Items.Add(i)
                    Next i

                    cmbSleeveElbowDepth.Text = udtSetting.SleeveElbowDepth.ToString

                Case 1

                    ' Here the upper bound subtracts 8 rather than 10 before CInt and scaling, and
                    ' the counter runs in steps of 1 from a fixed 7.
                    For i = 7 To Math.Round(CInt(gdShWrist - 8) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        cmbSleeveElbowDepth.Properties.Items.Add(RoundQtr(i))
                    Next i

                    cmbSleeveElbowDepth.Text = CInt(udtSetting.SleeveElbowDepth * udtGlobal.dUnits).ToString

            End Select


            'sleeve length
            cmbSleeveLength.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Half steps from 2 to CInt(gdShWrist + 4): gdShWrist 23 gives 2, 2.5 … 27,
                    ' which is 51 items.
                    For i = 2 To CInt(gdShWrist + 4) Step 0.5
                        cmbSleeveLength.Properties.Items.Add(i)
                    Next i

                    cmbSleeveLength.Text = udtSetting.SleeveLength.ToString

                Case 1

                    ' Step 1.25 yields quarter values that Math.Round(i, 1) cuts to one decimal
                    ' with half-to-even rounding: 5, 6.25 → 6.2, 7.5, 8.75 → 8.8.
                    For i = 5 To Math.Round((gdShWrist + 4) * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
                        cmbSleeveLength.Properties.Items.Add(Math.Round(i, 1))
                    Next i

                    cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select

            'sleeve pleat width
            cmbSleevePleatWidth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Every literal step here (0.125, 0.25, 0.5, 0.625, 1.25) is an exact binary
                    ' fraction, so a counter started from a literal lands exactly on its end value
                    ' with no drift; 0.25 to 4 gives 16 widths.
                    For i = 0.25 To 4 Step 0.25
                        cmbSleevePleatWidth.Properties.Items.Add(i)
                    Next i

                    cmbSleevePleatWidth.Text = udtSetting.SleevePleatWidth.ToString

                Case 1

                    ' Sixteen values 0.625 apart; Math.Round(i, 1) shows 0.625 as 0.6 and 1.875 as
                    ' 1.9.
                    For i = 0.625 To 10 Step 0.625
                        cmbSleevePleatWidth.Properties.Items.Add(Math.Round(i, 1))
                    Next i

                    cmbSleevePleatWidth.Text = Math.Round(udtSetting.SleevePleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select

            'sleeve hem circumference
            cmbSleeveHemCir.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Even in mode 0, the upper bound Bicep + 5 is rounded to udtGlobal.RoundUnits
                    ' decimals; the list starts at a fixed 4 in half steps.
                    For i = 4 To Math.Round(udtMeas.Bicep + 5, udtGlobal.RoundUnits) Step 0.5
                        cmbSleeveHemCir.Properties.Items.Add(i)
                    Next i

                    cmbSleeveHemCir.Text = udtSetting.SleeveHemCir.ToString

                Case 1

                    ' Both bounds are scaled and rounded before stepping by 1.25, so the values
                    ' sit on a grid anchored at the converted 4, not at the converted bicep.
                    For i = Math.Round(4 * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round((udtMeas.Bicep + 5) * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
                        cmbSleeveHemCir.Properties.Items.Add(Math.Round(i, 1))
                    Next i

                    cmbSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select

            'sleeve hem width
            cmbSleeveHemWidth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    For i = 0.5 To 3 Step 0.5
                        cmbSleeveHemWidth.Properties.Items.Add(i)
                    Next i

                    cmbSleeveHemWidth.Text = udtSetting.SleeveHemWidth.ToString

                Case 1

                    ' With no Step, the counter rises by 1 between the converted 0.5 and the
                    ' converted 3.
                    For i = Math.Round(0.5 * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round(3 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        cmbSleeveHemWidth.Properties.Items.Add(Math.Round(i, 1))
                    Next i

                    cmbSleeveHemWidth.Text = Math.Round(udtSetting.SleeveHemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select

            'sleeve cap height
            cmbSleeveCapHeight.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Cap height may be negative: 25 values from -3 to 3 by 0.25, including 0.
                    For i = -3 To 3 Step 0.25
                        cmbSleeveCapHeight.Properties.Items.Add(i)
                    Next i

                    cmbSleeveCapHeight.Text = udtSetting.SleeveCapHeight.ToString

                Case 1

                    ' The same 25 positions scaled by 2.5: -7.5 to 7.5 by 0.625.
                    For i = -7.5 To 7.5 Step 0.625
                        cmbSleeveCapHeight.Properties.Items.Add(Math.Round(i, 1))
                    Next i

                    cmbSleeveCapHeight.Text = Math.Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select

            'sleeve cuff width
            cmbSleeveCuffWidth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    For i = 0.5 To 5 Step 0.5
                        cmbSleeveCuffWidth.Properties.Items.Add(i)
                    Next i

                    cmbSleeveCuffWidth.Text = udtSetting.SleeveCuffWidth.ToString

                Case 1

                    For i = 1.25 To 12.5 Step 1.25
                        cmbSleeveCuffWidth.Properties.Items.Add(Math.Round(i, 1))
                    Next i

                    cmbSleeveCuffWidth.Text = Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select

            'sleeve cuff length
            cmbSleeveCuffLength.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' The cuff list starts at gdWristCir itself, so a fractional wrist value
                    ' offsets every entry: gdWristCir 6.25 with Bicep 12 gives 6.25, 6.75 … 14.75,
                    ' since 15.25 would pass Bicep + 3.
                    For i = gdWristCir To udtMeas.Bicep + 3 Step 0.5
                        cmbSleeveCuffLength.Properties.Items.Add(i)
                    Next i

                    cmbSleeveCuffLength.Text = udtSetting.SleeveCuffLength.ToString

                Case 1

                    For i = Math.Round(gdWristCir * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round((udtMeas.Bicep + 3) * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
                        cmbSleeveCuffLength.Properties.Items.Add(Math.Round(i, 1))
                    Next i

                    cmbSleeveCuffLength.Text = Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select

            'sleeve gathers (option)
            cmbSleeveGathers.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    For i = 2 To 5 Step 0.5
                        cmbSleeveGathers.Properties.Items.Add(i)
                    Next i

                    cmbSleeveGathers.Text = udtSetting.SleeveGathers.ToString

                Case 1

                    For i = 5 To 12.5 Step 1.25
                        cmbSleeveGathers.Properties.Items.Add(Math.Round(i, 1))
                    Next i

                    cmbSleeveGathers.Text = Math.Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select

        Catch ex As Exception

            ' The procedure name is read by reflection at run time and handed with the exception
            ' to GeneralError; lists filled before the failure keep their new items.
            Dim strProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strProcedureName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Brings two stored band values back into range, then rebuilds seven collar combos from fixed
    ''' literal ranges; each mode 1 step is coarser than the mode 0 eighths.
    ''' </summary>
    Friend Sub LoadCollarComboBoxes()

        Dim i As Double

        Try

            'collar band width
            If udtSetting.CollarBandWidth > 2 Then udtSetting.CollarBandWidth = 1
            ' Together with the band width check above, this resets values in udtSetting itself,
            ' before any conversion: a band width over 2 becomes 1 and a band height over 1
            ' becomes 0.5, matching the mode 0 list maxima of 2 and 1. Values below the list
            ' minimum are not touched.
            If udtSetting.CollarBandHeight > 1 Then udtSetting.CollarBandHeight = 0.5

            cmbCollarBandWidth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Thirteen widths in eighths, from 0.5 to 2.
                    For i = 0.5 To 2 Step 0.125
                        cmbCollarBandWidth.Properties.Items.Add(i)
                    Next i

                    cmbCollarBandWidth.Text = udtSetting.CollarBandWidth.ToString

                Case 1

                    ' Only four metric widths, 1.25, 2.5, 3.75 and 5, which Math.Round(i, 1)
                    ' displays as 1.2, 2.5, 3.8 and 5.
                    For i = 1.25 To 5 Step 1.25
                        cmbCollarBandWidth.Properties.Items.Add(Math.Round(i, 1))
                    Next i


                    cmbCollarBandWidth.Text = Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select

            'collar band height
            cmbCollarBandHeight.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Nine heights from 0 to 1 in eighths; mode 1 below has six, from 0 to 2.5 in
                    ' halves.
                    For i = 0 To 1 Step 0.125
                        cmbCollarBandHeight.Properties.Items.Add(i)
                    Next i

                    cmbCollarBandHeight.Text = udtSetting.CollarBandHeight.ToString

                Case 1

                    For i = 0 To 2.5 Step 0.5
                        cmbCollarBandHeight.Properties.Items.Add(Math.Round(i, 1))
                    Next i

                    cmbCollarBandHeight.Text = Math.Round(udtSetting.CollarBandHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select


            'collar width
            cmbCollar.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' 45 widths from 0.5 to 6 by 0.125; mode 1 below gives 23, from 1.25 to 15 by
                    ' 0.625.
                    For i = 0.5 To 6 Step 0.125
                        cmbCollar.Properties.Items.Add(i)
                    Next i

                    cmbCollar.Text = udtSetting.CollarWidth.ToString

                Case 1

                    For i = 1.25 To 15 Step 0.625
                        cmbCollar.Properties.Items.Add(Math.Round(i, 1))
                    Next i

                    cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select


            'collar points
            cmbCollarPoints.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    For i = 1 To 3 Step 0.125
                        cmbCollarPoints.Properties.Items.Add(i)
                    Next i

                    cmbCollarPoints.Text = udtSetting.CollarPoint.ToString

                Case 1

                    For i = 2.5 To 7.5 Step 0.625
                        cmbCollarPoints.Properties.Items.Add(Math.Round(i, 1))
                    Next i

                    cmbCollarPoints.Text = Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select


            'collar spread
            cmbCollarSpread.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Spread is signed and symmetric about 0: 65 values from -4 to 4 in eighths
                    ' here, and 33 from -10 to 10 in mode 1.
                    For i = -4 To 4 Step 0.125
                        cmbCollarSpread.Properties.Items.Add(i)
                    Next i

                    cmbCollarSpread.Text = udtSetting.CollarSpread.ToString

                Case 1

                    For i = -10 To 10 Step 0.625
                        cmbCollarSpread.Properties.Items.Add(Math.Round(i, 1))
                    Next i

                    cmbCollarSpread.Text = Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select


            'notch width
            cmbNotchWidth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' 31 notch widths from 0.25 to 4 in eighths; mode 1 gives 16, from 0.625 to
                    ' 10.
                    For i = 0.25 To 4 Step 0.125
                        cmbNotchWidth.Properties.Items.Add(i)
                    Next i

                    cmbNotchWidth.Text = udtSetting.NotchWidth.ToString

                Case 1

                    For i = 0.625 To 10 Step 0.625
                        cmbNotchWidth.Properties.Items.Add(Math.Round(i, 1))
                    Next i

                    cmbNotchWidth.Text = Math.Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select


            'notch depth
            cmbNotchDepth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' 25 depths from 1 to 4 in eighths; mode 1 gives 13, from 2.5 to 10.
                    For i = 1 To 4 Step 0.125
                        cmbNotchDepth.Properties.Items.Add(i)
                    Next i

                    cmbNotchDepth.Text = udtSetting.NotchDepth.ToString

                Case 1

                    For i = 2.5 To 10 Step 0.625
                        cmbNotchDepth.Properties.Items.Add(Math.Round(i, 1))
                    Next i

                    cmbNotchDepth.Text = Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select


        Catch ex As Exception

            ' Same error path as the sleeve routine: an exception ends the fill, so combos after
            ' the failing one keep whatever items they had, while any band reset already written
            ' to udtSetting stays.
            Dim strProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strProcedureName, ex)

        End Try
    End Sub

End Module
