Partial Module modComboBoxes

#Region "Sloper Combo Boxes"
    ''' <summary>
    ''' Fills every sloper adjustment and measurement list for the active unit system, then shows
    ''' the current value in each. Stored settings are in the units used by case 0. Case 1
    ''' multiplies them by udtGlobal.dUnits for display and builds its own steps.
    ''' </summary>
    Friend Sub LoadSloperComboBoxes()

        ' Shared by every loop below. Each block sets its own start value before looping, so no
        ' list depends on where the previous loop stopped.
        Dim dStep As Double

        ' This runs before Try, so a zero facing width becomes 2 even if filling the lists fails.
        If udtSetting.FacingWidth = 0.0# Then udtSetting.FacingWidth = 2

        ' Every list below is filled inside this one Try, in a fixed order, so one failing
        ' statement skips all the lists that follow it.
        Try

            ' The dart button is checked only when one exists at udtDefault.FDarts.
            If UFDartBtns(udtDefault.FDarts) IsNot Nothing Then UFDartBtns(udtDefault.FDarts).Checked = True

            ' Clearing first stops a repeated call from adding a second copy of each entry, since
            ' Items.Add only appends. The same clear-then-fill pattern opens every list below.
            cmbStretch.Properties.Items.Clear()
            cmbStretch.Properties.Items.Add("No Stretch")
            cmbStretch.Properties.Items.Add("Stretch Woven")
            cmbStretch.Properties.Items.Add("Stable")
            cmbStretch.Properties.Items.Add("Moderate")
            cmbStretch.Properties.Items.Add("Stretch")
            cmbStretch.Properties.Items.Add("Super Stretch")
            ' Seven fixed labels, in the order they are added here.
            cmbStretch.Properties.Items.Add("Two-Way Stretch")
            ' The list always starts at "No Stretch", because no setting is read for it.
            cmbStretch.Text = "No Stretch"

            cmbPantHemMove.Properties.Items.Clear()

            ' Each block handles only iUnits 0 and 1. Any other value leaves the list empty after
            ' Clear, with its text unchanged.
            Select Case udtGlobal.iUnits
                Case 0
                    ' Range -2 to 2 in steps of 0.25: -2, -1.75, and so on up to 1.75, 2.
                    dStep = -2.0#
                    ' Steps of 0.25, 0.125, 0.5 and 0.625 are exact binary fractions, so the
                    ' running total reaches the upper bound exactly and it is included. For
                    ' example, -2 to 2 by 0.25 gives 17 items.
                    Do While dStep <= 2.0#
                        ' Items go in as Double values, while Text is set from a string below.
                        cmbPantHemMove.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    ' ToString follows the current culture, so the decimal separator in shown
                    ' values and seam labels may be a comma.
                    cmbPantHemMove.Text = udtSetting.PantHemMove.ToString()

                ' Only the displayed Text and items are scaled here. The stored setting itself is
                ' left unchanged.
                Case 1
                    ' This list is the case 0 list scaled by 2.5, so -5 to 5 by 0.625 gives the
                    ' same 17 items. Math.Round to one decimal uses half-to-even rounding by
                    ' default, so 0.625 shows as 0.6 and 1.25 as 1.2.
                    dStep = -5.0#
                    Do While dStep <= 5.0#
                        ' Traced: -5, then -4.375 becomes -4.4, -3.75 becomes -3.8, -3.125 becomes
                        ' -3.1, then -2.5. The gap between shown items therefore varies between
                        ' 0.6 and 0.7.
                        cmbPantHemMove.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 0.625
                    Loop
                    ' Text is rounded to RoundUnits digits while items use one digit, so the shown
                    ' value need not match an item.
                    cmbPantHemMove.Text = Math.Round(CDbl(udtSetting.PantHemMove * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbTummyAdj.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    cmbTummyAdj.Properties.Items.Clear()
                    dStep = 0.0#
                    ' 0 to 15 by 0.5 gives 31 items. The other unit system uses 0 to 40 by 0.625,
                    ' 65 items, added without rounding.
                    Do While dStep <= 15
                        ' The list runs 0, 0.5, 1 and so on up to 15. Halves are exact in binary,
                        ' so 15 itself is reached and added.
                        cmbTummyAdj.Properties.Items.Add(dStep)
                        dStep += 0.5
                    Loop
                    ' Case 0 shows the stored TummyAdj directly, with no rounding.
                    cmbTummyAdj.Text = udtSetting.TummyAdj.ToString

                Case 1
                    cmbTummyAdj.Properties.Items.Clear()
                    dStep = 0.0#
                    Do While dStep <= 40
                        ' Items are not rounded here, so values such as 0.625 and 1.875 go in as
                        ' they are. Most other case 1 lists round their items to one digit.
                        cmbTummyAdj.Properties.Items.Add(dStep)
                        dStep += 0.625
                    Loop
                    ' Rounding to RoundUnits can leave the Text unequal to the unrounded items
                    ' above. For example, with RoundUnits 1 a shown 0.6 sits against an item of
                    ' 0.625.
                    cmbTummyAdj.Text = Math.Round(CDbl(udtSetting.TummyAdj * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            ' Must run before cmbBraSize text is set from BustCupAdj below, so any change it makes
            ' to that setting is what gets shown. While a style is loading (gbLoadStyle True) it
            ' is skipped and the loaded value stands.
            If gbLoadStyle = False Then DefaultBustCupAdjustment(udtSetting.BustCupAdj)

            cmbBraSize.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Eighths from -0.5 to 1 give 13 items: -0.5, -0.375, and so on up to 1.
                    dStep = -0.5
                    Do While dStep <= 1.0#
                        cmbBraSize.Properties.Items.Add(dStep)
                        dStep += 0.125
                    Loop
                    cmbBraSize.Text = udtSetting.BustCupAdj.ToString

                Case 1
                    ' With exact arithmetic this would give 55 values from -0.2 to 2.5.
                    dStep = -0.2
                    Do While dStep <= 2.5
                        ' These items round to RoundUnits, not to one digit. With RoundUnits 1,
                        ' about 55 steps fall on at most 28 one-decimal values between -0.2 and
                        ' 2.5, so some labels repeat.
                        cmbBraSize.Properties.Items.Add(Math.Round(dStep, udtGlobal.RoundUnits))
                        ' 0.05 has no exact binary form, so the running value drifts from true
                        ' multiples. Each item is rounded to RoundUnits for display.
                        dStep += 0.05
                    Loop
                    cmbBraSize.Text = Math.Round(CDbl(udtSetting.BustCupAdj * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbDartOverride.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0

                    ' Eighths from -1 to 1 give 17 items.
                    dStep = -1.0
                    Do While dStep <= 1.0
                        cmbDartOverride.Properties.Items.Add(dStep)
                        dStep += 0.125
                    Loop
                    cmbDartOverride.Text = udtSetting.DartOverride.ToString

                Case 1
                    ' Nine items. Rounding to one digit shows them as -2.5, -1.9, -1.2, -0.6, 0,
                    ' 0.6, 1.2, 1.9, 2.5.
                    dStep = -2.5
                    Do While dStep <= 2.5
                        cmbDartOverride.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 0.625
                    Loop

                    cmbDartOverride.Text = Math.Round(CDbl(udtSetting.DartOverride * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbShoulderHeight.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Quarters from -1 to 2 give 13 items. The range reaches twice as far above
                    ' zero as below it.
                    dStep = -1.0
                    Do While dStep <= 2.0#
                        cmbShoulderHeight.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    cmbShoulderHeight.Text = udtSetting.ShoulderHeight.ToString

                Case 1
                    ' The ends are the case 0 ends times 2.5, but the step is 0.5 rather than
                    ' 0.625. That gives 16 items against 13.
                    dStep = -2.5
                    Do While dStep <= 5.0
                        cmbShoulderHeight.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 0.5
                    Loop
                    cmbShoulderHeight.Text = Math.Round(CDbl(udtSetting.ShoulderHeight * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbShoulderLength.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Quarters from -2 to 2 give 17 items.
                    dStep = -2.0#
                    Do While dStep <= 2.0#
                        cmbShoulderLength.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    cmbShoulderLength.Text = udtSetting.ShoulderLength.ToString

                Case 1
                    ' Halves from -5 to 5 give 21 items. Halves are exact, so the items are added
                    ' without rounding.
                    dStep = -5.0#
                    Do While dStep <= 5.0#
                        cmbShoulderLength.Properties.Items.Add(dStep)
                        dStep += 0.5
                    Loop
                    cmbShoulderLength.Text = Math.Round(CDbl(udtSetting.ShoulderLength * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbShoulderPoint.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0

                    ' Eighths from -2 to 2 give 33 items, finer than the quarter steps of the
                    ' shoulder length list.
                    dStep = -2.0
                    Do While dStep <= 2.0
                        cmbShoulderPoint.Properties.Items.Add(dStep)
                        dStep += 0.125
                    Loop
                    cmbShoulderPoint.Text = udtSetting.ShoulderPoint.ToString

                Case 1
                    ' Case 1 uses half steps, giving 21 items against 33 in case 0.
                    dStep = -5.0#
                    Do While dStep <= 5.0#
                        cmbShoulderPoint.Properties.Items.Add(dStep)
                        dStep += 0.5
                    Loop
                    cmbShoulderPoint.Text = Math.Round(CDbl(udtSetting.ShoulderPoint * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            'Measurement Combo Boxes -----------------------------------------------------
            cmbShldBustPt.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Quarters from 6 to 15 give 37 items. This list and cmbBustPt show body
                    ' measurements from udtMeas rather than adjustments from udtSetting.
                    dStep = 6.0
                    Do While dStep <= 15.0
                        cmbShldBustPt.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    cmbShldBustPt.Text = udtMeas.BustDepth.ToString

                Case 1
                    ' Whole numbers from 15 to 38 give 24 items, lining up with the CInt readout
                    ' below.
                    dStep = 15.0
                    Do While dStep <= 38.0
                        cmbShldBustPt.Properties.Items.Add(dStep)
                        dStep += 1
                    Loop
                    ' CInt rounds half to even, so a converted 24.5 shows as 24. This matches the
                    ' whole-number steps of the list.
                    cmbShldBustPt.Text = CInt(udtMeas.BustDepth * udtGlobal.dUnits).ToString
            End Select

            cmbBustPt.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Quarters from 2 to 8 give 25 items.
                    dStep = 2.0
                    Do While dStep <= 8.0
                        cmbBustPt.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    cmbBustPt.Text = udtMeas.BustPoint.ToString

                Case 1
                    ' Whole numbers from 5 to 20 give 16 items. The readout below is converted
                    ' with CInt, so it lines up with them.
                    dStep = 5.0
                    Do While dStep <= 20.0
                        cmbBustPt.Properties.Items.Add(dStep)
                        dStep += 1
                    Loop
                    cmbBustPt.Text = CInt(udtMeas.BustPoint * udtGlobal.dUnits).ToString
            End Select

            cmbHipDepth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    dStep = 2.0#
                    ' The list runs up to the crotch depth. With gdCrotchDepth 10 that gives 2 to
                    ' 10 by 0.25, 33 items. Below 2 the list stays empty.
                    Do While dStep <= gdCrotchDepth
                        cmbHipDepth.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    ' The text goes through modUtilties.RoundQtr instead of a plain ToString,
                    ' unlike the adjustment lists above.
                    cmbHipDepth.Text = modUtilties.RoundQtr(udtSetting.HipDepth).ToString

                Case 1
                    dStep = 5.0
                    ' Here the bound is the crotch depth converted with dUnits, stepped by 2 from
                    ' 5.
                    Do While dStep <= gdCrotchDepth * udtGlobal.dUnits
                        ' Items are odd whole numbers. If gdCrotchDepth * dUnits is 20, they are
                        ' 5, 7, and so on up to 19, eight items, because 21 fails the test. A
                        ' product below 5 leaves the list empty.
                        cmbHipDepth.Properties.Items.Add(dStep)
                        dStep += 2
                    Loop
                    ' This readout passes the converted value through RoundQtr, not through
                    ' Math.Round with RoundUnits as the other case 1 readouts do.
                    cmbHipDepth.Text = modUtilties.RoundQtr(CDbl(udtSetting.HipDepth * udtGlobal.dUnits)).ToString

            End Select

            cmbArmhole.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Quarters from -2 to 4 give 25 items.
                    dStep = -2.0#
                    Do While dStep <= 4.0#
                        cmbArmhole.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    ' ArmDropSetting is shown as stored.
                    cmbArmhole.Text = udtSetting.ArmDropSetting.ToString

                Case 1
                    cmbArmhole.Properties.Items.Clear()
                    ' Steps of 0.625 from -5 to 10 also give 25 items. This is the case 0 range
                    ' scaled by 2.5, with each item rounded to one digit.
                    dStep = -5.0#
                    Do While dStep <= 10.0#
                        cmbArmhole.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 0.625
                    Loop
                    cmbArmhole.Text = Math.Round(CDbl(udtSetting.ArmDropSetting * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            ' These spin editors take the stored values unconverted, in either unit system.
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString

            ' The crotch spin editors also take their stored values with no dUnits conversion or
            ' rounding.
            seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString
            seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString

            ' A zero low waist counts as unset and takes the waist measurement. This has to happen
            ' before cmbLowWaist text is set further down.
            If udtSetting.LowWaist = 0.0# Then udtSetting.LowWaist = udtMeas.WaistCir

            cmbHipShape.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Quarters from 0 to 10 give 41 items. No value below zero is offered.
                    dStep = 0.0#
                    Do While dStep <= 10.0#
                        cmbHipShape.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    cmbHipShape.Text = udtSetting.HipShape.ToString

                Case 1
                    ' Whole numbers from 0 to 25 give 26 items. Rounding them to one digit leaves
                    ' them unchanged.
                    dStep = 0.0#
                    Do While dStep <= 25
                        cmbHipShape.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 1
                    Loop
                    cmbHipShape.Text = Math.Round(CDbl(udtSetting.HipShape * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            'Pant and Skirt ------------------------------------------------------------------
            cmbSsMove.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Eighths from -2 to 2 give 33 items.
                    dStep = -2.0
                    Do While dStep <= 2.0
                        cmbSsMove.Properties.Items.Add(dStep)
                        dStep += 0.125
                    Loop
                    cmbSsMove.Text = udtSetting.SSMove.ToString

                Case 1
                    ' Halves from -5 to 5 give 21 items.
                    dStep = -5.0
                    Do While dStep <= 5.0
                        cmbSsMove.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 0.5
                    Loop

                    cmbSsMove.Text = Math.Round(CDbl(udtSetting.SSMove * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbCfDrop.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    dStep = -3.0#
                    ' Drops go from 3 below zero up to two thirds of the crotch depth. With
                    ' gdCrotchDepth 9 the bound is 6, giving 37 items from -3.
                    Do While dStep <= (gdCrotchDepth / 1.5)
                        cmbCfDrop.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    cmbCfDrop.Text = udtSetting.CfDrop.ToString

                Case 1
                    ' The list starts at -7 and steps by whole numbers, so every item is an
                    ' integer, and rounding it to one digit changes nothing. With a rounded bound
                    ' of 15.2, items run from -7 to 15, which is 23 items.
                    dStep = -7
                    ' The converted bound is rounded to RoundUnits. Steps of 1 from -7 stop at the
                    ' last value not above it.
                    Do While dStep <= Math.Round(CDbl((gdCrotchDepth / 1.5) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                        cmbCfDrop.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 1
                    Loop

                    cmbCfDrop.Text = Math.Round(CDbl(udtSetting.CfDrop * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbCbDrop.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' cmbCbDrop uses the same range and steps as cmbCfDrop in both unit systems,
                    ' so the two lists always hold the same items.
                    dStep = -3.0#
                    Do While dStep <= (gdCrotchDepth / 1.5)
                        cmbCbDrop.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    cmbCbDrop.Text = udtSetting.CbDrop.ToString

                Case 1
                    dStep = -7
                    Do While dStep <= Math.Round(CDbl((gdCrotchDepth / 1.5) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                        cmbCbDrop.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 1
                    Loop

                    cmbCbDrop.Text = Math.Round(CDbl(udtSetting.CbDrop * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbSsDrop.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' cmbSsDrop repeats the same range again, so all three drop lists follow the
                    ' current gdCrotchDepth together.
                    dStep = -3.0#
                    Do While dStep <= gdCrotchDepth / 1.5
                        cmbSsDrop.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    cmbSsDrop.Text = udtSetting.SsDrop.ToString

                Case 1
                    dStep = -7
                    Do While dStep <= Math.Round(CDbl((gdCrotchDepth / 1.5) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                        cmbSsDrop.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 1
                    Loop

                    cmbSsDrop.Text = Math.Round(CDbl(udtSetting.SsDrop * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbFCrotchExt.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Quarters from -1 to 3 give 17 items.
                    dStep = -1.0#
                    Do While dStep <= 3.0#
                        cmbFCrotchExt.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    cmbFCrotchExt.Text = udtSetting.FCrotchExt.ToString

                Case 1
                    ' Halves from -2.5 to 7.5 give 21 items.
                    dStep = -2.5
                    Do While dStep <= 7.5
                        cmbFCrotchExt.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 0.5
                    Loop
                    cmbFCrotchExt.Text = Math.Round(CDbl(udtSetting.FCrotchExt * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbBCrotchExt.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' The back crotch extension list copies the front list's range and steps in
                    ' both unit systems.
                    dStep = -1.0#
                    Do While dStep <= 3.0#
                        cmbBCrotchExt.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    cmbBCrotchExt.Text = udtSetting.BCrotchExt.ToString

                Case 1
                    dStep = -2.5
                    Do While dStep <= 7.5
                        cmbBCrotchExt.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 0.5
                    Loop
                    cmbBCrotchExt.Text = Math.Round(CDbl(udtSetting.BCrotchExt * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            ' The wild cut check box reads udtStyle, not udtSetting like the lists around it.
            chkWildCut.Checked = udtStyle.WildCut

            cmbLowWaist.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Each Case is its own block scope, so dLower and dUpper can be declared again
                    ' in the next Case.
                    Dim dLower As Double, dUpper As Double
                    ' The range is centred on the waist circumference. WaistCir 30 gives 20 to 40
                    ' by 0.25, 81 items.
                    dLower = udtMeas.WaistCir - 10.0#
                    dUpper = udtMeas.WaistCir + 10.0#
                    dStep = dLower
                    Do While dStep <= dUpper
                        cmbLowWaist.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    ' A zero LowWaist was replaced by WaistCir earlier, so an unset value shows as
                    ' the centre of this range.
                    cmbLowWaist.Text = udtSetting.LowWaist.ToString

                Case 1
                    Dim dLower As Double, dUpper As Double
                    ' Bounds are converted and rounded first. Stepping by 1 then starts from the
                    ' rounded lower bound, so every item carries its fraction.
                    dLower = Math.Round(CDbl((udtMeas.WaistCir - 10.0#) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dUpper = Math.Round(CDbl((udtMeas.WaistCir + 10.0#) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dStep = dLower
                    Do While dStep <= dUpper
                        ' Items are rounded to one digit even when RoundUnits is larger. A lower
                        ' bound of 50.25 therefore gives items of 50.2, 51.2 and so on. Bounds of
                        ' 50.5 and 100.5 give 51 items.
                        cmbLowWaist.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 1
                    Loop

                    cmbLowWaist.Text = Math.Round(CDbl(udtSetting.LowWaist * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            'Pant and Skirt ------------------------------------------------------------------
            cmbSideArmPoint.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Quarters from -1 to 1 give 9 items.
                    dStep = -1.0
                    Do While dStep <= 1.0
                        cmbSideArmPoint.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    cmbSideArmPoint.Text = udtSetting.SideArmPoint.ToString

                Case 1
                    ' Nine items, rounded to one digit in the same way as cmbDartOverride.
                    dStep = -2.5
                    Do While dStep <= 2.5
                        cmbSideArmPoint.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 0.625
                    Loop
                    cmbSideArmPoint.Text = Math.Round(CDbl(udtSetting.SideArmPoint * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbSideWaistPoint.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' The side waist list uses the same ranges as the side arm list in both unit
                    ' systems.
                    dStep = -1.0
                    Do While dStep <= 1.0
                        cmbSideWaistPoint.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    cmbSideWaistPoint.Text = udtSetting.SideWaistPoint.ToString

                Case 1
                    dStep = -2.5
                    Do While dStep <= 2.5
                        cmbSideWaistPoint.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 0.625
                    Loop
                    cmbSideWaistPoint.Text = Math.Round(CDbl(udtSetting.SideWaistPoint * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbSideHipPoint.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' The side hip list repeats those ranges again, so the three side point lists
                    ' always match.
                    dStep = -1.0
                    Do While dStep <= 1.0
                        cmbSideHipPoint.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    cmbSideHipPoint.Text = udtSetting.SideHipPoint.ToString

                Case 1
                    dStep = -2.5
                    Do While dStep <= 2.5
                        cmbSideHipPoint.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 0.625
                    Loop

                    cmbSideHipPoint.Text = Math.Round(CDbl(udtSetting.SideHipPoint * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            'PANT / SKIRT - EASE -------------------------------------------------------------
            cmbChestEase.Properties.Items.Clear()
            ' All three ease lists are cleared up front because a single Select fills them
            ' together.
            cmbWaistEase.Properties.Items.Clear()
            cmbHipEase.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Case 0 gives chest 0 to 3 by halves, 7 items; waist 0 to 1 by quarters, 5
                    ' items; and hip 0 to 6 by halves, 13 items.
                    dStep = 0.0#
                    Do While dStep <= 3
                        cmbChestEase.Properties.Items.Add(dStep)
                        dStep += 0.5
                    Loop

                    dStep = 0.0#
                    Do While dStep <= 1.0#
                        cmbWaistEase.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop

                    dStep = 0.0#
                    Do While dStep <= 6.0#
                        cmbHipEase.Properties.Items.Add(dStep)
                        dStep += 0.5
                    Loop
                    ' The three Text values are set only after all three lists are filled.
                    cmbChestEase.Text = udtSetting.ChestEase.ToString
                    cmbWaistEase.Text = udtSetting.WaistEase.ToString
                    cmbHipEase.Text = udtSetting.HipEase.ToString

                Case 1
                    ' Each case 1 range and step is its case 0 counterpart times 2.5, so the
                    ' counts stay 7, 5 and 13.
                    dStep = 0.0#
                    Do While dStep <= 7.5
                        cmbChestEase.Properties.Items.Add(Math.Round(dStep, udtGlobal.RoundUnits))
                        dStep += 1.25
                    Loop

                    dStep = 0.0#
                    Do While dStep <= 2.5
                        ' With RoundUnits 1, the waist items 0.625 and 1.875 go in as 0.6 and 1.9.
                        cmbWaistEase.Properties.Items.Add(Math.Round(dStep, udtGlobal.RoundUnits))
                        dStep += 0.625
                    Loop
                    dStep = 0.0#
                    Do While dStep <= 15
                        cmbHipEase.Properties.Items.Add(Math.Round(dStep, udtGlobal.RoundUnits))
                        dStep += 1.25
                    Loop

                    cmbChestEase.Text = Math.Round(CDbl(udtSetting.ChestEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    cmbWaistEase.Text = Math.Round(CDbl(udtSetting.WaistEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    cmbHipEase.Text = Math.Round(CDbl(udtSetting.HipEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbFNeckDepth.Properties.Items.Clear()
            cmbBNeckDepth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Eighths from -0.5 to 2 give 21 items in each list.
                    dStep = -0.5
                    Do While dStep <= 2.0
                        cmbFNeckDepth.Properties.Items.Add(dStep)
                        ' One loop feeds both neck depth lists, so front and back always offer the
                        ' same values.
                        cmbBNeckDepth.Properties.Items.Add(dStep)
                        dStep += 0.125
                    Loop

                    ' Front and back each show their own stored depth, even though their lists are
                    ' identical.
                    cmbFNeckDepth.Text = udtSetting.FNeckDepth.ToString
                    cmbBNeckDepth.Text = udtSetting.BNeckDepth.ToString

                Case 1
                    Dim dLower As Double, dUpper As Double
                    ' The bounds here are -0.5 and 2 converted with dUnits, while the step stays
                    ' 0.125 in display units.
                    dLower = Math.Round(CDbl(-0.5 * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dUpper = Math.Round(CDbl(udtGlobal.dUnits * 2.0#), udtGlobal.RoundUnits)
                    dStep = dLower
                    Do While dStep <= dUpper
                        ' With bounds of -1.25 and 5, eighths give 51 items per list. A lower
                        ' bound that is not a multiple of 0.125 moves every item off the eighths
                        ' grid by the same offset.
                        cmbFNeckDepth.Properties.Items.Add(Math.Round(dStep, udtGlobal.RoundUnits))
                        cmbBNeckDepth.Properties.Items.Add(Math.Round(dStep, udtGlobal.RoundUnits))
                        dStep += 0.125
                    Loop

                    cmbFNeckDepth.Text = Math.Round(CDbl(udtSetting.FNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    cmbBNeckDepth.Text = Math.Round(CDbl(udtSetting.BNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbNeckWidth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Eighths from -0.75 to 2 give 23 items.
                    dStep = -0.75
                    Do While dStep <= 2.0
                        cmbNeckWidth.Properties.Items.Add(dStep)
                        dStep += 0.125
                    Loop
                    cmbNeckWidth.Text = udtSetting.NeckWidth.ToString

                Case 1
                    ' Traced: -2, -1.375, -0.75, -0.125, 0.5, and so on up to 4.875, which is 12
                    ' items. The next value, 5.5, fails the test, so no item equals 0 or 5.
                    dStep = -2.0#
                    Do While dStep <= 5.0#
                        ' Items round to RoundUnits, so with RoundUnits 1, -1.375 shows as -1.4
                        ' and -0.125 as -0.1.
                        cmbNeckWidth.Properties.Items.Add(Math.Round(dStep, udtGlobal.RoundUnits))
                        dStep += 0.625
                    Loop

                    cmbNeckWidth.Text = Math.Round(CDbl(udtSetting.NeckWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbNeckPoint.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Eighths from -1 to 1 give 17 items.
                    dStep = -1.0
                    Do While dStep <= 1.0
                        cmbNeckPoint.Properties.Items.Add(dStep)
                        dStep += 0.125
                    Loop
                    cmbNeckPoint.Text = udtSetting.NeckPoint.ToString

                Case 1
                    ' Nine items from -2.5 to 2.5, rounded here to RoundUnits rather than to one
                    ' digit.
                    dStep = -2.5
                    Do While dStep <= 2.5
                        cmbNeckPoint.Properties.Items.Add(Math.Round(dStep, udtGlobal.RoundUnits))
                        dStep += 0.625
                    Loop
                    cmbNeckPoint.Text = Math.Round(CDbl(udtSetting.NeckPoint * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            cmbCrotchEase.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Quarters from 0 to 2 give 9 items.
                    dStep = 0.0#
                    Do While dStep <= 2.0#
                        cmbCrotchEase.Properties.Items.Add(dStep)
                        dStep += 0.25
                    Loop
                    cmbCrotchEase.Text = udtSetting.CrotchEase.ToString

                Case 1
                    ' Steps of 0.625 from 0 to 5 also give 9 items, each rounded to one digit.
                    dStep = 0.0#
                    Do While dStep <= 5.0#
                        cmbCrotchEase.Properties.Items.Add(Math.Round(dStep, 1))
                        dStep += 0.625
                    Loop

                    cmbCrotchEase.Text = Math.Round(CDbl(udtSetting.CrotchEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            'Seam Options ----------------------------------------------------------------------------
            cmbSeams.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    ' Eighths from 0 to 1.25 give 11 items.
                    dStep = 0.0#
                    Do While dStep <= 1.25
                        cmbSeams.Properties.Items.Add(dStep)
                        dStep += 0.125
                    Loop
                    cmbSeams.Text = udtSetting.SeamAll.ToString

                Case 1
                    ' In this unit system the seam list is a fixed set of nine labels, not a
                    ' computed range.
                    cmbSeams.Properties.Items.Add(0)
                    cmbSeams.Properties.Items.Add(0.3.ToString)
                    cmbSeams.Properties.Items.Add(0.6.ToString)
                    cmbSeams.Properties.Items.Add(1.ToString)
                    cmbSeams.Properties.Items.Add(1.3.ToString)
                    cmbSeams.Properties.Items.Add(1.6.ToString)
                    cmbSeams.Properties.Items.Add(2.ToString)
                    cmbSeams.Properties.Items.Add(2.5.ToString)
                    cmbSeams.Properties.Items.Add(3.ToString)
                    ' Maps the stored SeamAll to the fixed labels above by exact Double match, and
                    ' 0.64 is accepted alongside 0.625. Any other value leaves cmbSeams.Text as it
                    ' was.
                    Select Case udtSetting.SeamAll
                        Case 0
                            cmbSeams.Text = 0.ToString
                        ' Each step of 0.125 from 0 to 1 maps in order to the next label, so 0.375
                        ' shows as 1 and 0.875 as 2.5. A stored 1.125 or 1.25, both offered by the
                        ' case 0 list, matches no case here.
                        Case 0.125
                            cmbSeams.Text = 0.3.ToString
                        Case 0.25
                            cmbSeams.Text = 0.6.ToString
                        Case 0.375
                            cmbSeams.Text = 1.ToString
                        Case 0.5
                            cmbSeams.Text = 1.3.ToString
                        Case 0.64, 0.625
                            cmbSeams.Text = 1.6.ToString
                        Case 0.75
                            cmbSeams.Text = 2.ToString
                        Case 0.875
                            cmbSeams.Text = 2.5.ToString
                        Case 1.0#
                            cmbSeams.Text = 3.ToString
                    End Select
            End Select

        Catch ex As Exception
            ' An exception stops filling at the list where it happened. Lists filled before it
            ' keep their new items, and later lists keep their old items.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
#End Region

End Module
