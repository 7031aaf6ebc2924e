' Fills the blouse pattern's drop-down lists with their allowed value stops and sets each list's
' text from the current settings and measurements. The one sub, LoadBlouseComboBoxes, reads shared
' state (udtSetting, udtMeas, udtDefault, udtGlobal and the gd* values) and works on controls it
' names directly rather than receiving them. For each combo it clears the items, chooses a range
' by udtGlobal.iUnits, adds the stops and then writes the current value as text. In unit mode 0
' values appear as stored, and in mode 1 both ranges and values are scaled by udtGlobal.dUnits and
' rounded. It also checks default buttons, changes WaistFit, BeltWidth and RaiseWaist in place,
' and ends by calling LoadPocketComboBoxes, with any exception passed to GeneralError.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Module modComboBoxes

    ''' <summary>
    ''' Can be called again to rebuild every list, because each list is cleared before it is
    ''' refilled. Ranges depend on udtSetting, udtMeas, gdSideseam and gdCrotchDepth, so those
    ''' values should be current before the call. All work runs inside one Try, so an exception
    ''' stops loading at that control: later lists keep their old contents, and LoadPocketComboBoxes
    ''' is not called.
    ''' </summary>
    Friend Sub LoadBlouseComboBoxes()

        'EDSAC Version 3.0
        '03/06/2000
        '9.004

        'PURPOSE: Load Blouse Combo Boxes
        'PASSED:  Nothing
        'RETURNED: Nothing
        'LOGIC:  Follow the EDSAC

        'EDSAC STEP 1. VARIABLE DECLARATIONS

        'EDSAC STEP 2. CONSTANT DECLARATIONS
        'EDSAC STEP 3. PROCESSING
        'Set up Blouse Combo Boxes

        'EDSAC Version 3.0
        '09/14/2000
        '4.000

        'PURPOSE: Default Some Fields & Check Boxes
        'PASSED:   Nothing
        'RETURNED: Nothing
        'LOGIC:  Follow EDSAC
        'REVISIONS:06/26/2005 Version 11.0
        '            By Shoulder Slope

        Try

            ' A stored WaistFit of 0 is raised to 1 in udtDefault itself before it is used as a
            ' button index, so index 0 is never selected from this path.
            If udtDefault.WaistFit = 0 Then udtDefault.WaistFit = 1
            ' The button collections are indexed directly by the default value, and the Nothing
            ' check skips an index that has no button, so no Checked change is made for it.
            If Not WaistFitBtns(udtDefault.WaistFit) Is Nothing Then _
             WaistFitBtns(udtDefault.WaistFit).Checked = True

            ' Unlike WaistFit, a dart count of 0 is used as an index unchanged, so a button at
            ' index 0 (if present) is checked.
            If Not FTorsoDartBtns(udtDefault.NumFTorsoDarts) Is Nothing Then _
             FTorsoDartBtns(udtDefault.NumFTorsoDarts).Checked = True

            If Not BTorsoDartBtns(udtDefault.NumBTorsoDarts) Is Nothing Then _
             BTorsoDartBtns(udtDefault.NumBTorsoDarts).Checked = True

            ' Clearing first stops a repeat call from appending a second copy of every stop.
            cmbTrainLength.Properties.Items.Clear()

            ' The single Double loop variable is reused by every For below. Fractional steps such
            ' as 0.125 or 0.625 need a Double, and each loop assigns its own start value, so
            ' nothing carries over between lists.
            Dim v As Double

            ' Each unit Select in this sub handles only 0 and 1 and has no Case Else. With any
            ' other iUnits value the cleared list stays empty and its text is left as it was.
            Select Case udtGlobal.iUnits

                ' Mode 0 shows values exactly as stored in udtSetting and udtMeas, with no
                ' scaling.
                Case 0

                    'Set up cmbTrainLength
                    For v = CInt(udtSetting.HipDepth) To CInt(gdSideseam * 2) Step 1
                        ' The CInt bounds make the stops whole numbers. For example, HipDepth 8.4
                        ' and gdSideseam 20 give stops 8 through 40, which is 33 items. CInt
                        ' rounds to nearest with halves going to even, so HipDepth 8.5 also starts
                        ' at 8.
                        cmbTrainLength.Properties.Items.Add(v)
                    Next v

                    ' The text is the raw TrainLength, which need not be a whole number, so it may
                    ' fall between the integer stops.
                    cmbTrainLength.Text = udtSetting.TrainLength.ToString

                ' Whole-centimetre stops 3 apart over the same span as the case 0 list, converted.
                Case 1

                    'Set up cmbTrainLength
                    For v = CInt(udtSetting.HipDepth * udtGlobal.dUnits) To CInt(gdSideseam * 2 * udtGlobal.dUnits) Step 3
                        ' Both bounds are scaled before CInt, and Step 3 can stop short of the
                        ' upper bound when the span is not a multiple of 3.
                        cmbTrainLength.Properties.Items.Add(v)
                    Next v

                    ' The displayed length is converted and then rounded to a whole number with
                    ' CInt, matching the whole-number stops above.
                    cmbTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits) _
                     .ToString

            End Select

            ' This clear and the one inside each Case below both run. Only one of them is needed
            ' for correctness, but both are harmless.
            cmbTummyAdj.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    'Set up cmbTummyAdj
                    cmbTummyAdj.Properties.Items.Clear()

                    ' Gives 31 stops: 0, 0.5, … 15.
                    For v = 0 To 15 Step 0.5
                        cmbTummyAdj.Properties.Items.Add(v)
                    Next v

                    ' The mode 0 text is TummyAdj unrounded, so any stored value appears as is.
                    cmbTummyAdj.Text = udtSetting.TummyAdj.ToString

                Case 1

                    'Set up cmbTummyAdj
                    cmbTummyAdj.Properties.Items.Clear()

                    ' Gives 65 stops: 0, 0.625, … 40. The mode 1 list is a fixed range and is not
                    ' derived from the mode 0 range through dUnits.
                    For v = 0 To 40 Step 0.625
                        cmbTummyAdj.Properties.Items.Add(v)
                    Next v

                    ' Math.Round with udtGlobal.RoundUnits sets the decimal places shown for the
                    ' converted value. The same pattern is used for most mode 1 texts below.
                    cmbTummyAdj.Text = Math.Round(udtSetting.TummyAdj * udtGlobal.dUnits,
                                                        udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'DefaultBuscup Adjustment
            If Not gbLoadStyle Then DefaultBustCupAdjustment(udtSetting.BustCupAdj)

            ' cmbBraSize holds BustCupAdj values, not a separate bra size setting.
            cmbBraSize.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    'Set up cmbBraSize
                    For v = -0.5 To 1 Step 0.125
                        ' Gives 13 stops from -0.5 to 1 in eighths.
                        cmbBraSize.Properties.Items.Add(v)
                    Next v

                    cmbBraSize.Text = udtSetting.BustCupAdj.ToString

                Case 1

                    'Set up cmbBraSize
                    For v = -0.2 To 2.5 Step 0.05
                        ' Repeatedly adding 0.05 as a Double builds up small binary errors, for
                        ' example 0.15000000000000002. Rounding each stop to RoundUnits keeps the
                        ' list entries short.
                        cmbBraSize.Properties.Items.Add(Math.Round(v, udtGlobal.RoundUnits))
                    Next v

                    ' The conversion uses dUnits here, while the list range above is fixed at -0.2
                    ' to 2.5, so the text may fall outside the list.
                    cmbBraSize.Text = Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits,
                                                       udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'Set up cmbYokeGathers
            cmbYokeGathers.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 7 stops, 0 to 3 in halves.
                    For v = 0 To 3 Step 0.5
                        cmbYokeGathers.Properties.Items.Add(v)
                    Next v

                    cmbYokeGathers.Text = udtSetting.YokeGathers.ToString

                Case 1

                    For v = 0 To 7.5 Step 0.5
                        ' Steps of 0.5 are exact in binary, so Math.Round(v, 1) does not change
                        ' these values.
                        cmbYokeGathers.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbYokeGathers.Text = Math.Round(udtSetting.YokeGathers * udtGlobal.dUnits,
                                                           udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'Set up cmbBeltWidth
            cmbBeltWidth.Properties.Items.Clear()

            ' Any BeltWidth above 4, the top mode 0 stop, is reset to 2 in udtSetting itself
            ' before display. This applies whichever unit mode is active.
            If udtSetting.BeltWidth > 4 Then udtSetting.BeltWidth = 2

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 15 stops from 0.5 to 4 in quarters.
                    For v = 0.5 To 4 Step 0.25
                        cmbBeltWidth.Properties.Items.Add(v)
                    Next v

                    cmbBeltWidth.Text = udtSetting.BeltWidth.ToString

                Case 1

                    ' Gives 5 stops: 1, 3, 5, 7, 9. Step 2 from 1 never reaches 10.
                    For v = 1 To 10 Step 2
                        cmbBeltWidth.Properties.Items.Add(v)
                    Next v

                    ' CInt gives a whole number, so after conversion the text is often not one of
                    ' the odd stops.
                    cmbBeltWidth.Text = CInt(udtSetting.BeltWidth * udtGlobal.dUnits) _
                     .ToString

            End Select

            'Set up cmbRaiseWaistline
            Select Case udtGlobal.iUnits

                Case 0

                    ' The raise-waistline list is cleared inside each Case. With an iUnits other
                    ' than 0 or 1 its old items therefore stay.
                    cmbRaiseWaistline.Properties.Items.Clear()

                    For v = 0 To 4 Step 0.5
                        cmbRaiseWaistline.Properties.Items.Add(v)
                    Next v

                    ' RaiseWaist is set to 0 on every load, so a saved value is lost and the text
                    ' always shows 0.
                    udtSetting.RaiseWaist = 0
                    cmbRaiseWaistline.Text = udtSetting.RaiseWaist.ToString

                Case 1

                    cmbRaiseWaistline.Properties.Items.Clear()

                    ' Gives 9 stops: 0, 1.25, … 10.
                    For v = 0 To 10 Step 1.25
                        cmbRaiseWaistline.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    udtSetting.RaiseWaist = 0
                    ' RaiseWaist was just set to 0, so this text is always 0 whatever dUnits is.
                    cmbRaiseWaistline.Text = Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits,
                                                              udtGlobal.RoundUnits) _
                     .ToString

            End Select

            ' The back torso dart position list is rebuilt even when BTorsoDartBtns selects no
            ' darts.
            cmbBTorsoDartPosition.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 29 stops from 1 to 8 in quarters.
                    For v = 1 To 8 Step 0.25
                        cmbBTorsoDartPosition.Properties.Items.Add(v)
                    Next v

                    cmbBTorsoDartPosition.Text = udtSetting.BTorsoDartPosition.ToString()

                Case 1

                    ' Gives 29 stops from 2.5 to 20 in steps of 0.625, the same count as mode 0.
                    For v = 2.5 To 20 Step 0.625
                        cmbBTorsoDartPosition.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbBTorsoDartPosition.Text = Math.Round(udtSetting.BTorsoDartPosition *
                                                                  udtGlobal.dUnits,
                                                                  udtGlobal.RoundUnits) _
                     .ToString

            End Select

            ' Front hem depth uses whole-unit stops in mode 0.
            cmbFHemDepth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 25 stops, 1 to 25.
                    For v = 1 To 25 Step 1
                        cmbFHemDepth.Properties.Items.Add(v)
                    Next v

                    cmbFHemDepth.Text = udtSetting.FrontHemDepth.ToString

                Case 1

                    ' Starting at 2.5 with Step 1 gives 2.5, 3.5, … 61.5, which is 60 stops. The
                    ' loop passes 62 without landing on it, and no whole number is a stop.
                    For v = 2.5 To 62 Step 1
                        cmbFHemDepth.Properties.Items.Add(v)
                    Next v

                    ' CInt makes the converted text a whole number, which never matches the
                    ' half-number stops above.
                    cmbFHemDepth.Text = CInt(udtSetting.FrontHemDepth * udtGlobal.dUnits) _
                     .ToString

            End Select

            Select Case udtGlobal.iUnits

                Case 0

                    'Set up cmbPleatWidth
                    cmbPleatWidth.Properties.Items.Clear()

                    ' Gives 9 stops from 1 to 5 in halves.
                    For v = 1 To 5 Step 0.5
                        cmbPleatWidth.Properties.Items.Add(v)
                    Next v

                    cmbPleatWidth.Text = udtSetting.PleatWidth.ToString()

                Case 1

                    'Set up cmbPleatWidth
                    cmbPleatWidth.Properties.Items.Clear()

                    ' Gives 9 stops from 2.5 to 12.5, the same count as mode 0.
                    For v = 2.5 To 12.5 Step 1.25
                        cmbPleatWidth.Properties.Items.Add(v)
                    Next v

                    cmbPleatWidth.Text = Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits,
                                                          udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'Set up cmbShldBustPt
            cmbShldBustPt.Properties.Items.Clear()

            ' This list shows a measurement from udtMeas, not a style setting.
            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 37 stops from 6 to 15 in quarters.
                    For v = 6 To 15 Step 0.25
                        cmbShldBustPt.Properties.Items.Add(v)
                    Next v

                    ' The text comes from udtMeas.BustDepth, so the shoulder-to-bust list reflects
                    ' the body measurement directly.
                    cmbShldBustPt.Text = udtMeas.BustDepth.ToString

                Case 1

                    ' Gives 24 whole-number stops from 15 to 38.
                    For v = 15 To 38 Step 1
                        cmbShldBustPt.Properties.Items.Add(v)
                    Next v

                    cmbShldBustPt.Text = CInt(udtMeas.BustDepth * udtGlobal.dUnits) _
                     .ToString

            End Select

            'Set up cmbBustPt
            cmbBustPt.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 25 stops from 2 to 8 in quarters.
                    For v = 2 To 8 Step 0.25
                        cmbBustPt.Properties.Items.Add(v)
                    Next v

                    cmbBustPt.Text = udtMeas.BustPoint.ToString

                Case 1

                    ' Gives 16 whole-number stops from 5 to 20. The converted BustPoint is rounded
                    ' with CInt to match.
                    For v = 5 To 20 Step 1
                        cmbBustPt.Properties.Items.Add(v)
                    Next v

                    cmbBustPt.Text = CInt(udtMeas.BustPoint * udtGlobal.dUnits) _
                     .ToString

            End Select

            'Set up cmbHipDepth
            cmbHipDepth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' The upper bound follows gdCrotchDepth. If it is below 2 the loop does not
                    ' run and the list is empty.
                    For v = 2 To gdCrotchDepth Step 0.25
                        cmbHipDepth.Properties.Items.Add(v)
                    Next v

                    ' The displayed HipDepth passes through RoundQtr, so the text can differ from
                    ' the stored value.
                    cmbHipDepth.Text = RoundQtr(udtSetting.HipDepth).ToString

                Case 1

                    ' Starts at 5 and steps by 2 up to the converted crotch depth, so only odd
                    ' stops appear.
                    For v = 5 To gdCrotchDepth * udtGlobal.dUnits Step 2
                        cmbHipDepth.Properties.Items.Add(v)
                    Next v

                    ' In mode 1 RoundQtr is applied after conversion, to the converted value.
                    cmbHipDepth.Text = RoundQtr((udtSetting.HipDepth * udtGlobal.dUnits)) _
                     .ToString

            End Select

            'Set up cmbFlareDepth
            cmbFlareDepth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Whole-unit stops from 0 up to gdSideseam. The loop stops at the last whole
                    ' number at or below it, so gdSideseam 20.5 gives 0 to 20, which is 21 stops.
                    For v = 0 To gdSideseam Step 1
                        cmbFlareDepth.Properties.Items.Add(v)
                    Next v

                    ' The mode 0 text is FlareDepth unrounded, while mode 1 passes the converted
                    ' value through RoundQtr.
                    cmbFlareDepth.Text = udtSetting.FlareDepth.ToString

                Case 1

                    For v = 0 To gdSideseam * udtGlobal.dUnits Step 1
                        cmbFlareDepth.Properties.Items.Add(v)
                    Next v

                    cmbFlareDepth.Text = RoundQtr(udtSetting.FlareDepth * udtGlobal.dUnits) _
                     .ToString

            End Select

            'Set up cmbShoulderDartPos
            cmbShoulderDartPos.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' The range is symmetric about 0 with half of (ShLth - 0.25) on each side. For
                    ' example, ShLth 5.25 gives ±2.5 before RoundQtr. The result is passed through
                    ' RoundQtr, and each stop is then rounded to 2 places.
                    For v = -RoundQtr((udtMeas.ShLth - 0.25) / 2) To _
                     RoundQtr((udtMeas.ShLth - 0.25) / 2) Step 0.25
                        cmbShoulderDartPos.Properties.Items.Add(Math.Round(v, 2))
                    Next v

                    cmbShoulderDartPos.Text = udtSetting.ShoulderDartPos.ToString

                Case 1

                    ' The bounds are converted and rounded to RoundUnits, but the fixed Step 0.6
                    ' may not land exactly on the upper bound.
                    For v = Math.Round(-((udtMeas.ShLth - 0.25) / 2) * udtGlobal.dUnits,
                                             udtGlobal.RoundUnits) _
                     To Math.Round((udtMeas.ShLth - 0.25) / 2 * udtGlobal.dUnits,
                                        udtGlobal.RoundUnits) Step 0.6
                        cmbShoulderDartPos.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbShoulderDartPos.Text = Math.Round(udtSetting.ShoulderDartPos *
                                                               udtGlobal.dUnits,
                                                               udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'Set up cmbShoulderLength
            cmbShoulderLength.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 17 stops from -2 to 2 in quarters.
                    For v = -2 To 2 Step 0.25
                        cmbShoulderLength.Properties.Items.Add(v)
                    Next v

                    cmbShoulderLength.Text = udtSetting.ShoulderLength.ToString

                Case 1

                    ' Gives 17 stops from -5 to 5 in steps of 0.625, so both modes offer the same
                    ' number of choices.
                    For v = -5 To 5 Step 0.625
                        cmbShoulderLength.Properties.Items.Add(v)
                    Next v

                    cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength *
                                                              udtGlobal.dUnits,
                                                              udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'Set up cmbShoulderPoint
            cmbShoulderPoint.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 33 stops from -2 to 2 in eighths.
                    For v = -2 To 2 Step 0.125
                        cmbShoulderPoint.Properties.Items.Add(v)
                    Next v

                    cmbShoulderPoint.Text = udtSetting.ShoulderPoint.ToString

                Case 1

                    ' Gives 21 stops from -5 to 5 in halves, fewer than the 33 in mode 0.
                    For v = -5 To 5 Step 0.5
                        cmbShoulderPoint.Properties.Items.Add(v)
                    Next v

                    cmbShoulderPoint.Text = Math.Round(udtSetting.ShoulderPoint *
                                                             udtGlobal.dUnits,
                                                             udtGlobal.RoundUnits) _
                     .ToString

            End Select

            ' The neck and armhole spin-edit texts are set from raw settings with no dUnits
            ' scaling in either unit mode, and sit outside any unit Select.
            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString

            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString

            ' Chest level and width fill the armhole controls: level goes to up/down and width to
            ' left/right.
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString

            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString

            'Set up cmbCfExtension
            cmbCfExtension.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 41 stops from -10 to 10 in halves.
                    For v = -10 To 10 Step 0.5
                        cmbCfExtension.Properties.Items.Add(v)
                    Next v

                    cmbCfExtension.Text = udtSetting.CfExtension.ToString

                Case 1

                    ' Gives 41 stops from -25 to 25 in steps of 1.25.
                    For v = -25 To 25 Step 1.25
                        cmbCfExtension.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbCfExtension.Text = Math.Round(udtSetting.CfExtension * udtGlobal.dUnits,
                                                           udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'Set up cmbCbExtension
            cmbCbExtension.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' The back extension uses the same range and step as the front extension in
                    ' both modes.
                    For v = -10 To 10 Step 0.5
                        cmbCbExtension.Properties.Items.Add(v)
                    Next v

                    cmbCbExtension.Text = udtSetting.CbExtension.ToString

                Case 1

                    For v = -25 To 25 Step 1.25
                        cmbCbExtension.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbCbExtension.Text = Math.Round(udtSetting.CbExtension * udtGlobal.dUnits,
                                                           udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'Set Godet Height (23)
            Select Case udtGlobal.iUnits
                ' Godet height depends on gdSideseam, like flare depth. If gdSideseam is below 3
                ' the mode 0 list is empty.
                Case 0
                    cmbGodetHeight.Properties.Items.Clear()
                    For v = 3 To gdSideseam Step 0.5
                        cmbGodetHeight.Properties.Items.Add(v)
                    Next v
                    cmbGodetHeight.Text = udtSetting.GodetHeight.ToString()
                Case 1
                    cmbGodetHeight.Properties.Items.Clear()
                    ' Only the upper bound is converted and rounded. The lower bound stays at 7.5
                    ' whatever dUnits is.
                    For v = 7.5 To Math.Round(gdSideseam * udtGlobal.dUnits,
                                                    udtGlobal.RoundUnits) Step 1.25
                        cmbGodetHeight.Properties.Items.Add(Math.Round(v, 1))
                    Next v
                    ' The line-continued Math.Round call rounds the converted GodetHeight to
                    ' RoundUnits places before it is turned into text.
                    cmbGodetHeight.Text = Math _
                     .Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) _
                     .ToString()
            End Select

            'Set Godet Width (23)
            Select Case udtGlobal.iUnits

                Case 0

                    cmbGodetWidth.Properties.Items.Clear()

                    ' Gives 25 stops from 3 to 15 in halves. Mode 1 covers 7.5 to 37.5 in steps of
                    ' 1.25, also 25 stops.
                    For v = 3 To 15 Step 0.5
                        cmbGodetWidth.Properties.Items.Add(v)
                    Next v

                    cmbGodetWidth.Text = udtSetting.GodetWidth.ToString()

                Case 1

                    cmbGodetWidth.Properties.Items.Clear()

                    For v = 7.5 To 37.5 Step 1.25
                        cmbGodetWidth.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbGodetWidth.Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits,
                                                          udtGlobal.RoundUnits) _
                     .ToString()

            End Select

            'cmbRuffleGathers
            cmbRuffleGathers.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 8 stops from 1.5 to 5 in halves.
                    For v = 1.5 To 5 Step 0.5
                        cmbRuffleGathers.Properties.Items.Add(v)
                    Next v

                    cmbRuffleGathers.Text = udtSetting.RuffleGathers.ToString

                Case 1

                    ' Gives 8 stops from 3.75 to 12.5, the same count as mode 0. Rounding to 1
                    ' place shows 3.75 as 3.8 and 6.25 as 6.2, since Math.Round rounds halves to
                    ' even.
                    For v = 3.75 To 12.5 Step 1.25
                        cmbRuffleGathers.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbRuffleGathers.Text = Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits,
                                                             udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'Set up cmbRuffleWidth
            cmbRuffleWidth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 28 stops from 1.5 to 15 in halves.
                    For v = 1.5 To 15 Step 0.5
                        cmbRuffleWidth.Properties.Items.Add(v)
                    Next v

                    cmbRuffleWidth.Text = udtSetting.RuffleWidth.ToString

                Case 1

                    For v = 3.75 To 37.5 Step 1.25
                        cmbRuffleWidth.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits,
                                                           udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'Set up DartOverride in List Box
            cmbDartOverride.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 17 stops from -1 to 1 in eighths.
                    For v = -1 To 1 Step 0.125
                        cmbDartOverride.Properties.Items.Add(v)
                    Next v

                    cmbDartOverride.Text = udtSetting.DartOverride.ToString()

                Case 1

                    ' Gives 9 stops from -2.5 to 2.5, fewer than the 17 in mode 0. Rounding to 1
                    ' place turns ±0.625 into ±0.6 and ±1.875 into ±1.9.
                    For v = -2.5 To 2.5 Step 0.625
                        cmbDartOverride.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbDartOverride.Text = Math.Round(udtSetting.DartOverride * udtGlobal.dUnits,
                                                            udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'cmbSideArmPoint
            cmbSideArmPoint.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' The side arm, waist and hip point lists each get 9 stops from -1 to 1 in
                    ' quarters, and 9 stops in steps of 0.625 in mode 1.
                    For v = -1 To 1 Step 0.25
                        cmbSideArmPoint.Properties.Items.Add(v)
                    Next v

                    cmbSideArmPoint.Text = udtSetting.SideArmPoint.ToString

                Case 1

                    For v = -2.5 To 2.5 Step 0.625
                        cmbSideArmPoint.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits,
                                                            udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'cmbSideWaistPoint
            cmbSideWaistPoint.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    For v = -1 To 1 Step 0.25
                        cmbSideWaistPoint.Properties.Items.Add(v)
                    Next v

                    cmbSideWaistPoint.Text = udtSetting.SideWaistPoint.ToString

                Case 1

                    For v = -2.5 To 2.5 Step 0.625
                        cmbSideWaistPoint.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbSideWaistPoint.Text = Math.Round(udtSetting.SideWaistPoint *
                                                              udtGlobal.dUnits,
                                                              udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'cmbSideHipPoint
            cmbSideHipPoint.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    For v = -1 To 1 Step 0.25
                        cmbSideHipPoint.Properties.Items.Add(v)
                    Next v

                    cmbSideHipPoint.Text = udtSetting.SideHipPoint.ToString

                Case 1

                    For v = -2.5 To 2.5 Step 0.625
                        cmbSideHipPoint.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbSideHipPoint.Text = Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits,
                                                            udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'cmbFNeckDepth
            cmbFNeckDepth.Properties.Items.Clear()
            ' The front and back neck depth lists share one loop, so they always hold the same
            ' stops.
            cmbBNeckDepth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 21 stops from -0.5 to 2 in eighths, each added to both lists.
                    For v = -0.5 To 2 Step 0.125
                        cmbFNeckDepth.Properties.Items.Add(v)
                        cmbBNeckDepth.Properties.Items.Add(v)
                    Next v

                    cmbFNeckDepth.Text = udtSetting.FNeckDepth.ToString
                    cmbBNeckDepth.Text = udtSetting.BNeckDepth.ToString

                Case 1

                    ' The bounds are scaled by dUnits, but the step stays 0.125 as in mode 0, so
                    ' mode 1 has as many stops as the converted span allows at that spacing.
                    For v = Math.Round(-0.5 * udtGlobal.dUnits, udtGlobal.RoundUnits) To _
                     Math.Round(udtGlobal.dUnits * 2, udtGlobal.RoundUnits) Step 0.125

                        ' Each stop is rounded to RoundUnits, so stops that round to the same
                        ' value can appear more than once if RoundUnits is small.
                        cmbFNeckDepth.Properties.Items.Add(Math.Round(v, udtGlobal.RoundUnits))

                        cmbBNeckDepth.Properties.Items.Add(Math.Round(v, udtGlobal.RoundUnits))

                    Next v

                    cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits,
                                                          udtGlobal.RoundUnits) _
                     .ToString

                    cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits,
                                                          udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'cmbNeckWidth
            cmbNeckWidth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' The upper bound follows the shoulder length measurement. For example, ShLth
                    ' 5 gives stops from -0.75 to 4.5 in eighths, which is 43 stops.
                    For v = -0.75 To udtMeas.ShLth - 0.5 Step 0.125
                        cmbNeckWidth.Properties.Items.Add(v)
                    Next v

                    cmbNeckWidth.Text = udtSetting.NeckWidth.ToString()

                Case 1

                    ' The lower bound is a fixed -2, while the upper bound is the converted ShLth
                    ' - 0.5 rounded to RoundUnits.
                    For v = -2 To Math.Round((udtMeas.ShLth - 0.5) * udtGlobal.dUnits,
                                                    udtGlobal.RoundUnits) _
                     Step 0.625
                        cmbNeckWidth.Properties.Items.Add(Math.Round(v, udtGlobal.RoundUnits))
                    Next v

                    cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits,
                                                         udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'cmbNeckPoint
            cmbNeckPoint.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 17 stops from -1 to 1 in eighths.
                    For v = -1 To 1 Step 0.125
                        cmbNeckPoint.Properties.Items.Add(v)
                    Next v

                    cmbNeckPoint.Text = udtSetting.NeckPoint.ToString

                Case 1

                    For v = -2.5 To 2.5 Step 0.625
                        cmbNeckPoint.Properties.Items.Add(Math.Round(v, udtGlobal.RoundUnits))
                    Next v

                    cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits,
                                                         udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'Set up cmbFYokeDepth
            cmbFYokeDepth.Properties.Items.Clear()
            ' The front and back yoke depth lists are filled together, so they always offer the
            ' same stops.
            cmbBYokeDepth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 7 stops from 2 to 5 in halves.
                    For v = 2 To 5 Step 0.5
                        cmbFYokeDepth.Properties.Items.Add(v)
                        cmbBYokeDepth.Properties.Items.Add(v)
                    Next v

                    cmbFYokeDepth.Text = udtSetting.FYokeDepth.ToString
                    cmbBYokeDepth.Text = udtSetting.BYokeDepth.ToString

                Case 1

                    ' Gives 9 stops from 2.5 to 12.5 in steps of 1.25.
                    For v = 2.5 To 12.5 Step 1.25
                        cmbFYokeDepth.Properties.Items.Add(Math.Round(v, 1))
                        cmbBYokeDepth.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbFYokeDepth.Text = Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits,
                                                          udtGlobal.RoundUnits) _
                     .ToString

                    cmbBYokeDepth.Text = Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits,
                                                          udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'Set up cmbShoulderHeight
            cmbShoulderHeight.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 13 stops from -1 to 2 in quarters.
                    For v = -1 To 2 Step 0.25
                        cmbShoulderHeight.Properties.Items.Add(v)
                    Next v

                    cmbShoulderHeight.Text = udtSetting.ShoulderHeight.ToString()

                Case 1

                    ' Gives 16 stops from -2.5 to 5 in halves.
                    For v = -2.5 To 5 Step 0.5
                        cmbShoulderHeight.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits,
                                                              udtGlobal.RoundUnits) _
                     .ToString()

            End Select

            'Set up cmbLength
            cmbLength.Properties.Items.Clear()

            ' Finished length is shown as the centre back measurement plus the FinLength setting,
            ' so the list covers total lengths rather than the setting alone.
            Select Case udtGlobal.iUnits

                Case 0

                    ' The loop uses the default Step of 1. For example, Cb 16.6, HipDepth 9 and
                    ' gdSideseam 20 give a start of CInt(17 + 3) = 20 and an end of 17 + 24 = 41,
                    ' which is 22 stops.
                    For v = CInt(CInt(udtMeas.Cb) + udtSetting.HipDepth / 3) To _
                     CInt(udtMeas.Cb) + CInt(gdSideseam + 4)
                        cmbLength.Properties.Items.Add(v)
                    Next v

                    ' Only Cb is passed through CInt here, so FinLength 10.5 with Cb 16.6 shows
                    ' 27.5.
                    cmbLength.Text = (CInt(udtMeas.Cb) + udtSetting.FinLength).ToString

                Case 1

                    ' Unlike mode 0, the sums are converted before rounding, and Step 3 may stop
                    ' short of the upper bound.
                    For v = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits) _
                     To CInt((udtMeas.Cb + (gdSideseam + 4)) * udtGlobal.dUnits) Step 3
                        cmbLength.Properties.Items.Add(v)
                    Next v

                    ' The whole total (Cb + FinLength) is converted and then rounded with CInt, so
                    ' mode 1 shows whole numbers only.
                    cmbLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits) _
                     .ToString

            End Select

            'Set up cmbButton
            cmbButton.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 40 stops from 0.125 to 5 in eighths.
                    For v = 0.125 To 5 Step 0.125
                        cmbButton.Properties.Items.Add(v)
                    Next v

                    cmbButton.Text = udtSetting.ButtonWidth.ToString()

                Case 1

                    cmbButton.Properties.Items.Clear()

                    ' Both bounds are converted, but the step stays 0.125, and each stop is
                    ' rounded to 1 place, so neighbouring stops can show the same value.
                    For v = Math.Round(0.125 * udtGlobal.dUnits, udtGlobal.RoundUnits) To _
                     Math.Round(5 * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 0.125
                        cmbButton.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbButton.Text = Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits,
                                                      udtGlobal.RoundUnits) _
                     .ToString()

            End Select

            'cmbFlare
            Select Case udtGlobal.iUnits

                Case 0

                    cmbFlare.Properties.Items.Clear()

                    ' Gives 10 whole-number stops from 1 to 10.
                    For v = 1 To 10 Step 1
                        cmbFlare.Properties.Items.Add(v)
                    Next v

                    cmbFlare.Text = udtSetting.HemFlare.ToString

                Case 1

                    cmbFlare.Properties.Items.Clear()

                    ' Both bounds are scaled by dUnits and passed through CInt, with Step 2, so
                    ' only every second whole number in the span is offered.
                    For v = CInt(1 * udtGlobal.dUnits) To CInt(10 * udtGlobal.dUnits) Step 2
                        cmbFlare.Properties.Items.Add(v)
                    Next v

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits) _
                     .ToString

            End Select

            'Set up cmbArmhole
            cmbArmhole.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' Gives 25 stops from -2 to 4 in quarters.
                    For v = -2 To 4 Step 0.25
                        cmbArmhole.Properties.Items.Add(v)
                    Next v

                    cmbArmhole.Text = udtSetting.ArmDropSetting.ToString

                Case 1

                    cmbArmhole.Properties.Items.Clear()

                    ' Gives 25 stops from -5 to 10 in steps of 0.625, the same count as mode 0.
                    For v = -5 To 10 Step 0.625
                        cmbArmhole.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits,
                                                       udtGlobal.RoundUnits) _
                     .ToString

            End Select

            'Set Length of Darts
            cmbFLDartLength.Properties.Items.Clear()
            ' All four dart length lists are cleared first. The lower pair is then filled from one
            ' loop and the upper pair from another.
            cmbBLDartLength.Properties.Items.Clear()
            cmbFUDartLength.Properties.Items.Clear()
            cmbBUDartLength.Properties.Items.Clear()

            Select Case udtGlobal.iUnits

                Case 0

                    ' The lower dart lengths run from 2 up to HipDepth. A HipDepth below 2 leaves
                    ' both lists empty, while their texts are still set below.
                    For v = 2 To udtSetting.HipDepth Step 0.25
                        cmbFLDartLength.Properties.Items.Add(v)
                        cmbBLDartLength.Properties.Items.Add(v)
                    Next v

                    cmbFLDartLength.Text = udtSetting.LFDartLength.ToString
                    cmbBLDartLength.Text = udtSetting.LBDartLength.ToString

                    ' Upper dart lengths use a fixed 0 to 2 range, 9 stops in quarters, for front
                    ' and back alike.
                    For v = 0 To 2 Step 0.25
                        cmbFUDartLength.Properties.Items.Add(v)
                        cmbBUDartLength.Properties.Items.Add(v)
                    Next v

                    cmbFUDartLength.Text = udtSetting.UFDartLength.ToString
                    cmbBUDartLength.Text = udtSetting.UBDartLength.ToString

                Case 1

                    ' The upper bound is the converted HipDepth rounded to RoundUnits, so the
                    ' lower dart range follows the hip depth setting in both modes.
                    For v = 5 To Math.Round(udtSetting.HipDepth * udtGlobal.dUnits,
                                                   udtGlobal.RoundUnits) Step 0.625
                        cmbFLDartLength.Properties.Items.Add(Math.Round(v, 1))
                        cmbBLDartLength.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits,
                                                            udtGlobal.RoundUnits) _
                     .ToString
                    cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits,
                                                            udtGlobal.RoundUnits) _
                     .ToString

                    ' Gives 9 stops from 0 to 5 in steps of 0.625, matching the mode 0 count.
                    For v = 0 To 5 Step 0.625
                        cmbFUDartLength.Properties.Items.Add(Math.Round(v, 1))
                        cmbBUDartLength.Properties.Items.Add(Math.Round(v, 1))
                    Next v

                    cmbFUDartLength.Text = Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits,
                                                            udtGlobal.RoundUnits) _
                     .ToString
                    cmbBUDartLength.Text = Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits,
                                                            udtGlobal.RoundUnits) _
                     .ToString

            End Select

            ' Pocket lists are loaded last and only when everything above has finished without an
            ' exception.
            LoadPocketComboBoxes()

        Catch ex As Exception

            'GENERAL PURPOSE ERROR
            Dim ErrString As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            ' The error goes to GeneralError with this method's name, and the exception is not
            ' rethrown, so callers carry on with whatever lists were loaded before the failure.
            GeneralError(ErrString, ex)

        End Try

    End Sub

End Module
