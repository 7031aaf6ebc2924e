''' <summary>
''' Fills the fit-default drop-downs, plus a few check and spin boxes, from the shared records
''' udtDefault, udtSetting and udtMeas. Each drop-down gets a stepped list of choices built for the
''' unit mode in udtGlobal.iUnits. Stored values are in mode-0 units: mode 0 lists and shows them
''' directly, while mode 1 uses its own ranges and shows the stored value multiplied by
''' udtGlobal.dUnits and rounded to udtGlobal.RoundUnits places. Several ranges come from body
''' measurements (udtMeas, gdCrotchDepth, gdSideseam, giInseam, gdThighCir, gdShWrist), so those
''' need values before the call. Zero option codes in udtDefault get fallbacks, and any exception
''' goes to GeneralError with this routine's name.
''' </summary>
Module modFitDefaultComboBoxes
    ''' <summary>
    ''' Every block clears its control's items before adding, so a repeat call rebuilds the lists
    ''' instead of appending duplicates. All blocks share one Try, so an exception in any block
    ''' skips the blocks after it. Controls filled before the failure keep their new lists, and
    ''' later ones keep whatever they held before.
    ''' </summary>
    Friend Sub LoadFitGarmentDefaultComboBoxes()
        Try
            ' A zero option code is taken as unset and replaced by a fixed fallback code. The
            ' fallback is written back into the shared udtDefault, so code that reads these fields
            ' later sees it too, not only this routine.
            With udtDefault
                If .PantLengthOption = 0 Then .PantLengthOption = 5
                If .PantCrotchCut = 0 Then .PantCrotchCut = 1
                If .SleeveLengthOption = 0 Then .SleeveLengthOption = 4
                If .SkirtLenOption = 0 Then .SkirtLenOption = 2
                If .SheathLenOption = 0 Then .SheathLenOption = 3
                If .WaistFit = 0 Then .WaistFit = 1
            End With

            ' The ZeroEase flag is copied into its check box as stored; the ease lists built below
            ' are the same whether it is set or not.
            chkZeroEase.Checked = udtDefault.ZeroEase

            ' Chest and hip ease share one loop, so their lists always have the same entries;
            ' waist ease gets its own finer list.
            cmbChestEase.Properties.Items.Clear()
            cmbWaistEase.Properties.Items.Clear()
            cmbHipEase.Properties.Items.Clear()
            Dim L As Double
            ' Only unit modes 0 and 1 are handled here and in every later Select; any other iUnits
            ' value leaves the cleared list empty and its text unchanged.
            Select Case udtGlobal.iUnits
                Case 0
                    L = 0.0#
                    ' Do...Loop Until tests after the body, so 0 is always added. Steps of 0.5,
                    ' 0.25, 0.125 and 0.625 are exact binary fractions, so repeated addition hits
                    ' the end value exactly and includes it: here 0, 0.5, ..., 10 (21 items),
                    ' stopping once L reaches 10.5.
                    Do
                        cmbChestEase.Properties.Items.Add(L)
                        cmbHipEase.Properties.Items.Add(L)
                        L = L + 0.5
                    Loop Until L > 10
                    L = 0.0#
                    ' Waist ease runs 0 to 5 in quarter steps, 21 items.
                    Do
                        cmbWaistEase.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop Until L > 5

                    cmbChestEase.Text = udtDefault.ChestEase.ToString
                    cmbWaistEase.Text = udtDefault.WaistEase.ToString
                    cmbHipEase.Text = udtDefault.HipEase.ToString

                Case 1
                    Dim X As Double
                    ' The chest and hip upper bound is 10 scaled by dUnits. With a multiplier of
                    ' 2, X = 20 and the loop adds 0, 1.25, ..., 20 (17 items). Do Until tests
                    ' first, so a negative X adds nothing.
                    X = Math.Round(10 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    L = 0.0#
                    Do Until L > X
                        ' Entries are rounded to one decimal with Math.Round's default
                        ' half-to-even rule, so 1.25 shows as 1.2 and 3.75 as 3.8.
                        cmbChestEase.Properties.Items.Add(Math.Round(L, 1))
                        cmbHipEase.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 1.25
                    Loop

                    L = 0.0#
                    ' Mode 1 waist ease uses fixed bounds of 0 to 12.5, not scaled by dUnits,
                    ' stepping 0.625 (21 items). Rounding to one decimal turns 0.625 into 0.6 and
                    ' 1.875 into 1.9.
                    Do
                        cmbWaistEase.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 0.625
                    Loop Until L > 12.5

                    ' The shown text is rounded to RoundUnits places, while the list entries above
                    ' are rounded to one decimal, so the text need not match any entry exactly.
                    cmbChestEase.Text = Math.Round(udtDefault.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbWaistEase.Text = Math.Round(udtDefault.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbHipEase.Text = Math.Round(udtDefault.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            cmbFNeckDepth.Properties.Items.Clear()
            cmbBNeckDepth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    ' Front and back neck depth share one list: -0.5 to 1.5 in steps of 0.125, 17
                    ' items.
                    L = -0.5
                    Do
                        cmbFNeckDepth.Properties.Items.Add(L)
                        cmbBNeckDepth.Properties.Items.Add(L)
                        L = L + 0.125
                    Loop Until L > 1.5

                    cmbFNeckDepth.Text = udtDefault.FNeckDepth.ToString
                    cmbBNeckDepth.Text = udtDefault.BNeckDepth.ToString

                Case 1
                    Dim X As Double
                    ' In mode 1 only the bounds are scaled; the step stays 0.125. With a
                    ' multiplier of 2 the list runs -1 to 3, 33 items. Entries are added as
                    ' strings rounded to RoundUnits, not as numbers like most other lists.
                    X = Math.Round(-0.5 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    Dim intEnd As Double
                    intEnd = Math.Round(udtGlobal.dUnits * 1.5, udtGlobal.RoundUnits)
                    L = X
                    Do Until L > intEnd
                        cmbFNeckDepth.Properties.Items.Add(Math.Round(L, udtGlobal.RoundUnits).ToString)
                        cmbBNeckDepth.Properties.Items.Add(Math.Round(L, udtGlobal.RoundUnits).ToString)

                        L = L + 0.125
                    Loop

                    cmbFNeckDepth.Text = Math.Round(udtDefault.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbBNeckDepth.Text = Math.Round(udtDefault.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            cmbNeckWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    ' Neck width runs -0.75 to 2 in steps of 0.125 (23 items). Its text comes from
                    ' udtSetting.NeckWidth rather than udtDefault.
                    L = -0.75
                    Do
                        cmbNeckWidth.Properties.Items.Add(L)
                        L = L + 0.125
                    Loop Until L > 2

                    cmbNeckWidth.Text = udtSetting.NeckWidth.ToString

                Case 1
                    Dim X As Double
                    ' The start is scaled by dUnits, but the end is a fixed 5. With a multiplier
                    ' of 2 the list runs -1.5, -0.875, ..., 4.75 (11 items), and the loop stops at
                    ' 5.375.
                    X = Math.Round(-0.75 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    L = X
                    Do Until L > 5
                        cmbNeckWidth.Properties.Items.Add(Math.Round(L, udtGlobal.RoundUnits).ToString)
                        L = L + 0.625
                    Loop

                    cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            cmbNeckPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    ' Neck point runs -1 to 1 in steps of 0.125, 17 items.
                    L = -1.0#
                    Do
                        cmbNeckPoint.Properties.Items.Add(L)
                        L = L + 0.125
                    Loop Until L > 1

                    cmbNeckPoint.Text = udtDefault.NeckPoint.ToString

                Case 1
                    ' A step of 0.3 is not an exact binary fraction, so L picks up small errors as
                    ' it grows. Rounding each entry to RoundUnits keeps the list text tidy. The
                    ' loop adds -2.5, -2.2, ..., 2.3 (17 items) and ends near 2.6.
                    L = -2.5
                    Do
                        cmbNeckPoint.Properties.Items.Add(Math.Round(L, udtGlobal.RoundUnits).ToString)
                        L = L + 0.3
                    Loop Until L > 2.5

                    cmbNeckPoint.Text = Math.Round(udtDefault.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' The spin-edit values are copied as stored, with no dUnits scaling, and sit outside
            ' any unit-mode Select, so both modes show the same numbers.
            seFArmUpDown.Text = udtDefault.FChestLevel.ToString
            seBArmUpDown.Text = udtDefault.BChestLevel.ToString

            seFArmLeftRight.Text = udtDefault.FChestWidth.ToString
            seBArmLeftRight.Text = udtDefault.BChestWidth.ToString

            seFPantUpDown.Text = udtDefault.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtDefault.FCrotchWidth.ToString
            seBPantUpDown.Text = udtDefault.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtDefault.BCrotchWidth.ToString


            ' Tummy adjustment runs 0 to 15 in half steps (31 items) in mode 0. In mode 1 it runs
            ' 0 to 40 in steps of 0.625 (65 items), added unrounded.
            cmbTummyAdj.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    cmbTummyAdj.Properties.Items.Clear()

                    L = 0.0#
                    Do
                        cmbTummyAdj.Properties.Items.Add(L)
                        L = L + 0.5
                    Loop Until L > 15

                    cmbTummyAdj.Text = udtDefault.TummyAdj.ToString

                Case 1
                    cmbTummyAdj.Properties.Items.Clear()

                    L = 0.0#
                    Do
                        cmbTummyAdj.Properties.Items.Add(L)
                        L = L + 0.625
                    Loop Until L > 40

                    cmbTummyAdj.Text = Math.Round(udtDefault.TummyAdj * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' Pant hem move reads udtSetting.PantHemMove, not udtDefault. Mode 0 runs -2 to 2 by
            ' 0.25 and mode 1 runs -5 to 5 by 0.625, 17 items each.
            cmbPantHemMove.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = -2.0#
                    Do
                        cmbPantHemMove.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop Until L > 2

                    cmbPantHemMove.Text = udtSetting.PantHemMove.ToString

                Case 1
                    L = -5.0#
                    Do
                        cmbPantHemMove.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 0.625
                    Loop Until L > 5

                    cmbPantHemMove.Text = Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' The armhole drop-down shows udtDefault.ArmDrop. Mode 0 runs -2 to 4 by 0.25 and mode
            ' 1 runs -5 to 10 by 0.625, 25 items each.
            cmbArmhole.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = -2.0#
                    Do
                        cmbArmhole.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop Until L > 4

                    cmbArmhole.Text = udtDefault.ArmDrop.ToString

                Case 1
                    cmbArmhole.Properties.Items.Clear()
                    L = -5.0#
                    Do
                        cmbArmhole.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 0.625
                    Loop Until L > 10

                    cmbArmhole.Text = Math.Round(udtDefault.ArmDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' Dart override runs -1 to 1 by 0.125 (17 items) in mode 0 and -2.5 to 2.5 by 0.625 (9
            ' items) in mode 1.
            cmbDartOverride.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = -1.0#
                    Do
                        cmbDartOverride.Properties.Items.Add(L)
                        L = L + 0.125
                    Loop Until L > 1

                    cmbDartOverride.Text = udtDefault.DartOverride.ToString

                Case 1
                    L = -2.5
                    Do
                        cmbDartOverride.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 0.625
                    Loop Until L > 2.5

                    cmbDartOverride.Text = Math.Round(udtDefault.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' Shoulder-to-bust runs 6 to 15 by 0.25 (37 items) in mode 0 and whole numbers 15 to
            ' 38 (24 items) in mode 1.
            cmbShldBustPt.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = 6
                    Do
                        cmbShldBustPt.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop Until L > 15

                    cmbShldBustPt.Text = udtDefault.ShldBust.ToString
                Case 1
                    L = 15
                    Do
                        cmbShldBustPt.Properties.Items.Add(L)
                        L = L + 1
                    Loop Until L > 38

                    ' CInt rounds half to even, so a scaled 36.5 shows as 36 and 37.5 as 38. The
                    ' text is therefore always a whole number, like the mode 1 entries.
                    cmbShldBustPt.Text = CInt(udtDefault.ShldBust * udtGlobal.dUnits).ToString
            End Select


            ' The bust point text comes from the measurement record udtMeas, not from the
            ' defaults. Mode 0 runs 2 to 8 by 0.25 (25 items) and mode 1 runs whole numbers 5 to
            ' 20 (16 items).
            cmbBustPt.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = 2
                    Do
                        cmbBustPt.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop Until L > 8

                    cmbBustPt.Text = udtMeas.BustPoint.ToString
                Case 1
                    L = 5
                    Do
                        cmbBustPt.Properties.Items.Add(L)
                        L = L + 1
                    Loop Until L > 20

                    cmbBustPt.Text = CInt(udtMeas.BustPoint * udtGlobal.dUnits).ToString
            End Select


            ' Hip depth is capped by gdCrotchDepth. With a crotch depth of 10, mode 0 adds 2 to 10
            ' by 0.25 (33 items). Do Until tests first, so a crotch depth below 2 in mode 0, or a
            ' scaled one below 5 in mode 1, leaves the list empty.
            cmbHipDepth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    Dim dblEnd As Double
                    dblEnd = gdCrotchDepth

                    L = 2
                    Do Until L > dblEnd
                        cmbHipDepth.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop

                    cmbHipDepth.Text = RoundQtr(udtDefault.HipDepth).ToString
                ' Mode 1 steps by 2 from 5 up to the scaled crotch depth, and its text goes
                ' through RoundQtr like mode 0 does.
                Case 1
                    Dim dblEnd As Double
                    dblEnd = gdCrotchDepth * udtGlobal.dUnits

                    L = 5
                    Do Until L > dblEnd
                        cmbHipDepth.Properties.Items.Add(L)
                        L = L + 2
                    Loop

                    cmbHipDepth.Text = RoundQtr(udtDefault.HipDepth * udtGlobal.dUnits).ToString
            End Select


            ' Shoulder height runs -1 to 1 by 0.125 (17 items) in mode 0 and -2.5 to 2.5 by 0.625
            ' (9 items) in mode 1.
            cmbShoulderHeight.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = -1
                    Do
                        cmbShoulderHeight.Properties.Items.Add(L)
                        L = L + 0.125
                    Loop Until L > 1

                    cmbShoulderHeight.Text = udtDefault.ShoulderHeight.ToString

                Case 1
                    L = -2.5
                    Do
                        cmbShoulderHeight.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 0.625
                    Loop Until L > 2.5

                    cmbShoulderHeight.Text = Math.Round(udtDefault.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' Shoulder length runs -2 to 2 by 0.25 in mode 0 and -5 to 5 by 0.625 in mode 1, 17
            ' items each; the mode 1 entries are added unrounded.
            cmbShoulderLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = -2.0#
                    Do
                        cmbShoulderLength.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop Until L > 2

                    cmbShoulderLength.Text = udtDefault.ShoulderLength.ToString

                Case 1
                    L = -5.0#
                    Do
                        cmbShoulderLength.Properties.Items.Add(L)
                        L = L + 0.625
                    Loop Until L > 5

                    cmbShoulderLength.Text = Math.Round(udtDefault.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' Shoulder point runs -2 to 2 by 0.125 (33 items) in mode 0 and -5 to 5 by 0.5 (21
            ' items) in mode 1.
            cmbShoulderPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = -2.0#
                    Do
                        cmbShoulderPoint.Properties.Items.Add(L)
                        L = L + 0.125
                    Loop Until L > 2

                    cmbShoulderPoint.Text = udtDefault.ShoulderPoint.ToString

                Case 1
                    L = -5.0#
                    Do
                        cmbShoulderPoint.Properties.Items.Add(L)
                        L = L + 0.5
                    Loop Until L > 5

                    cmbShoulderPoint.Text = Math.Round(udtDefault.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' The low-waist window is the measured waist plus or minus 10. With a waist of 30,
            ' mode 0 adds 20 to 40 by 0.25 (81 items). A zero waist gives -10 to 10.
            cmbLowWaist.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    Dim X As Double, Y As Double
                    X = udtMeas.WaistCir - 10
                    Y = udtMeas.WaistCir + 10

                    L = X
                    Do Until L > Y
                        cmbLowWaist.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop

                    cmbLowWaist.Text = udtDefault.LowWaist.ToString

                Case 1
                    Dim dblStart As Double, dblEnd As Double
                    ' Mode 1 scales and rounds both bounds, then steps by 1. With a multiplier of
                    ' 2 and a waist of 30, it adds 40 to 80 (41 items). A fractional start keeps
                    ' its fraction in every entry before the one-decimal rounding.
                    dblStart = Math.Round((udtMeas.WaistCir - 10) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    dblEnd = Math.Round((udtMeas.WaistCir + 10) * udtGlobal.dUnits, udtGlobal.RoundUnits)

                    L = dblStart
                    Do Until L > dblEnd
                        cmbLowWaist.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 1
                    Loop

                    cmbLowWaist.Text = Math.Round(udtDefault.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' Hip shape runs 0 to 10 by 0.25 (41 items) in mode 0 and 0 to 25 by 1 (26 items) in
            ' mode 1.
            cmbHipShape.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = 0.0#
                    Do
                        cmbHipShape.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop Until L > 10

                    cmbHipShape.Text = udtDefault.HipShape.ToString

                Case 1
                    L = 0.0#
                    Do
                        cmbHipShape.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 1
                    Loop Until L > 25

                    cmbHipShape.Text = Math.Round(udtDefault.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' Side-seam move runs -2 to 2 by 0.125 (33 items) in mode 0 and -5 to 5 by 0.5 (21
            ' items) in mode 1.
            cmbSsMove.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = -2.0#
                    Do
                        cmbSsMove.Properties.Items.Add(L)
                        L = L + 0.125
                    Loop Until L > 2

                    cmbSsMove.Text = udtDefault.SSMove.ToString

                Case 1
                    L = -5.0#
                    Do
                        cmbSsMove.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 0.5
                    Loop Until L > 5

                    cmbSsMove.Text = Math.Round(udtDefault.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' The three drop lists (CF, CB and side seam) use the same range: -3 up to two-thirds
            ' of gdCrotchDepth. With a crotch depth of 9 the end is 6, and the loop adds -3 to 6
            ' by 0.25 (37 items).
            cmbCfDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    Dim X As Double
                    X = gdCrotchDepth / 1.5
                    L = -3.0#
                    Do Until L > X
                        cmbCfDrop.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop

                    cmbCfDrop.Text = udtDefault.CfDrop.ToString

                Case 1
                    Dim dblEnd As Double
                    ' In mode 1 the end is the scaled two-thirds crotch depth, and the start is a
                    ' fixed -7, stepping by whole units.
                    dblEnd = Math.Round(gdCrotchDepth / 1.5 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    L = -7.0#
                    Do Until L > dblEnd
                        cmbCfDrop.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 1
                    Loop

                    cmbCfDrop.Text = Math.Round(udtDefault.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' Same range and steps as the CF drop list, built again on its own for the CB drop.
            cmbCbDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    Dim X As Double
                    X = gdCrotchDepth / 1.5
                    L = -3.0#
                    Do Until L > X
                        cmbCbDrop.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop

                    cmbCbDrop.Text = udtDefault.CbDrop.ToString

                Case 1
                    Dim dblEnd As Double
                    dblEnd = Math.Round(gdCrotchDepth / 1.5 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    L = -7.0#
                    Do Until L > dblEnd
                        cmbCbDrop.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 1
                    Loop

                    cmbCbDrop.Text = Math.Round(udtDefault.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' Same range and steps as the CF drop list, built again on its own for the side-seam
            ' drop.
            cmbSsDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    Dim X As Double
                    X = gdCrotchDepth / 1.5
                    L = -3.0#
                    Do Until L > X
                        cmbSsDrop.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop

                    cmbSsDrop.Text = udtDefault.SsDrop.ToString

                Case 1
                    Dim dblEnd As Double
                    dblEnd = Math.Round(gdCrotchDepth / 1.5 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    L = -7.0#
                    Do Until L > dblEnd
                        cmbSsDrop.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 1
                    Loop

                    cmbSsDrop.Text = Math.Round(udtDefault.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' Front crotch extension runs -1 to 3 by 0.25 (17 items) in mode 0 and -2.5 to 7.5 by
            ' 0.5 (21 items) in mode 1.
            cmbFCrotchExt.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = -1.0#
                    Do
                        cmbFCrotchExt.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop Until L > 3

                    cmbFCrotchExt.Text = udtDefault.FCrotchExt.ToString

                Case 1
                    L = -2.5
                    Do
                        cmbFCrotchExt.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 0.5
                    Loop Until L > 7.5

                    cmbFCrotchExt.Text = Math.Round(udtDefault.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' Back crotch extension uses the same ranges as the front, each list built on its own.
            cmbBCrotchExt.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = -1.0#
                    Do
                        cmbBCrotchExt.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop Until L > 3

                    cmbBCrotchExt.Text = udtDefault.BCrotchExt.ToString

                Case 1
                    L = -2.5
                    Do
                        cmbBCrotchExt.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 0.5
                    Loop Until L > 7.5

                    cmbBCrotchExt.Text = Math.Round(udtDefault.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            chkWildCut.Checked = udtDefault.WildCut


            ' The side arm, waist and hip point lists share a shape: -2 to 2 by 0.25 in mode 0 and
            ' -5 to 5 by 0.625 in mode 1, 17 items each.
            cmbSideArmPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = -2.0#
                    Do
                        cmbSideArmPoint.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop Until L > 2

                    cmbSideArmPoint.Text = udtDefault.SideArmPoint.ToString

                Case 1
                    L = -5.0#
                    Do
                        cmbSideArmPoint.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 0.625
                    Loop Until L > 5

                    cmbSideArmPoint.Text = Math.Round(udtDefault.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            cmbSideWaistPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = -2.0#
                    Do
                        cmbSideWaistPoint.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop Until L > 2

                    cmbSideWaistPoint.Text = udtDefault.SideWaistPoint.ToString

                Case 1
                    L = -5.0#
                    Do
                        cmbSideWaistPoint.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 0.625
                    Loop Until L > 5

                    cmbSideWaistPoint.Text = Math.Round(udtDefault.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            cmbSideHipPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = -2.0#
                    Do
                        cmbSideHipPoint.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop Until L > 2

                    cmbSideHipPoint.Text = udtDefault.SideHipPoint.ToString

                Case 1
                    L = -5.0#
                    Do
                        cmbSideHipPoint.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 0.625
                    Loop Until L > 5

                    cmbSideHipPoint.Text = Math.Round(udtDefault.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' Crotch ease runs 0 to 2 by 0.25 in mode 0 and 0 to 5 by 0.625 in mode 1, 9 items
            ' each.
            cmbCrotchEase.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = 0.0#
                    Do
                        cmbCrotchEase.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop Until L > 2

                    cmbCrotchEase.Text = udtDefault.CrotchEase.ToString

                Case 1
                    L = 0.0#
                    Do
                        cmbCrotchEase.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 0.625
                    Loop Until L > 5

                    cmbCrotchEase.Text = Math.Round(udtDefault.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' Shell length lists whole totals measured from Cb. The inner CInt rounds Cb half to
            ' even first, so with Cb 16.4 and udtSetting.HipDepth 9 the start is CInt(16 + 3) =
            ' 19. With gdSideseam 40 the end is 16 + 40 + 4 = 60, giving 42 items.
            cmbShellLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    Dim X As Integer
                    X = CInt(CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)

                    Dim Y As Integer
                    Y = CInt(CInt(udtMeas.Cb) + gdSideseam + 4)

                    L = X
                    Do Until L > Y
                        cmbShellLength.Properties.Items.Add(L)
                        L = L + 1
                    Loop

                    ' ShellFinLength is kept relative to Cb; the text shows the total Cb +
                    ' ShellFinLength as a whole number.
                    cmbShellLength.Text = CInt(udtMeas.Cb + udtDefault.ShellFinLength).ToString
                Case 1
                    Dim dblStart As Integer, dblEnd As Integer
                    ' Mode 1 adds the unrounded Cb before scaling and converting, then steps by 3.
                    ' The entries therefore need not land on the value shown in the text.
                    dblStart = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    dblEnd = CInt((udtMeas.Cb + gdSideseam + 4) * udtGlobal.dUnits)

                    L = dblStart
                    Do Until L > dblEnd
                        cmbShellLength.Properties.Items.Add(L)
                        L = L + 3
                    Loop

                    cmbShellLength.Text = CInt((udtMeas.Cb + udtDefault.ShellFinLength) * udtGlobal.dUnits).ToString
            End Select


            cmbShellKneeDepth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    Dim X As Integer, Y As Integer
                    ' Knee depth spans one-third to two-thirds of gdSideseam, with both bounds
                    ' rounded to whole numbers. With a side seam of 42 the list runs 14 to 28 by
                    ' 0.5, 29 items.
                    X = CInt(gdSideseam / 3)
                    Y = CInt(gdSideseam / 1.5)

                    L = X
                    Do Until L > Y
                        cmbShellKneeDepth.Properties.Items.Add(L)
                        L = L + 0.5
                    Loop

                    cmbShellKneeDepth.Text = udtDefault.ShellKneeDepth.ToString

                Case 1
                    Dim dblStart As Integer, dblEnd As Integer
                    ' Mode 1 scales both bounds before CInt and steps by whole units.
                    dblStart = CInt(gdSideseam / 3 * udtGlobal.dUnits)
                    dblEnd = CInt(gdSideseam / 1.5 * udtGlobal.dUnits)

                    L = dblStart
                    Do Until L > dblEnd
                        cmbShellKneeDepth.Properties.Items.Add(L)
                        L = L + 1
                    Loop

                    cmbShellKneeDepth.Text = Math.Round(udtDefault.ShellKneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            ' Shell knee width runs 0 to 5 by 0.25 in mode 0 and 0 to 12.5 by 0.625 in mode 1, 21
            ' items each.
            cmbShellKneeWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    L = 0.0#
                    Do
                        cmbShellKneeWidth.Properties.Items.Add(L)
                        L = L + 0.25
                    Loop Until L > 5

                    cmbShellKneeWidth.Text = udtDefault.ShellKneeWidth.ToString

                Case 1
                    L = 0.0#
                    Do
                        cmbShellKneeWidth.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 0.625
                    Loop Until L > 12.5

                    cmbShellKneeWidth.Text = Math.Round(udtDefault.ShellKneeWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            Dim dblTemp As Double
            ' Takes a quarter of one quarter of the hip circumference plus udtSetting.HipEase.
            ' With a hip of 40 and no ease this gives 2.5, which CInt below turns into 2 under
            ' half-to-even rounding. It is the start of the shell pant length list in both modes.
            dblTemp = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * 0.25

            cmbShellPantLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    Dim X As Integer, Y As Integer
                    X = CInt(dblTemp)
                    ' The pant length list ends at giInseam + 4 and steps by 1. Mode 1 scales both
                    ' bounds and steps by 3.
                    Y = CInt(giInseam + 4)

                    L = X
                    Do Until L > Y
                        cmbShellPantLength.Properties.Items.Add(L)
                        L = L + 1
                    Loop

                    cmbShellPantLength.Text = udtDefault.ShellPantLength.ToString

                Case 1
                    Dim dblStart As Integer, dblEnd As Integer
                    dblStart = CInt(dblTemp * udtGlobal.dUnits)
                    dblEnd = CInt((giInseam + 4) * udtGlobal.dUnits)

                    L = dblStart
                    Do Until L > dblEnd
                        cmbShellPantLength.Properties.Items.Add(L)
                        L = L + 3
                    Loop

                    cmbShellPantLength.Text = CInt(udtDefault.ShellPantLength * udtGlobal.dUnits).ToString
            End Select


            cmbShellPantHemCir.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    Dim iEnd As Integer
                    ' Hem circumference runs from 10 up to the thigh plus 3, rounded to a whole
                    ' number. With a thigh of 22 the list is 10 to 25, 16 items.
                    iEnd = CInt(gdThighCir + 3)

                    L = 10
                    Do Until L > iEnd
                        cmbShellPantHemCir.Properties.Items.Add(L)
                        L = L + 1
                    Loop

                    cmbShellPantHemCir.Text = CInt(udtDefault.ShellPantHemCir).ToString
                Case 1
                    Dim iEnd As Integer
                    ' Mode 1 starts at a fixed 24 and steps by 2 up to the scaled end.
                    iEnd = CInt((gdThighCir + 3) * udtGlobal.dUnits)

                    L = 24
                    Do Until L > iEnd
                        cmbShellPantHemCir.Properties.Items.Add(L)
                        L = L + 2
                    Loop

                    cmbShellPantHemCir.Text = CInt(udtDefault.ShellPantHemCir * udtGlobal.dUnits).ToString
            End Select


            cmbShellSleeveLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    Dim X As Double
                    ' Shell sleeve length runs from 2 up to gdShWrist - 3 in half steps. With a
                    ' value of 23 it adds 2 to 20, 37 items. Mode 1 starts at 5 and steps by 1.25.
                    X = gdShWrist - 3
                    L = 2.0#
                    Do Until L > X
                        cmbShellSleeveLength.Properties.Items.Add(L)
                        L = L + 0.5
                    Loop

                    cmbShellSleeveLength.Text = udtDefault.ShellSleeveLength.ToString

                Case 1
                    L = 5.0#
                    Dim dblEnd As Double
                    dblEnd = Math.Round((gdShWrist - 3) * udtGlobal.dUnits, udtGlobal.RoundUnits)

                    Do Until L > dblEnd
                        cmbShellSleeveLength.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 1.25
                    Loop

                    cmbShellSleeveLength.Text = Math.Round(udtDefault.ShellSleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select


            cmbShellSleeveHemCir.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    Dim dblEnd As Double
                    ' Sleeve hem circumference runs from 4 up to the bicep plus 5, and the end is
                    ' rounded to RoundUnits even in mode 0. With a bicep of 12 the list is 4 to 17
                    ' by 0.5, 27 items.
                    dblEnd = Math.Round(udtMeas.Bicep + 5, udtGlobal.RoundUnits)
                    L = 4.0#
                    Do Until L > dblEnd
                        cmbShellSleeveHemCir.Properties.Items.Add(L)
                        L = L + 0.5
                    Loop

                    cmbShellSleeveHemCir.Text = udtDefault.ShellSleeveHemCir.ToString

                Case 1
                    Dim dblStart As Double, dblEnd As Double
                    ' In mode 1 both the start of 4 and the end are scaled by dUnits, and the step
                    ' is 1.25.
                    dblStart = Math.Round(4 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    dblEnd = Math.Round((udtMeas.Bicep + 5) * udtGlobal.dUnits, udtGlobal.RoundUnits)

                    L = dblStart

                    Do Until L > dblEnd
                        cmbShellSleeveHemCir.Properties.Items.Add(Math.Round(L, 1))
                        L = L + 1.25
                    Loop

                    cmbShellSleeveHemCir.Text = Math.Round(udtDefault.ShellSleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

        Catch ex As Exception
            ' The name of the running method, found through reflection, goes to GeneralError with
            ' the exception; any reporting is left to that call.
            Dim strProcName As String
            strProcName = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub


End Module
