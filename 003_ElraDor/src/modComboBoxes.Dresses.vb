' Fills the dress-pattern option combos with their allowed choices and shows the current value in
' each. It reads stored settings from udtSetting and body figures from udtMeas. Every list is
' rebuilt on each call by stepping a Double across a fixed or measurement-derived range, with one
' branch per unit system. In centimetre mode the stored value is multiplied by udtGlobal.dUnits
' and rounded to udtGlobal.RoundUnits before display. Ranges based on gdSideseam, gdCrotchDepth,
' HipDepth, KneeDepth or ShLth need those values set before the call, because an inverted range
' gives an empty list. WaistFit and PleatWidth are corrected in place when unset, and the pocket
' controls are loaded last through LoadPocketComboBoxes.
Partial Module modComboBoxes
#Region "Standard Dress Comboboxes"
    ''' <summary>
    ''' Each list is cleared before it is refilled, so repeat calls replace items rather than append
    ''' them. Only UNITS_Inches and UNITS_Centimeters are handled; with any other udtGlobal.iUnits
    ''' value the lists end up empty and each Text keeps what it showed before. All the work sits in
    ''' one Try, so the first exception stops every later control from being loaded.
    ''' </summary>
    Friend Sub LoadDressComboBoxes()
        Try
            ' dZ is a Double so that fractional steps such as 1/8, 0.625 and 1.25 work, and these
            ' particular steps are exact in binary. VB evaluates each loop's start, limit and step
            ' once on entry, so a range computed from settings stays fixed for that loop.
            Dim dZ As Double

            ' A WaistFit of zero counts as unset and is replaced by 1 in udtDefault itself, so the
            ' corrected value outlives this call and the button lookup below never uses slot 0 for
            ' it.
            If udtDefault.WaistFit = 0 Then udtDefault.WaistFit = 1

            ' Each of these four settings selects one button out of an indexed set, and a Nothing
            ' slot is skipped so no button is newly checked. An index the set does not hold would
            ' raise an exception and send control to the Catch before any combo is filled.
            If WaistFitBtns(udtDefault.WaistFit) IsNot Nothing Then WaistFitBtns(udtDefault.WaistFit).Checked = True
            If FTorsoDartBtns(udtDefault.NumFTorsoDarts) IsNot Nothing Then FTorsoDartBtns(udtDefault.NumFTorsoDarts).Checked = True
            If BTorsoDartBtns(udtDefault.NumBTorsoDarts) IsNot Nothing Then BTorsoDartBtns(udtDefault.NumBTorsoDarts).Checked = True
            ' SkirtLengthBtns is indexed from udtStyle rather than udtDefault, so the skirt-length
            ' choice follows the style record while the other three follow the defaults.
            If SkirtLengthBtns(udtStyle.SkirtLenOption) IsNot Nothing Then SkirtLengthBtns(udtStyle.SkirtLenOption).Checked = True

            ' Train length spans from the hip depth to twice the side seam in whole inches. CInt
            ' rounds halves to even, so HipDepth 8.5 starts the list at 8 and a side seam of 40.25
            ' ends it at 80 (80.5 becomes 80).
            With cmbTrainLength.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        For dZ = CInt(udtSetting.HipDepth) To CInt(gdSideseam * 2)
                            .Add(dZ)
                        Next dZ
                        ' The stored value is written as plain text, whether or not it matches one
                        ' of the listed stops.
                        cmbTrainLength.Text = udtSetting.TrainLength.ToString
                    Case UNITS_Centimeters
                        ' Whole-centimetre stops 3 apart over the same span as the inch list, converted.
                        For dZ = CInt(udtSetting.HipDepth * udtGlobal.dUnits) To CInt(gdSideseam * 2 * udtGlobal.dUnits) Step 3
                            .Add(dZ)
                        Next dZ
                        ' With a factor of 2.54, HipDepth 8 and a side seam of 40 give CInt(20.32)
                        ' = 20 to CInt(203.2) = 203, so the items run 20, 23 … 203. The shown
                        ' value is also cut to a whole centimetre by CInt.
                        cmbTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                End Select
            End With

            ' DefaultBustCupAdjustment runs before cmbBraSize.Text is taken from
            ' udtSetting.BustCupAdj, so whatever it leaves in that setting is what the box shows.
            ' While a style is loading (gbLoadStyle True) the call is skipped and the stored value
            ' is shown as it stands.
            If gbLoadStyle = False Then DefaultBustCupAdjustment(udtSetting.BustCupAdj)

            With cmbBraSize.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Inch stops run from -1/2 to 1 in eighths (-0.5, -0.375 … 1), thirteen
                        ' items. All of them are exact in binary, so no rounding is applied.
                        For dZ = -1 / 2 To 1 Step 1 / 8
                            cmbBraSize.Properties.Items.Add(dZ)
                        Next dZ
                        cmbBraSize.Text = udtSetting.BustCupAdj.ToString
                    Case UNITS_Centimeters
                        ' A step of 1/20 is not an exact binary fraction, so each addition carries
                        ' a tiny error; rounding to RoundUnits keeps the listed values tidy.
                        For dZ = -1 / 5 To 2.5 Step 1 / 20
                            cmbBraSize.Properties.Items.Add(Math.Round(dZ, udtGlobal.RoundUnits))
                        Next dZ
                        ' Stored value times dUnits, rounded to RoundUnits, is the display
                        ' conversion used throughout. With a factor of 2.54 and two places, a
                        ' BustCupAdj of 0.375 shows as 0.95 (0.9525).
                        cmbBraSize.Text = Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbYokeGathers.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        For dZ = 0 To 3 Step 0.5
                            .Add(dZ)
                        Next dZ
                        cmbYokeGathers.Text = udtSetting.YokeGathers.ToString
                    Case UNITS_Centimeters
                        ' The centimetre list is its own range, 0 to 7.5 in halves (sixteen
                        ' items), rather than the seven inch stops converted. Rounding to one
                        ' place leaves these values unchanged.
                        For dZ = 0 To 7.5 Step 0.5
                            .Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbYokeGathers.Text = Math.Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbBTorsoDartPosition.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Twenty-nine quarter-inch stops from 1 to 8.
                        For dZ = 1 To 8 Step 0.25
                            .Add(dZ)
                        Next dZ
                        cmbBTorsoDartPosition.Text = udtSetting.BTorsoDartPosition.ToString
                    Case UNITS_Centimeters
                        ' These are the same twenty-nine stops scaled by 2.5. Rounding to one
                        ' place, half to even, displays the first five as 2.5, 3.1, 3.8, 4.4, 5.
                        For dZ = 2.5 To 20 Step 0.625
                            .Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbBTorsoDartPosition.Text = Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            ' Front and back waist depth share one range built in a single loop. The With targets
            ' only the front list, so the back list is cleared and filled by its full name.
            With cmbCfWaistDepth.Properties.Items
                .Clear()
                cmbCbWaistDepth.Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        For dZ = 1 To 5 Step 0.25
                            cmbCfWaistDepth.Properties.Items.Add(dZ)
                            cmbCbWaistDepth.Properties.Items.Add(dZ)
                        Next dZ
                        cmbCfWaistDepth.Text = udtSetting.CfWaistDepth.ToString
                        cmbCbWaistDepth.Text = udtSetting.CbWaistDepth.ToString
                    Case UNITS_Centimeters
                        ' In centimetres the range is 2.5 to 10 in quarters, thirty-one unrounded
                        ' items, rather than the seventeen inch stops converted.
                        For dZ = 2.5 To 10 Step 0.25
                            cmbCfWaistDepth.Properties.Items.Add(dZ)
                            cmbCbWaistDepth.Properties.Items.Add(dZ)
                        Next dZ
                        cmbCfWaistDepth.Text = Math.Round(udtSetting.CfWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        cmbCbWaistDepth.Text = Math.Round(udtSetting.CbWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbFHemDepth.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Whole inches 1 to 25.
                        For dZ = 1 To 25
                            .Add(dZ)
                        Next dZ
                        cmbFHemDepth.Text = udtSetting.FrontHemDepth.ToString
                    Case UNITS_Centimeters
                        ' With a step of 1 from 2.5 the items are 2.5, 3.5 … 61.5. The next stop,
                        ' 62.5, would pass the limit of 62.
                        For dZ = 2.5 To 62
                            .Add(dZ)
                        Next dZ
                        ' The current value is cut to a whole centimetre by CInt, so 3 inches with
                        ' a factor of 2.54 shows as 8 (7.62).
                        cmbFHemDepth.Text = CInt(udtSetting.FrontHemDepth * udtGlobal.dUnits).ToString
                End Select
            End With

            With cmbLYokeDepth.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Lower yoke depth runs from half the hip depth to half the knee depth in
                        ' whole units. CInt rounds halves to even, so HipDepth 9 gives 4 (4.5) and
                        ' KneeDepth 23 gives 12 (11.5). If the start rounds above the end, the
                        ' list is empty.
                        For dZ = CInt(udtSetting.HipDepth / 2) To CInt(udtSetting.KneeDepth / 2)
                            .Add(dZ)
                        Next dZ
                        cmbLYokeDepth.Text = udtSetting.LYokeDepth.ToString
                    Case UNITS_Centimeters
                        For dZ = CInt(udtSetting.HipDepth / 2 * udtGlobal.dUnits) To CInt(udtSetting.KneeDepth / 2 * udtGlobal.dUnits)
                            ' dZ already holds whole numbers here, so the one-place rounding
                            ' changes nothing.
                            .Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbLYokeDepth.Text = Math.Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbKickPleat.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Kick pleat height is offered in whole inches from 6 to 25.
                        For dZ = 6 To 25
                            .Add(dZ)
                        Next dZ
                        cmbKickPleat.Text = udtSetting.KickPleatHeight.ToString
                    Case UNITS_Centimeters
                        For dZ = 15 To 65
                            .Add(dZ)
                        Next dZ
                        ' Centimetre stops are whole numbers from 15 to 65, and the current value
                        ' is cut to a whole number by CInt to match.
                        cmbKickPleat.Text = CInt(udtSetting.KickPleatHeight * udtGlobal.dUnits).ToString
                End Select
            End With

            With cmbCfExtension.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Forty-one half-inch stops from -10 to 10, so the extension can go either
                        ' side of zero.
                        For dZ = -10 To 10 Step 1 / 2
                            .Add(dZ)
                        Next dZ
                        cmbCfExtension.Text = udtSetting.CfExtension.ToString
                    Case UNITS_Centimeters
                        ' Stops are 1.25 apart, which is 2.5 times the inch step, so this list
                        ' also holds forty-one items, each an inch stop scaled. One-place
                        ' rounding, half to even, shows -23.75 as -23.8 and -21.25 as -21.2.
                        For dZ = -25 To 25 Step 1.25
                            .Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbCfExtension.Text = Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            ' Centre-back extension repeats the centre-front ranges exactly, so the two combos
            ' offer the same stops in either unit system.
            With cmbCbExtension.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        For dZ = -10 To 10 Step 1 / 2
                            .Add(dZ)
                        Next dZ
                        cmbCbExtension.Text = udtSetting.CbExtension.ToString
                    Case UNITS_Centimeters
                        For dZ = -25 To 25 Step 1.25
                            .Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbCbExtension.Text = Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            ' The shoulder-to-bust and bust-point combos take their current value from the
            ' measurement record udtMeas rather than from udtSetting.
            With cmbShldBustPt.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Inches run from 6 to 15 in quarters (thirty-seven items), while
                        ' centimetres are whole numbers from 15 to 38.
                        For dZ = 6 To 15 Step 1 / 4
                            .Add(dZ)
                        Next dZ
                        cmbShldBustPt.Text = udtMeas.BustDepth.ToString
                    Case UNITS_Centimeters
                        For dZ = 15 To 38
                            .Add(dZ)
                        Next dZ
                        cmbShldBustPt.Text = CInt(udtMeas.BustDepth * udtGlobal.dUnits).ToString
                End Select
            End With

            With cmbBustPt.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Quarter inches from 2 to 8 give twenty-five items, compared with whole
                        ' centimetres from 5 to 20.
                        For dZ = 2 To 8 Step 0.25
                            .Add(dZ)
                        Next dZ
                        cmbBustPt.Text = udtMeas.BustPoint.ToString
                    Case UNITS_Centimeters
                        For dZ = 5 To 20
                            .Add(dZ)
                        Next dZ
                        cmbBustPt.Text = CInt(udtMeas.BustPoint * udtGlobal.dUnits).ToString
                End Select
            End With

            With cmbHipDepth.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' The upper end follows gdCrotchDepth, so hip depth is offered in quarter
                        ' inches from 2 up to the crotch depth. A crotch depth under 2 leaves the
                        ' list empty.
                        For dZ = 2 To gdCrotchDepth Step 1 / 4
                            .Add(dZ)
                        Next dZ
                        ' RoundQtr is applied to the shown value here and for flare depth below,
                        ' but not to the items.
                        cmbHipDepth.Text = RoundQtr(udtSetting.HipDepth).ToString
                    Case UNITS_Centimeters
                        ' Centimetre stops start at 5 and step by 2, so only odd whole numbers
                        ' appear: 5, 7, 9 … up to the converted crotch depth.
                        For dZ = 5 To gdCrotchDepth * udtGlobal.dUnits Step 2
                            .Add(dZ)
                        Next dZ
                        cmbHipDepth.Text = RoundQtr(udtSetting.HipDepth * udtGlobal.dUnits).ToString
                End Select
            End With

            With cmbFlareDepth.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Whole units run from 0 up to the side seam, so a fractional side seam
                        ' such as 38.5 ends the inch list at 38.
                        For dZ = 0 To gdSideseam
                            .Add(dZ)
                        Next dZ
                        cmbFlareDepth.Text = udtSetting.FlareDepth.ToString
                    Case UNITS_Centimeters
                        ' With a factor of 2.54, the same side seam of 38.5 gives a limit of
                        ' 97.79, so the items run 0 to 97.
                        For dZ = 0 To gdSideseam * udtGlobal.dUnits
                            .Add(dZ)
                        Next dZ
                        cmbFlareDepth.Text = RoundQtr(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
                End Select
            End With

            With cmbShoulderDartPos.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Shoulder dart position is symmetric about zero. The bound is half of the
                        ' shoulder length less a quarter inch, passed through RoundQtr, then
                        ' stepped in quarters with each item rounded to two places.
                        For dZ = -RoundQtr((udtMeas.ShLth - 0.25) / 2) To RoundQtr((udtMeas.ShLth - 0.25) / 2) Step 0.25
                            .Add(Math.Round(dZ, 2))
                        Next dZ
                        cmbShoulderDartPos.Text = udtSetting.ShoulderDartPos.ToString
                    Case UNITS_Centimeters
                        ' The centimetre stops are 0.6 apart, counted from the negative end, so
                        ' zero is listed only when the rounded half-span is a multiple of 0.6. For
                        ' a half-span of 6.35 the stops fall near -0.35 and 0.25 instead.
                        For dZ = Math.Round(-(udtMeas.ShLth - 0.25) / 2 * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round((udtMeas.ShLth - 0.25) / 2 * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 0.6
                            .Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbShoulderDartPos.Text = Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbShoulderLength.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Seventeen quarter-inch stops from -2 to 2.
                        For dZ = -2 To 2 Step 0.25
                            .Add(dZ)
                        Next dZ
                        cmbShoulderLength.Text = udtSetting.ShoulderLength.ToString
                    Case UNITS_Centimeters
                        ' These are the same seventeen stops scaled by 2.5 but added unrounded, so
                        ' values such as -4.375 appear with three decimals.
                        For dZ = -5 To 5 Step 0.625
                            .Add(dZ)
                        Next dZ
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbShoulderPoint.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Eighth-inch stops from -2 to 2 give thirty-three items, while the
                        ' centimetre list steps by 0.5 from -5 to 5 and holds twenty-one. The two
                        ' systems therefore offer different resolutions.
                        For dZ = -2 To 2 Step 0.125
                            .Add(dZ)
                        Next dZ
                        cmbShoulderPoint.Text = udtSetting.ShoulderPoint.ToString
                    Case UNITS_Centimeters
                        For dZ = -5 To 5 Step 0.5
                            .Add(dZ)
                        Next dZ
                        cmbShoulderPoint.Text = Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            ' The neck and armhole spin edits receive the raw stored values in both unit systems;
            ' no multiplication by dUnits is applied to them.
            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString
            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString

            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString

            With cmbDartOverride.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' The dart override has seventeen eighth-inch stops but only nine
                        ' centimetre stops. Rounded to one place, half to even, the centimetre
                        ' items read -2.5, -1.9, -1.2, -0.6, 0, 0.6, 1.2, 1.9, 2.5.
                        For dZ = -1 To 1 Step 1 / 8
                            .Add(dZ)
                        Next dZ
                        cmbDartOverride.Text = udtSetting.DartOverride.ToString
                    Case UNITS_Centimeters
                        For dZ = -2.5 To 2.5 Step 0.625
                            .Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbDartOverride.Text = Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            ' The side arm, waist and hip points share one pattern: nine quarter-inch stops from
            ' -1 to 1, and nine centimetre stops 2.5 times as large. Each inch item therefore has
            ' a matching centimetre item.
            With cmbSideArmPoint.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        For dZ = -1 To 1 Step 0.25
                            .Add(dZ)
                        Next dZ
                        cmbSideArmPoint.Text = udtSetting.SideArmPoint.ToString
                    Case UNITS_Centimeters
                        For dZ = -2.5 To 2.5 Step 0.625
                            .Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbSideWaistPoint.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        For dZ = -1 To 1 Step 0.25
                            .Add(dZ)
                        Next dZ
                        cmbSideWaistPoint.Text = udtSetting.SideWaistPoint.ToString
                    Case UNITS_Centimeters
                        For dZ = -2.5 To 2.5 Step 0.625
                            .Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbSideWaistPoint.Text = Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbSideHipPoint.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        For dZ = -1 To 1 Step 0.25
                            .Add(dZ)
                        Next dZ
                        cmbSideHipPoint.Text = udtSetting.SideHipPoint.ToString
                    Case UNITS_Centimeters
                        For dZ = -2.5 To 2.5 Step 0.625
                            .Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbSideHipPoint.Text = Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            ' Front and back neck depth share one range filled in a single loop, with the back
            ' list cleared and filled by its full name.
            With cmbFNeckDepth.Properties.Items
                .Clear()
                cmbBNeckDepth.Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Twenty-one eighth-inch stops from -1/2 to 2.
                        For dZ = -1 / 2 To 2 Step 1 / 8
                            cmbFNeckDepth.Properties.Items.Add(dZ)
                            cmbBNeckDepth.Properties.Items.Add(dZ)
                        Next dZ
                        cmbFNeckDepth.Text = udtSetting.FNeckDepth.ToString
                        cmbBNeckDepth.Text = udtSetting.BNeckDepth.ToString
                    Case UNITS_Centimeters
                        ' The centimetre bounds are the inch bounds converted and rounded, but the
                        ' step stays 1/8. With a factor of 2.54 and two places that is -1.27 to
                        ' 5.08 in eighths, fifty-one items, each rounded to RoundUnits.
                        For dZ = Math.Round(-1 / 2 * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round(udtGlobal.dUnits * 2, udtGlobal.RoundUnits) Step 1 / 8
                            cmbFNeckDepth.Properties.Items.Add(Math.Round(dZ, udtGlobal.RoundUnits))
                            cmbBNeckDepth.Properties.Items.Add(Math.Round(dZ, udtGlobal.RoundUnits))
                        Next dZ
                        cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbNeckWidth.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' The upper end is the shoulder length less half an inch, so a shoulder
                        ' length of 5 gives eighths from -0.75 to 4.5, forty-three items.
                        For dZ = -3 / 4 To udtMeas.ShLth - 1 / 2 Step 1 / 8
                            .Add(dZ)
                        Next dZ
                        cmbNeckWidth.Text = udtSetting.NeckWidth.ToString
                    Case UNITS_Centimeters
                        ' Centimetres start at a fixed -2 and step by 0.625 to the converted
                        ' limit, so the stops sit at -2, -1.375, -0.75 … rather than at converted
                        ' inch stops. Each stop is rounded to RoundUnits.
                        For dZ = -2 To Math.Round((udtMeas.ShLth - 1 / 2) * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 5 / 8
                            .Add(Math.Round(dZ, udtGlobal.RoundUnits))
                        Next dZ
                        cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbNeckPoint.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' The neck point has seventeen eighth-inch stops. The centimetre list has
                        ' nine, 0.625 apart, rounded to RoundUnits rather than to one place.
                        For dZ = -1 To 1 Step 1 / 8
                            .Add(dZ)
                        Next dZ
                        cmbNeckPoint.Text = udtSetting.NeckPoint.ToString
                    Case UNITS_Centimeters
                        For dZ = -2.5 To 2.5 Step 0.625
                            .Add(Math.Round(dZ, udtGlobal.RoundUnits))
                        Next dZ
                        cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            ' Front and back yoke depth share one loop. Inside the With, .Add fills the front list
            ' and the back list is named in full.
            With cmbFYokeDepth.Properties.Items
                .Clear()
                cmbBYokeDepth.Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Seven half-inch stops from 2 to 5 and seven centimetre stops from 5 to
                        ' 12.5, each 2.5 times its inch counterpart.
                        For dZ = 2 To 5 Step 0.5
                            .Add(dZ)
                            cmbBYokeDepth.Properties.Items.Add(dZ)
                        Next dZ
                        cmbFYokeDepth.Text = udtSetting.FYokeDepth.ToString
                        cmbBYokeDepth.Text = udtSetting.BYokeDepth.ToString
                    Case UNITS_Centimeters
                        For dZ = 5 To 12.5 Step 1.25
                            .Add(Math.Round(dZ, 1))
                            cmbBYokeDepth.Properties.Items.Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbFYokeDepth.Text = Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        cmbBYokeDepth.Text = Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbShoulderHeight.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Thirteen quarter-inch stops from -1 to 2. The centimetre list runs from
                        ' -2.5 to 5 by halves, sixteen items.
                        For dZ = -1 To 2 Step 1 / 4
                            .Add(dZ)
                        Next dZ
                        cmbShoulderHeight.Text = udtSetting.ShoulderHeight.ToString
                    Case UNITS_Centimeters
                        For dZ = -2.5 To 5 Step 0.5
                            .Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbLength.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Finished length starts, like the lower yoke, at half the hip depth and
                        ' reaches four inches past the side seam. Both ends use CInt, so halves
                        ' round to even.
                        For dZ = CInt(udtSetting.HipDepth / 2) To CInt(gdSideseam + 4)
                            .Add(dZ)
                        Next dZ
                        cmbLength.Text = udtSetting.FinLength.ToString
                    Case UNITS_Centimeters
                        ' Centimetre stops are three apart from the converted start, so with a
                        ' factor of 2.54 and HipDepth 8 they begin 10, 13, 16 (CInt(10.16) = 10).
                        For dZ = CInt(udtSetting.HipDepth / 2 * udtGlobal.dUnits) To CInt((gdSideseam + 4) * udtGlobal.dUnits) Step 3
                            .Add(dZ)
                        Next dZ
                        cmbLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
                End Select
            End With

            With cmbButton.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Forty eighth-inch stops from 1/8 to 5.
                        For dZ = 1 / 8 To 5 Step 1 / 8
                            .Add(dZ)
                        Next dZ
                        cmbButton.Text = udtSetting.ButtonWidth.ToString
                    Case UNITS_Centimeters
                        cmbButton.Properties.Items.Clear()
                        ' The centimetre bounds are the inch ends converted and rounded, but the
                        ' step stays 0.125 and items are shown to one place. With a factor of 2.54
                        ' the list spans roughly 0.32 to 12.7.
                        For dZ = Math.Round(0.125 * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round(5 * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 0.125
                            .Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbButton.Text = Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbBlousing
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        .Properties.Items.Clear()
                        ' Blousing is offered in whole units only: 0 to 4 inches, or 0 to CInt(4 ×
                        ' dUnits) centimetres, which is 0 to 10 with a factor of 2.54. The shown
                        ' value is also cut to a whole centimetre.
                        For dZ = 0 To 4
                            .Properties.Items.Add(dZ)
                        Next dZ
                        .Text = udtSetting.Blousing.ToString
                    Case UNITS_Centimeters
                        .Properties.Items.Clear()
                        For dZ = 0 To CInt(4 * udtGlobal.dUnits)
                            .Properties.Items.Add(dZ)
                        Next dZ
                        .Text = CInt(udtSetting.Blousing * udtGlobal.dUnits).ToString
                End Select
            End With

            With cmbRaiseWaistline.Properties.Items
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        .Clear()
                        ' Thirteen quarter-inch stops from 1 to 4.
                        For dZ = 1 To 4 Step 0.25
                            .Add(dZ)
                        Next dZ
                        cmbRaiseWaistline.Text = udtSetting.RaiseWaist.ToString
                    Case UNITS_Centimeters
                        .Clear()
                        ' Starting at 1 and stepping by 1.25, the stops are 1, 2.25, 3.5, 4.75, 6,
                        ' 7.25, 8.5, 9.75, and 10 is never reached. One-place rounding, half to
                        ' even, shows them as 1, 2.2, 3.5, 4.8, 6, 7.2, 8.5, 9.8.
                        For dZ = 1 To 10 Step 1.25
                            .Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbRaiseWaistline.Text = Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbArmhole.Properties.Items
                .Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Twenty-five quarter-inch stops from -2 to 4. The centimetre list has
                        ' twenty-five stops 0.625 apart from -5 to 10, each 2.5 times an inch
                        ' stop.
                        For dZ = -2 To 4 Step 0.25
                            .Add(dZ)
                        Next dZ
                        cmbArmhole.Text = udtSetting.ArmDropSetting.ToString
                    Case UNITS_Centimeters
                        .Clear()
                        For dZ = -5 To 10 Step 0.625
                            .Add(Math.Round(dZ, 1))
                        Next dZ
                        cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbSkirtGathers
                .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        ' Eight half-inch stops from 1.5 to 5.
                        For dZ = 1.5 To 5 Step 0.5
                            .Properties.Items.Add(dZ)
                        Next dZ
                        .Text = udtSetting.SkirtGathers.ToString
                    Case UNITS_Centimeters
                        ' From 3 by 1.25 the stops end at 11.75, because the next one would pass
                        ' 12.5. Shown to one place they read 3, 4.2, 5.5, 6.8, 8, 9.2, 10.5, 11.8.
                        For dZ = 3 To 12.5 Step 1.25
                            .Properties.Items.Add(Math.Round(dZ, 1))
                        Next dZ
                        .Text = Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbGodetHeight
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        .Properties.Items.Clear()
                        ' Godet height runs from 3 up to the side seam in halves, so a side seam
                        ' under 3 leaves the list empty.
                        For dZ = 3 To gdSideseam Step 1 / 2
                            .Properties.Items.Add(dZ)
                        Next dZ
                        .Text = udtSetting.GodetHeight.ToString
                    Case UNITS_Centimeters
                        .Properties.Items.Clear()
                        ' Centimetres start at 7.5 and step by 1.25 up to the side seam converted
                        ' and rounded to RoundUnits.
                        For dZ = 7.5 To Math.Round(gdSideseam * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
                            .Properties.Items.Add(Math.Round(dZ, 1))
                        Next dZ
                        .Text = Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbGodetWidth
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        .Properties.Items.Clear()
                        ' Twenty-five half-inch godet widths from 3 to 15, and twenty-five
                        ' centimetre widths from 7.5 to 37.5, each 2.5 times its inch counterpart.
                        For dZ = 3 To 15 Step 1 / 2
                            .Properties.Items.Add(dZ)
                        Next dZ
                        .Text = udtSetting.GodetWidth.ToString
                    Case UNITS_Centimeters
                        .Properties.Items.Clear()
                        For dZ = 7.5 To 37.5 Step 1.25
                            .Properties.Items.Add(Math.Round(dZ, 1))
                        Next dZ
                        .Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            cmbRuffleGathers.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case UNITS_Inches
                    ' Ruffle gathers and width name their combos directly rather than using a
                    ' With. Both start at 1.5 inches or 3.75 centimetres, so each centimetre stop
                    ' is 2.5 times an inch stop: eight stops for gathers and twenty-eight for
                    ' width.
                    For dZ = 1.5 To 5 Step 1 / 2
                        cmbRuffleGathers.Properties.Items.Add(dZ)
                    Next dZ
                    cmbRuffleGathers.Text = udtSetting.RuffleGathers.ToString
                Case UNITS_Centimeters
                    For dZ = 3.75 To 12.5 Step 5 / 4
                        cmbRuffleGathers.Properties.Items.Add(Math.Round(dZ, 1))
                    Next dZ
                    cmbRuffleGathers.Text = Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            cmbRuffleWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case UNITS_Inches
                    For dZ = 1.5 To 15 Step 1 / 2
                        cmbRuffleWidth.Properties.Items.Add(dZ)
                    Next dZ
                    cmbRuffleWidth.Text = udtSetting.RuffleWidth.ToString
                Case UNITS_Centimeters
                    For dZ = 3.75 To 37.5 Step 5 / 4
                        cmbRuffleWidth.Properties.Items.Add(Math.Round(dZ, 1))
                    Next dZ
                    cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            cmbPleatWidth.Properties.Items.Clear()
            ' A pleat width below 1, including an unset zero or a negative value, is replaced with
            ' 2 in udtSetting itself before display. That 2, or its converted value, is what shows
            ' and stays stored.
            If udtSetting.PleatWidth < 1 Then udtSetting.PleatWidth = 2
            Select Case udtGlobal.iUnits
                Case UNITS_Inches
                    ' Nine half-inch stops from 1 to 5, compared with seven centimetre stops from
                    ' 2.5 to 10 by 1.25.
                    For dZ = 1 To 5 Step 1 / 2
                        cmbPleatWidth.Properties.Items.Add(dZ)
                    Next dZ
                    cmbPleatWidth.Text = udtSetting.PleatWidth.ToString
                Case UNITS_Centimeters
                    For dZ = 2.5 To 10 Step 5 / 4
                        cmbPleatWidth.Properties.Items.Add(Math.Round(dZ, 1))
                    Next dZ
                    cmbPleatWidth.Text = Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            With cmbFlare
                Select Case udtGlobal.iUnits
                    Case UNITS_Inches
                        .Properties.Items.Clear()
                        ' Whole inches 1 to 25.
                        For dZ = 1 To 25
                            .Properties.Items.Add(dZ)
                        Next dZ
                        .Text = udtSetting.HemFlare.ToString
                    Case UNITS_Centimeters
                        .Properties.Items.Clear()
                        ' Both ends are converted and cut to whole numbers before the step of 2 is
                        ' applied. With a factor of 2.54 that gives CInt(2.54) = 3 to CInt(63.5) =
                        ' 64 (half to even), so the items are 3, 5 … 63.
                        For dZ = CInt(1 * udtGlobal.dUnits) To CInt(25 * udtGlobal.dUnits) Step 2
                            .Properties.Items.Add(dZ)
                        Next dZ
                        .Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                End Select
            End With

            ' The four dart-length lists are cleared together and filled in two pairs: lower front
            ' and back share one range, and upper front and back share another.
            cmbFLDartLength.Properties.Items.Clear()
            cmbBLDartLength.Properties.Items.Clear()
            cmbFUDartLength.Properties.Items.Clear()
            cmbBUDartLength.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case UNITS_Inches
                    ' Lower dart length runs in quarter inches from 2 up to the unrounded hip
                    ' depth, so HipDepth 8.6 ends the list at 8.5.
                    For dZ = 2 To udtSetting.HipDepth Step 1 / 4
                        cmbFLDartLength.Properties.Items.Add(dZ)
                        cmbBLDartLength.Properties.Items.Add(dZ)
                    Next dZ
                    cmbFLDartLength.Text = udtSetting.LFDartLength.ToString
                    cmbBLDartLength.Text = udtSetting.LBDartLength.ToString

                    ' Upper darts are limited to 0 to 2 inches in quarters, nine items.
                    For dZ = 0 To 2 Step 1 / 4
                        cmbFUDartLength.Properties.Items.Add(dZ)
                        cmbBUDartLength.Properties.Items.Add(dZ)
                    Next dZ
                    cmbFUDartLength.Text = udtSetting.UFDartLength.ToString
                    cmbBUDartLength.Text = udtSetting.UBDartLength.ToString

                Case UNITS_Centimeters
                    ' Centimetre lower darts start at 5 and step by 0.625 to the converted hip
                    ' depth. Items are rounded to one place, so 5.625 shows as 5.6.
                    For dZ = 5 To Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 5 / 8
                        cmbFLDartLength.Properties.Items.Add(Math.Round(dZ, 1))
                        cmbBLDartLength.Properties.Items.Add(Math.Round(dZ, 1))
                    Next dZ
                    cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    ' Nine upper-dart stops from 0 to 5 centimetres, 0.625 apart.
                    For dZ = 0 To 5 Step 5 / 8
                        cmbFUDartLength.Properties.Items.Add(Math.Round(dZ, 1))
                        cmbBUDartLength.Properties.Items.Add(Math.Round(dZ, 1))
                    Next dZ
                    cmbFUDartLength.Text = Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbBUDartLength.Text = Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' Pocket controls are loaded last and inside the same Try, so they are skipped when
            ' any earlier step throws. An exception that escapes LoadPocketComboBoxes is reported
            ' under this method's name.
            LoadPocketComboBoxes()

        Catch ex As Exception
            ' GetCurrentMethod resolves to the method holding this Catch, and GeneralError
            ' receives that name together with the exception. Nothing is rethrown, so the caller
            ' carries on with whichever controls were filled before the failure.
            Dim ProcName As String = System.Reflection.
            MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)

        End Try
    End Sub

#End Region

End Module
