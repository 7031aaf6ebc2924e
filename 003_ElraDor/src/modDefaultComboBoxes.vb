''' <summary>
''' Fills the combo boxes and option buttons of the garment-defaults screen with choice lists and
''' the current default values, in either inch or metric units. Each block follows the same path. It
''' clears a combo, branches on udtGlobal.iUnits, builds the choices by stepping Q from a start
''' value to a bound, then sets Text from the matching udtDefault field. The inch branch shows that
''' field unchanged, while the metric branch multiplies it by udtGlobal.dUnits. Many bounds come
''' from shared measurement state (udtMeas, udtSetting, gdSideseam, gdShWrist, gdThighCir,
''' gdWristCir, giInseam), so those must hold values before a call. LoadDesignDefaultComboBoxes
''' replaces zero length options in udtDefault, which LoadDefaultSheathSkirtSettings later uses to
''' index its buttons.
''' </summary>
Module modDefaultComboBoxes

    'THIS MODULE USED TO SET UP DEFAULT GARMENT DESIGNS

#Region "PRIVATE METHODS"

    ''' <summary>
    ''' Builds the seam allowance, hem width and facing width lists. The metric seam list is a fixed
    ''' set of nine values, and the current metric seam text is chosen by exact comparison with the
    ''' stored inch value. Hem and facing lists are stepped ranges in both unit systems.
    ''' </summary>
    Friend Sub LoadDesignDefaultEaseComboBoxes()
        'LOADS DEFAULT EASE VALUES INTO THE DESIGN BLOCK EASE COMBOBOXES
        Try
            ' Clearing first makes every call rebuild the list instead of appending to items left
            ' from an earlier call.
            cmbSeams.Properties.Items.Clear()
            ' Q is reused by every stepped loop below and is reset before each one. The steps used
            ' here (1/8, 1/4, 1/2) are exact binary fractions, so repeated adding lands exactly on
            ' bounds such as 1.25 and 7.5 with no drift.
            Dim Q As Double
            ' Only 0 and 1 have branches; any other iUnits value matches no case, so the combo
            ' stays empty and its text is not set here.
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = 0
                    ' A Do...Loop Until body runs before its test, so at least one item is always
                    ' added. Here the list is 0, 0.125, ... 1.25, which is 11 entries; after 1.25
                    ' is added Q becomes 1.375, which passes the test and ends the loop.
                    Do
                        cmbSeams.Properties.Items.Add(Q)
                        Q += 1 / 8
                    Loop Until Q > 1.25
                    ' The inch text is the stored double's own string form, so a value that is not
                    ' one of the eighths still shows, just without a matching list entry.
                    cmbSeams.Text = udtDefault.SeamAll.ToString
                Case 1 'METRIC
                    ' The metric seam choices are listed by hand, not stepped, so they do not line
                    ' up evenly with the eighth-inch list.
                    cmbSeams.Properties.Items.Add(0)
                    cmbSeams.Properties.Items.Add(0.3)
                    cmbSeams.Properties.Items.Add(0.6)
                    cmbSeams.Properties.Items.Add(1)
                    cmbSeams.Properties.Items.Add(1.3)
                    cmbSeams.Properties.Items.Add(1.6)
                    cmbSeams.Properties.Items.Add(2)
                    cmbSeams.Properties.Items.Add(2.5)
                    cmbSeams.Properties.Items.Add(3)
                    ' Matching uses exact double equality on the stored inch value. For example,
                    ' 0.375 displays as "1", and both 0.64 and 0.625 display as "1.6". A stored
                    ' value outside these nine cases, such as 0.3, matches nothing and the text is
                    ' left as it was.
                    Select Case udtDefault.SeamAll
                        Case 0
                            cmbSeams.Text = 0.ToString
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
                        Case 1
                            cmbSeams.Text = 3.ToString
                    End Select
            End Select
            cmbHemWidth.Properties.Items.Clear()
            ' A zero hem width is replaced with 2 and written back into udtDefault, so the change
            ' lasts beyond this display and reaches whatever reads udtDefault later.
            If udtDefault.HemWidth = 0 Then udtDefault.HemWidth = 2
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch hem list runs 0.5, 1, ... 3, which is 6 entries.
                    Q = 1 / 2
                    Do
                        cmbHemWidth.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop Until Q > 3
                    cmbHemWidth.Text = udtDefault.HemWidth.ToString
                Case 1 'METRIC
                    ' The metric hem list covers 1.25 to 7.5 in quarter steps, which is 26
                    ' entries. Its range is the inch range times 2.5, but its step is much finer
                    ' than the inch list's.
                    Q = 5 / 4
                    Do
                        cmbHemWidth.Properties.Items.Add(Q)
                        Q += 1 / 4
                    Loop Until Q > 7.5
                    ' The scaled width is rounded to RoundUnits decimals, so its fraction is kept.
                    cmbHemWidth.Text = Math.Round(udtDefault.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString.ToString
            End Select
            cmbFacings.Properties.Items.Clear()
            ' As with the hem width, a zero facing width becomes 2 and is kept in udtDefault.
            If udtDefault.FacingWidth = 0 Then udtDefault.FacingWidth = 2
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch facing list runs 1.5 to 6 by halves, which is 10 entries.
                    Q = 3 / 2
                    Do
                        cmbFacings.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop Until Q > 6
                    cmbFacings.Text = udtDefault.FacingWidth.ToString
                Case 1 'METRIC
                    ' The metric facing list runs 3.75 to 15 by quarters, which is 46 entries.
                    Q = 15 / 4
                    Do
                        cmbFacings.Properties.Items.Add(Q)
                        Q += 1 / 4
                    Loop Until Q > 15
                    cmbFacings.Text = Math.Round(udtDefault.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString.ToString
            End Select
        Catch ex As Exception
            ' The method name comes from reflection so GeneralError can report where the failure
            ' happened. An exception at any step skips every later combo, while combos already
            ' rebuilt keep their new lists.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Sets the design option buttons and fills the remaining design combos. Several lists are
    ''' bounded by body values (udtSetting.HipDepth, gdSideseam, udtMeas.HipCir, udtMeas.Bicep,
    ''' gdShWrist, gdWristCir), so their length depends on the current measurements. With bounds
    ''' below a list's start value, the Do While lists come out empty.
    ''' </summary>
    Friend Sub LoadDesignDefaultComboBoxes()
        'LOAD ALL DESIGN DEFAULT COMBOBOXES
        Dim Q As Double = 0
        Try
            'BEGIN SOME DEFAULTS AT 0, CANNOT BE NEGATIVE
            If udtDefault.PantLengthOption = 0 Then udtDefault.PantLengthOption = 5
            ' Zero length, crotch and waist options are replaced with fixed nonzero choices and
            ' stored back into udtDefault, so the button arrays below are indexed with those
            ' values. FDarts and the two torso dart counts are not replaced, so zero stays a valid
            ' index for their arrays.
            If udtDefault.PantCrotchCut = 0 Then udtDefault.PantCrotchCut = 1
            If udtDefault.SleeveLengthOption = 0 Then udtDefault.SleeveLengthOption = 4
            If udtDefault.SkirtLenOption = 0 Then udtDefault.SkirtLenOption = 2
            If udtDefault.SheathLenOption = 0 Then udtDefault.SheathLenOption = 3
            If udtDefault.WaistFit = 0 Then udtDefault.WaistFit = 1
            'SET BUTTON STATES BASED ON DEFAULT SETTING
            If DSkirtLengthBtns(udtDefault.SkirtLenOption) IsNot Nothing Then DSkirtLengthBtns(udtDefault.SkirtLenOption).Checked = True
            ' The IsNot Nothing test only skips an empty slot. An option value beyond the array's
            ' bounds still throws, which the Catch reports, and the rest of the method is skipped.
            If DSheathLengthBtns(udtDefault.SheathLenOption) IsNot Nothing Then DSheathLengthBtns(udtDefault.SheathLenOption).Checked = True
            If DPantLengthBtns(udtDefault.PantLengthOption) IsNot Nothing Then DPantLengthBtns(udtDefault.PantLengthOption).Checked = True
            If DSleeveLengthBtns(udtDefault.SleeveLengthOption) IsNot Nothing Then DSleeveLengthBtns(udtDefault.SleeveLengthOption).Checked = True
            If DCrotchCutBtns(udtDefault.PantCrotchCut) IsNot Nothing Then DCrotchCutBtns(udtDefault.PantCrotchCut).Checked = True
            If DFDartBtns(udtDefault.FDarts) IsNot Nothing Then DFDartBtns(udtDefault.FDarts).Checked = True
            If DWaistFitBtns(udtDefault.WaistFit) IsNot Nothing Then DWaistFitBtns(udtDefault.WaistFit).Checked = True
            If DFTorsoDartBtns(udtDefault.NumFTorsoDarts) IsNot Nothing Then DFTorsoDartBtns(udtDefault.NumFTorsoDarts).Checked = True
            If DBTorsoDartBtns(udtDefault.NumBTorsoDarts) IsNot Nothing Then DBTorsoDartBtns(udtDefault.NumBTorsoDarts).Checked = True
            ' The centre front extension list is built from the same inch and metric rules as the
            ' centre back extension below, so both offer identical choices.
            cmbCfExtension.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch list runs 0 to 3 by halves, which is 7 entries.
                    Q = 0
                    Do
                        cmbCfExtension.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop Until Q > 3
                    cmbCfExtension.Text = udtDefault.CfExtension.ToString
                Case 1 'METRIC
                    ' The metric list runs 0 to 7.5 by 1.25, again 7 entries. Each metric entry is
                    ' 2.5 times the inch entry at the same position.
                    Q = 0
                    Do
                        ' Only the added copy is rounded to one decimal; Q keeps the exact sum, so
                        ' rounding never accumulates from step to step.
                        cmbCfExtension.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop Until Q > 7.5
                    ' The stored inch value is scaled by dUnits, then rounded to RoundUnits
                    ' decimals for display.
                    cmbCfExtension.Text = Math.Round(CType(udtDefault.CfExtension * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            cmbCbExtension.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = 0
                    Do
                        cmbCbExtension.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop Until Q > 3
                    cmbCbExtension.Text = udtDefault.CbExtension.ToString
                Case 1 'METRIC
                    Q = 0
                    Do
                        cmbCbExtension.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop Until Q > 7.5
                    cmbCbExtension.Text = Math.Round(CType(udtDefault.CbExtension * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            cmbCollar.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch collar list runs 0.5 to 6 by halves, which is 12 entries.
                    Q = 1 / 2
                    Do
                        cmbCollar.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop Until Q > 6
                    cmbCollar.Text = udtDefault.CollarWidth.ToString
                Case 1 'METRIC
                    ' The metric collar list runs 1.25 to 15 by 1.25, also 12 entries.
                    Q = 5 / 4
                    Do
                        cmbCollar.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop Until Q > 15
                    cmbCollar.Text = Math.Round(CType(udtDefault.CollarWidth * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            ' Front and back dart positions are cleared together and filled in one loop, so the
            ' two lists are always identical.
            cmbFDartPosition.Properties.Items.Clear()
            cmbBDartPosition.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch list runs 1 to 8 by quarters, which is 29 entries.
                    Q = 1
                    Do
                        cmbFDartPosition.Properties.Items.Add(Q)
                        cmbBDartPosition.Properties.Items.Add(Q)
                        Q += 1 / 4
                    Loop Until Q > 8
                    cmbFDartPosition.Text = udtDefault.FDartPosition.ToString
                    cmbBDartPosition.Text = udtDefault.BDartPosition.ToString
                Case 1 'METRIC
                    ' The metric list runs 2.5 to 20 by 0.625, also 29 entries. One-decimal
                    ' rounding uses half-to-even, so 3.125 is added as 3.1 and 3.75 as 3.8.
                    Q = 5 / 2
                    Do
                        cmbFDartPosition.Properties.Items.Add(Math.Round(Q, 1))
                        cmbBDartPosition.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 8
                    Loop Until Q > 20
                    cmbFDartPosition.Text = Math.Round(CType(udtDefault.FDartPosition * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
                    cmbBDartPosition.Text = Math.Round(CType(udtDefault.BDartPosition * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            ' The back torso dart uses the same range and step as the dart positions above, in
            ' both units.
            cmbBTorsoDartPosition.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = 1
                    Do
                        cmbBTorsoDartPosition.Properties.Items.Add(Q)
                        Q += 1 / 4
                    Loop Until Q > 8
                    cmbBTorsoDartPosition.Text = udtDefault.BTorsoDartPosition.ToString
                Case 1 'METRIC
                    Q = 5 / 2
                    Do
                        cmbBTorsoDartPosition.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 8
                    Loop Until Q > 20
                    cmbBTorsoDartPosition.Text = Math.Round(CType(udtDefault.BTorsoDartPosition * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            ' The lower dart lengths are limited by the hip depth, while the upper dart lengths
            ' use a fixed short range.
            cmbFLDartLength.Properties.Items.Clear()
            cmbBLDartLength.Properties.Items.Clear()
            cmbFUDartLength.Properties.Items.Clear()
            cmbBUDartLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' Do While tests before adding, so a hip depth under 2 gives no entries. With
                    ' HipDepth 8 the list is 2, 2.25, ... 8, which is 25 entries.
                    Q = 2
                    Do While Q <= udtSetting.HipDepth
                        cmbFLDartLength.Properties.Items.Add(Q)
                        cmbBLDartLength.Properties.Items.Add(Q)
                        Q += 1 / 4
                    Loop
                    cmbFLDartLength.Text = udtDefault.LFDartLength.ToString
                    cmbBLDartLength.Text = udtDefault.LBDartLength.ToString
                    ' Q restarts at zero for the upper darts: 0 to 2 by quarters gives 9 entries.
                    Q = 0
                    Do
                        cmbFUDartLength.Properties.Items.Add(Q)
                        cmbBUDartLength.Properties.Items.Add(Q)
                        Q += 1 / 4
                    Loop Until Q > 2
                    cmbFUDartLength.Text = udtDefault.UFDartLength.ToString
                    cmbBUDartLength.Text = udtDefault.UBDartLength.ToString
                Case 1 'METRIC
                    ' The metric lower list starts at 5 and steps by 0.625 up to the scaled and
                    ' rounded hip depth.
                    Q = 5
                    Do While Q <= Math.Round(CType(udtSetting.HipDepth * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        cmbFLDartLength.Properties.Items.Add(Math.Round(Q, 1))
                        cmbBLDartLength.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 8
                    Loop
                    cmbFLDartLength.Text = Math.Round(CType(udtDefault.LFDartLength * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
                    cmbBLDartLength.Text = Math.Round(CType(udtDefault.LBDartLength * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
                    ' The metric upper list runs 0 to 5 by 0.625, which is 9 entries, the same
                    ' count as the inch list.
                    Q = 0
                    Do
                        cmbFUDartLength.Properties.Items.Add(Math.Round(Q, 1))
                        cmbBUDartLength.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 8
                    Loop Until Q > 5
                    cmbFUDartLength.Text = Math.Round(CType(udtDefault.UFDartLength * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
                    cmbBUDartLength.Text = Math.Round(CType(udtDefault.UBDartLength * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            cmbFlare.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch flare list holds the whole numbers 0 to 15, which is 16 entries.
                    Q = 0
                    Do
                        cmbFlare.Properties.Items.Add(Q)
                        Q += 1
                    Loop Until Q > 15
                    cmbFlare.Text = udtDefault.HemFlare.ToString
                Case 1 'METRIC
                    Q = 0
                    ' CInt rounds the scaled bound to a whole number (halves go to the even
                    ' neighbour), and the metric list steps by 1 up to it.
                    Do While Q <= CInt(15 * udtGlobal.dUnits)
                        cmbFlare.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    ' CInt gives whole-number text, matching the whole-number list entries.
                    cmbFlare.Text = CInt(udtDefault.HemFlare * udtGlobal.dUnits).ToString
            End Select
            cmbFlareDepth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = 0
                    ' The flare depth list runs from 0 up to the side seam in steps of 1. For
                    ' example, gdSideseam 40 gives 41 entries.
                    Do While Q <= gdSideseam
                        cmbFlareDepth.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    cmbFlareDepth.Text = udtDefault.FlareDepth.ToString
                Case 1 'METRIC
                    Q = 0
                    Do While Q <= CInt(gdSideseam * udtGlobal.dUnits)
                        cmbFlareDepth.Properties.Items.Add(Q)
                        Q += 1
                    Loop

                    ' The text goes through RoundQtr, while the list entries are whole numbers, so
                    ' the shown text need not equal any entry.
                    cmbFlareDepth.Text = RoundQtr(CType(udtDefault.FlareDepth * udtGlobal.dUnits, Double)).ToString
            End Select
            ' These buttons are checked a second time, now indexing the arrays without the Nothing
            ' test. An empty slot here throws into the Catch, and every combo after this point
            ' stays unfilled.
            DPantLengthBtns(udtDefault.PantLengthOption).Checked = True
            DFTorsoDartBtns(udtDefault.NumFTorsoDarts).Checked = True
            DBTorsoDartBtns(udtDefault.NumBTorsoDarts).Checked = True
            cmbKneeDepth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' Both ends are rounded with CInt before stepping by halves. For gdSideseam
                    ' 40, 13.33 becomes 13 and 26.67 becomes 27, giving 13, 13.5, ... 27, which is
                    ' 29 entries.
                    Q = CInt(gdSideseam / 3)
                    Do While Q <= CInt(gdSideseam / 1.5)
                        cmbKneeDepth.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop
                    cmbKneeDepth.Text = udtDefault.KneeDepth.ToString
                Case 1 'METRIC
                    ' The metric knee depth range uses the same thirds of the side seam, scaled
                    ' and rounded with CInt, and steps by 1.
                    Q = CInt(gdSideseam / 3 * udtGlobal.dUnits)
                    Do While Q <= CInt(gdSideseam / 1.5 * udtGlobal.dUnits)
                        cmbKneeDepth.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    cmbKneeDepth.Text = Math.Round(CType(udtDefault.KneeDepth * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            cmbKneeWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch knee width list runs 0 to 5 by quarters, which is 21 entries.
                    Q = 0
                    Do
                        cmbKneeWidth.Properties.Items.Add(Q)
                        Q += 1 / 4
                    Loop Until Q > 5
                    cmbKneeWidth.Text = udtDefault.KneeWidth.ToString
                Case 1 'METRIC
                    ' The metric knee width list runs 0 to 12.5 by 0.625, also 21 entries.
                    Q = 0
                    Do
                        cmbKneeWidth.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 8
                    Loop Until Q > 12.5
                    cmbKneeWidth.Text = Math.Round(CType(udtDefault.KneeWidth * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            cmbWaistband.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch waistband list runs 0.5 to 3 by quarters, which is 11 entries.
                    Q = 1 / 2
                    Do
                        cmbWaistband.Properties.Items.Add(Q)
                        Q += 1 / 4
                    Loop Until Q > 3
                    cmbWaistband.Text = udtDefault.WaistbandWidth.ToString
                Case 1 'METRIC
                    ' The metric waistband list steps by 1.25 from 1.25 up to 3 inches scaled by
                    ' dUnits and rounded.
                    Q = 5 / 4
                    Do While Q <= Math.Round(CType(3 * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        cmbWaistband.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop
                    cmbWaistband.Text = Math.Round(CType(udtDefault.WaistbandWidth * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            cmbPantFlare.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch pant flare list holds the whole numbers 3 to 10, which is 8
                    ' entries.
                    Q = 3
                    Do
                        cmbPantFlare.Properties.Items.Add(Q)
                        Q += 1
                    Loop Until Q > 10
                    cmbPantFlare.Text = udtDefault.PantFlare.ToString
                Case 1 'METRIC
                    ' In metric both ends are scaled and rounded with CInt, and the list steps by
                    ' 2.
                    Q = CInt(3 * udtGlobal.dUnits)
                    Do While Q <= CInt(10 * udtGlobal.dUnits)
                        cmbPantFlare.Properties.Items.Add(Q)
                        Q += 2
                    Loop
                    cmbPantFlare.Text = CInt(udtDefault.PantFlare * udtGlobal.dUnits).ToString
            End Select
            cmbPktOpen.Properties.Items.Clear()
            cmbPktDepth.Properties.Items.Clear()
            cmbPktBag.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0  'INCHES:
                    Q = 1
                    ' The pocket opening is limited to one eighth of hip circumference plus
                    ' udtDefault.HipEase, less 1. With HipCir 40 and ease 2 the bound is 4.25,
                    ' giving 1 to 4 by halves, which is 7 entries.
                    Do While Q <= (udtMeas.HipCir + udtDefault.HipEase) / 8 - 1
                        cmbPktOpen.Properties.Items.Add(Math.Round(Q, 2))
                        Q += 1 / 2
                    Loop
                    ' The hip depth is rounded before dividing by 4, so the division itself keeps
                    ' its fraction. With HipDepth 8 the list runs 2 to 7.5 by quarters, which is
                    ' 23 entries.
                    Q = CInt(udtSetting.HipDepth) / 4
                    Do While Q <= CInt(udtSetting.HipDepth) - 1 / 2
                        cmbPktDepth.Properties.Items.Add(Math.Round(Q, 2))
                        Q += 1 / 4
                    Loop
                    Q = 1
                    ' The bag limit uses udtDefault.HipDepth rather than udtSetting.HipDepth. With
                    ' 8 the bound is 6 and the list runs 1 to 6 by quarters (21 entries); at 13.5,
                    ' CInt(0.5) is 0 and no entries are added.
                    Do While Q <= CInt(14 - udtDefault.HipDepth)
                        cmbPktBag.Properties.Items.Add(Math.Round(Q, 2))
                        Q += 1 / 4
                    Loop
                    ' All three pocket texts are set after their lists, showing the stored inch
                    ' values unchanged.
                    cmbPktOpen.Text = udtDefault.PktOpen.ToString
                    cmbPktDepth.Text = udtDefault.PktDepth.ToString
                    cmbPktBag.Text = udtDefault.BagDepth.ToString
                Case 1  'METRIC:
                    Q = 5 / 2
                    ' The metric opening list is fixed at 2.5 to 7.5 by 1.25 (5 entries) and does
                    ' not depend on hip size.
                    Do
                        cmbPktOpen.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop Until Q > 7.5
                    ' The metric depth starts at one third of udtDefault.HipDepth, scaled and
                    ' rounded, and steps by 1 up to the scaled depth less one inch.
                    Q = Math.Round(CType(udtDefault.HipDepth / 3 * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                    Do While Q <= Math.Round(CType((udtDefault.HipDepth - 1) * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        cmbPktDepth.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 1
                    Loop
                    ' The metric bag list starts at 3 and steps by halves up to the scaled
                    ' remainder of 14 less udtDefault.HipDepth.
                    Q = 3
                    Do While Q <= CInt((14 - udtDefault.HipDepth) * udtGlobal.dUnits)
                        cmbPktBag.Properties.Items.Add(Math.Round(Q, 2))
                        Q += 1 / 2
                    Loop
                    cmbPktOpen.Text = Math.Round(CType(udtDefault.PktOpen * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
                    cmbPktDepth.Text = Math.Round(CType(udtDefault.PktDepth * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
                    cmbPktBag.Text = Math.Round(CType(udtDefault.BagDepth * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            ' This indexes the array directly, without the Nothing test used earlier, so an empty
            ' slot throws into the Catch.
            DSleeveLengthBtns(udtDefault.SleeveLengthOption).Checked = True
            cmbSleeveElbowCir.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch elbow circumference list runs from half the bicep, rounded with
                    ' CInt, up to bicep plus 3 by halves. With Bicep 12 that is 6 to 15, which is
                    ' 19 entries.
                    Q = CInt(udtMeas.Bicep / 2)
                    Do While Q <= udtMeas.Bicep + 3
                        cmbSleeveElbowCir.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop
                    cmbSleeveElbowCir.Text = udtDefault.SleeveElbowCir.ToString
                Case 1 'METRIC
                    ' In metric, Q steps by 0.5 from the scaled half-bicep, and each added entry
                    ' is passed through RoundQtr.
                    Q = Math.Round(CType(udtMeas.Bicep / 2 * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                    Do While Q <= Math.Round(CType((udtMeas.Bicep + 3) * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        cmbSleeveElbowCir.Properties.Items.Add(RoundQtr(Q))
                        Q += 1 / 2
                    Loop
                    cmbSleeveElbowCir.Text = RoundQtr(CType(udtDefault.SleeveElbowCir * udtGlobal.dUnits, Double)).ToString
            End Select
            cmbSleeveElbowDepth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = 3
                    ' The inch limit is the shoulder-to-wrist length less 10, rounded. With
                    ' gdShWrist 23 the list is 3 to 13, which is 11 entries.
                    Do While Q <= CInt(gdShWrist - 10)
                        cmbSleeveElbowDepth.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    cmbSleeveElbowDepth.Text = udtDefault.SleeveElbowDepth.ToString
                Case 1 'METRIC
                    Q = 7
                    ' The metric limit subtracts 8 rather than 10 before scaling, and each entry
                    ' goes through RoundQtr.
                    Do While Q <= Math.Round(CType(CInt(gdShWrist - 8) * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        cmbSleeveElbowDepth.Properties.Items.Add(RoundQtr(Q))
                        Q += 1
                    Loop
                    ' CInt gives whole-number text for the metric elbow depth.
                    cmbSleeveElbowDepth.Text = CInt(udtDefault.SleeveElbowDepth * udtGlobal.dUnits).ToString
            End Select
            cmbSleeveHemWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch sleeve hem list matches the body hem inch list: 0.5 to 3 by halves,
                    ' 6 entries.
                    Q = 1 / 2
                    Do
                        cmbSleeveHemWidth.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop Until Q > 3
                    cmbSleeveHemWidth.Text = udtDefault.SleeveHemWidth.ToString
                Case 1 'METRIC
                    ' The metric sleeve hem list starts at half an inch scaled and rounded, then
                    ' steps by 1 up to 3 inches scaled.
                    Q = Math.Round(CType(1 / 2 * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                    Do While Q <= Math.Round(CType(3 * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        cmbSleeveHemWidth.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 1
                    Loop
                    cmbSleeveHemWidth.Text = Math.Round(CType(udtDefault.SleeveHemWidth * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            cmbSleeveCapHeight.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' Sleeve cap height may be negative. The inch list runs -3 to 3 by quarters,
                    ' which is 25 entries including 0.
                    Q = -3
                    Do
                        cmbSleeveCapHeight.Properties.Items.Add(Q)
                        Q += 1 / 4
                    Loop Until Q > 3
                    cmbSleeveCapHeight.Text = udtDefault.SleeveCapHeight.ToString
                Case 1 'METRIC
                    ' The metric cap list runs -7.5 to 7.5 by 0.625, also 25 entries.
                    Q = -7.5
                    Do
                        cmbSleeveCapHeight.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 8
                    Loop Until Q > 7.5
                    cmbSleeveCapHeight.Text = Math.Round(CType(udtDefault.SleeveCapHeight * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            cmbSleeveCuffWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch cuff width list runs 0.5 to 5 by halves, which is 10 entries.
                    Q = 1 / 2
                    Do
                        cmbSleeveCuffWidth.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop Until Q > 5
                    cmbSleeveCuffWidth.Text = udtDefault.SleeveCuffWidth.ToString
                Case 1 'METRIC
                    ' The metric cuff width list runs 1.25 to 12.5 by 1.25, also 10 entries.
                    Q = 5 / 4
                    Do
                        cmbSleeveCuffWidth.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop Until Q > 12.5
                    cmbSleeveCuffWidth.Text = Math.Round(CType(udtDefault.SleeveCuffWidth * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            cmbSleeveCuffLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The cuff length list starts at the wrist circumference exactly, with no
                    ' rounding, and rises by halves to bicep plus 3. If the wrist value exceeds
                    ' that bound, Do While adds nothing.
                    Q = gdWristCir
                    Do While Q <= udtMeas.Bicep + 3
                        cmbSleeveCuffLength.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop
                    cmbSleeveCuffLength.Text = udtDefault.SleeveCuffLength.ToString
                Case 1 'METRIC
                    ' The metric cuff list starts at the scaled wrist circumference and steps by
                    ' 1.25.
                    Q = Math.Round(CType(gdWristCir * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                    Do While Q <= Math.Round(CType((udtMeas.Bicep + 3) * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        cmbSleeveCuffLength.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop
                    cmbSleeveCuffLength.Text = Math.Round(CType(udtDefault.SleeveCuffLength * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Fills the frmDefaults pant length and hem combos and the sleeve length and hem combos. All
    ''' five pant lengths (ankle, Bermuda, capri, knee, shorts) share one length rule and one hem
    ''' rule, and the four sleeve lengths share closely matching rules. Only the stored field shown
    ''' as Text differs between them.
    ''' </summary>
    Friend Sub LoadDefaultSleevePantSettings()
        'LOADS DEFAULT VALUES INTO SLEEVE AND PANT COMBOBOXES
        Dim iMinLen As Double = 0
        Dim Q As Double = 0
        Try
            ' The minimum pant length is one sixteenth of hip circumference plus
            ' udtSetting.HipEase, held as a Double. For example, 38 plus 2 gives 2.5.
            iMinLen = (udtMeas.HipCir + udtSetting.HipEase) / 4 * 1 / 4
            frmDefaults.cmbPantAnkle.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' CInt rounds halves to even, so 2.5 starts the list at 2. With giInseam 30
                    ' the list runs 2 to 34 by ones, which is 33 entries.
                    Q = CInt(iMinLen)
                    Do While Q <= giInseam + 4
                        frmDefaults.cmbPantAnkle.Properties.Items.Add(Q)
                        Q = Q + 1
                    Loop
                    frmDefaults.cmbPantAnkle.Text = udtDefault.PantAnkleLen.ToString
                Case 1 'METRIC
                    ' The metric list scales both ends, rounds them with CInt, and steps by 3.
                    Q = CInt(iMinLen * udtGlobal.dUnits)
                    Do While Q <= CInt((giInseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbPantAnkle.Properties.Items.Add(Q)
                        Q = Q + 3
                    Loop
                    frmDefaults.cmbPantAnkle.Text = CInt(udtDefault.PantAnkleLen * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbPantAnkleHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch hem list runs from 10 to the thigh circumference plus 3, rounded.
                    ' With gdThighCir 22 that is 10 to 25, which is 16 entries.
                    Q = 10
                    Do While Q <= CInt(gdThighCir + 3)
                        frmDefaults.cmbPantAnkleHem.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    ' CInt drops any fraction from the shown hem, so a stored 14.5 displays as 14
                    ' (halves go to even).
                    frmDefaults.cmbPantAnkleHem.Text = CInt(udtDefault.PantAnkleHem).ToString
                Case 1 'METRIC
                    ' The metric hem list starts at a fixed 24, not a scaled value, and steps by
                    ' 2.
                    Q = 12 * 2
                    Do While Q <= CInt((gdThighCir + 3) * udtGlobal.dUnits)
                        frmDefaults.cmbPantAnkleHem.Properties.Items.Add(Q)
                        Q += 2
                    Loop
                    frmDefaults.cmbPantAnkleHem.Text = CInt(udtDefault.PantAnkleHem * udtGlobal.dUnits).ToString
            End Select
            ' The Bermuda, capri, knee and shorts blocks below repeat the ankle length and ankle
            ' hem rules exactly; only the target control and the udtDefault field change.
            frmDefaults.cmbPantBermuda.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = CInt(iMinLen)
                    Do While Q <= giInseam + 4
                        frmDefaults.cmbPantBermuda.Properties.Items.Add(Q)
                        Q = Q + 1
                    Loop
                    frmDefaults.cmbPantBermuda.Text = udtDefault.PantBermudaLen.ToString
                Case 1 'METRIC
                    Q = CInt(iMinLen * udtGlobal.dUnits)
                    Do While Q <= CInt((giInseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbPantBermuda.Properties.Items.Add(Q)
                        Q = Q + 3
                    Loop
                    frmDefaults.cmbPantBermuda.Text = CInt(udtDefault.PantBermudaLen * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbPantBermudaHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = 10
                    Do While Q <= CInt(gdThighCir + 3)
                        frmDefaults.cmbPantBermudaHem.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    frmDefaults.cmbPantBermudaHem.Text = CInt(udtDefault.PantBermudaHem).ToString
                Case 1 'METRIC
                    Q = 12 * 2
                    Do While Q <= CInt((gdThighCir + 3) * udtGlobal.dUnits)
                        frmDefaults.cmbPantBermudaHem.Properties.Items.Add(Q)
                        Q += 2
                    Loop
                    frmDefaults.cmbPantBermudaHem.Text = CInt(udtDefault.PantBermudaHem * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbPantCapri.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = CInt(iMinLen)
                    Do While Q <= giInseam + 4
                        frmDefaults.cmbPantCapri.Properties.Items.Add(Q)
                        Q = Q + 1
                    Loop
                    frmDefaults.cmbPantCapri.Text = udtDefault.PantCapriLen.ToString
                Case 1 'METRIC
                    Q = CInt(iMinLen * udtGlobal.dUnits)
                    Do While Q <= CInt((giInseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbPantCapri.Properties.Items.Add(Q)
                        Q = Q + 3
                    Loop
                    frmDefaults.cmbPantCapri.Text = CInt(udtDefault.PantCapriLen * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbPantCapriHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = 10
                    Do While Q <= CInt(gdThighCir + 3)
                        frmDefaults.cmbPantCapriHem.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    frmDefaults.cmbPantCapriHem.Text = CInt(udtDefault.PantCapriHem).ToString
                Case 1 'METRIC
                    Q = 12 * 2
                    Do While Q <= CInt((gdThighCir + 3) * udtGlobal.dUnits)
                        frmDefaults.cmbPantCapriHem.Properties.Items.Add(Q)
                        Q += 2
                    Loop
                    frmDefaults.cmbPantCapriHem.Text = CInt(udtDefault.PantCapriHem * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbPantKnee.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = CInt(iMinLen)
                    Do While Q <= giInseam + 4
                        frmDefaults.cmbPantKnee.Properties.Items.Add(Q)
                        Q = Q + 1
                    Loop
                    frmDefaults.cmbPantKnee.Text = udtDefault.PantKneeLen.ToString
                Case 1 'METRIC
                    Q = CInt((iMinLen) * udtGlobal.dUnits)
                    Do While Q <= CInt((giInseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbPantKnee.Properties.Items.Add(Q)
                        Q = Q + 3
                    Loop
                    frmDefaults.cmbPantKnee.Text = CInt(udtDefault.PantKneeLen * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbPantKneeHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = 10
                    Do While Q <= CInt(gdThighCir + 3)
                        frmDefaults.cmbPantKneeHem.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    frmDefaults.cmbPantKneeHem.Text = CInt(udtDefault.PantKneeHem).ToString
                Case 1 'METRIC
                    Q = 12 * 2
                    Do While Q <= CInt((gdThighCir + 3) * udtGlobal.dUnits)
                        frmDefaults.cmbPantKneeHem.Properties.Items.Add(Q)
                        Q += 2
                    Loop
                    frmDefaults.cmbPantKneeHem.Text = CInt(udtDefault.PantKneeHem * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbPantShorts.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = CInt(iMinLen)
                    Do While Q <= giInseam + 4
                        frmDefaults.cmbPantShorts.Properties.Items.Add(Q)
                        Q = Q + 1
                    Loop
                    frmDefaults.cmbPantShorts.Text = udtDefault.PantShortsLen.ToString
                Case 1 'METRIC
                    Q = CInt(iMinLen * udtGlobal.dUnits)
                    Do While Q <= CInt((giInseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbPantShorts.Properties.Items.Add(Q)
                        Q = Q + 3
                    Loop
                    frmDefaults.cmbPantShorts.Text = CInt(udtDefault.PantShortsLen * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbPantShortsHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = 10
                    Do While Q <= CInt(gdThighCir + 3)
                        frmDefaults.cmbPantShortsHem.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    frmDefaults.cmbPantShortsHem.Text = CInt(udtDefault.PantShortsHem).ToString
                Case 1 'METRIC
                    Q = 12 * 2
                    Do While Q <= CInt((gdThighCir + 3) * udtGlobal.dUnits)
                        frmDefaults.cmbPantShortsHem.Properties.Items.Add(Q)
                        Q += 2
                    Loop
                    frmDefaults.cmbPantShortsHem.Text = CInt(udtDefault.PantShortsHem * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbSleeveShort.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch short sleeve list runs 2 to shoulder-to-wrist plus 2 by halves.
                    ' With gdShWrist 23 that is 2 to 25, which is 47 entries.
                    Q = 2
                    Do While Q <= gdShWrist + 2
                        frmDefaults.cmbSleeveShort.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop
                    frmDefaults.cmbSleeveShort.Text = udtDefault.SleeveShortLen.ToString
                Case 1 'METRIC
                    ' The metric short sleeve list starts at a fixed 5 and steps by 1.25 up to the
                    ' scaled bound.
                    Q = 5
                    Do While Q <= Math.Round(CType((gdShWrist + 2) * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        frmDefaults.cmbSleeveShort.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop
                    frmDefaults.cmbSleeveShort.Text = Math.Round(CType(udtDefault.SleeveShortLen * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            frmDefaults.cmbSleeveShortHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The inch sleeve hem list runs 4 to bicep plus 5 by halves, with the bound
                    ' rounded to RoundUnits even in inches. With Bicep 12 that is 4 to 17, which
                    ' is 27 entries.
                    Q = 4
                    Do While Q <= Math.Round(CType(udtMeas.Bicep + 5, Double), udtGlobal.RoundUnits)
                        frmDefaults.cmbSleeveShortHem.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop
                    frmDefaults.cmbSleeveShortHem.Text = udtDefault.SleeveShortHem.ToString
                Case 1 'METRIC
                    ' The metric sleeve hem list starts at 4 inches scaled and rounded, then steps
                    ' by 1.25.
                    Q = Math.Round(CType(4 * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                    Do While Q <= Math.Round(CType((udtMeas.Bicep + 5) * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        frmDefaults.cmbSleeveShortHem.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop
                    frmDefaults.cmbSleeveShortHem.Text = Math.Round(CType(udtDefault.SleeveShortHem * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            ' The elbow and three-quarter sleeve length and hem blocks repeat the short sleeve
            ' rules exactly.
            frmDefaults.cmbSleeveElbowLen.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = 2
                    Do While Q <= gdShWrist + 2
                        frmDefaults.cmbSleeveElbowLen.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop
                    frmDefaults.cmbSleeveElbowLen.Text = udtDefault.SleeveElbowLen.ToString
                Case 1 'METRIC
                    Q = 5
                    Do While Q <= Math.Round(CType((gdShWrist + 2) * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        frmDefaults.cmbSleeveElbowLen.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop
                    frmDefaults.cmbSleeveElbowLen.Text = Math.Round(CType(udtDefault.SleeveElbowLen * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            frmDefaults.cmbSleeveElbowHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = 4
                    Do While Q <= Math.Round(CType(udtMeas.Bicep + 5, Double), udtGlobal.RoundUnits)
                        frmDefaults.cmbSleeveElbowHem.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop
                    frmDefaults.cmbSleeveElbowHem.Text = udtDefault.SleeveElbowHem.ToString
                Case 1 'METRIC
                    Q = Math.Round(CType(4 * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                    Do While Q <= Math.Round(CType((udtMeas.Bicep + 5) * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        frmDefaults.cmbSleeveElbowHem.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop
                    frmDefaults.cmbSleeveElbowHem.Text = Math.Round(CType(udtDefault.SleeveElbowHem * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            frmDefaults.cmbSleeveThree.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = 2
                    Do While Q <= gdShWrist + 2
                        frmDefaults.cmbSleeveThree.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop
                    frmDefaults.cmbSleeveThree.Text = udtDefault.SleeveThreeQtrLen.ToString
                Case 1 'METRIC
                    Q = 5
                    Do While Q <= Math.Round(CType((gdShWrist + 2) * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        frmDefaults.cmbSleeveThree.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop
                    frmDefaults.cmbSleeveThree.Text = Math.Round(CType(udtDefault.SleeveThreeQtrLen * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            frmDefaults.cmbSleeveThreeHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = 4
                    Do While Q <= Math.Round(CType(udtMeas.Bicep + 5, Double), udtGlobal.RoundUnits)
                        frmDefaults.cmbSleeveThreeHem.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop
                    frmDefaults.cmbSleeveThreeHem.Text = udtDefault.SleeveThreeQtrHem.ToString
                Case 1 'METRIC
                    Q = Math.Round(CType(4 * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                    Do While Q <= Math.Round(CType((udtMeas.Bicep + 5) * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        frmDefaults.cmbSleeveThreeHem.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop
                    frmDefaults.cmbSleeveThreeHem.Text = Math.Round(CType(udtDefault.SleeveThreeQtrHem * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            frmDefaults.cmbSleeveWrist.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The wrist length list stops 3 below the shoulder-to-wrist length instead of
                    ' 2 above it. With gdShWrist 23 the list is 2 to 20, which is 37 entries.
                    Q = 2
                    Do While Q <= gdShWrist - 3
                        frmDefaults.cmbSleeveWrist.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop
                    frmDefaults.cmbSleeveWrist.Text = udtDefault.SleeveWristLen.ToString
                Case 1 'METRIC
                    Q = 5
                    Do While Q <= Math.Round(CType((gdShWrist - 3) * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        frmDefaults.cmbSleeveWrist.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop
                    frmDefaults.cmbSleeveWrist.Text = Math.Round(CType(udtDefault.SleeveWristLen * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
            ' The wrist hem list uses the same bicep-based rule as the other sleeve hems.
            frmDefaults.cmbSleeveWristHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = 4
                    Do While Q <= Math.Round(CType(udtMeas.Bicep + 5, Double), udtGlobal.RoundUnits)
                        frmDefaults.cmbSleeveWristHem.Properties.Items.Add(Q)
                        Q += 1 / 2
                    Loop
                    frmDefaults.cmbSleeveWristHem.Text = udtDefault.SleeveWristHem.ToString
                Case 1 'METRIC
                    Q = Math.Round(CType(4 * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                    Do While Q <= Math.Round(CType((udtMeas.Bicep + 5) * udtGlobal.dUnits, Double), udtGlobal.RoundUnits)
                        frmDefaults.cmbSleeveWristHem.Properties.Items.Add(Math.Round(Q, 1))
                        Q += 5 / 4
                    Loop
                    frmDefaults.cmbSleeveWristHem.Text = Math.Round(CType(udtDefault.SleeveWristHem * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End Select
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Fills the frmDefaults skirt and sheath length combos, then checks the two length-option
    ''' buttons. Q is an Integer here, so every entry is a whole number. The step is 1 in inches and
    ''' 3 in metric. Skirt lengths run from hip depth to side seam plus 4. Sheath lengths add the Cb
    ''' measurement, and the shown sheath text is Cb plus the stored length.
    ''' </summary>
    Friend Sub LoadDefaultSheathSkirtSettings()
        'LOADS DEFAULT VALUES INTO SHEATH AND SKIRT COMBOBOXES
        Dim Q As Integer
        Try
            frmDefaults.cmbSkirtMini.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' With HipDepth 8 and gdSideseam 40, each skirt list runs 8 to 44, which is 37
                    ' entries.
                    Q = CInt(udtSetting.HipDepth)
                    Do While Q <= CInt(gdSideseam + 4)
                        frmDefaults.cmbSkirtMini.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    frmDefaults.cmbSkirtMini.Text = udtDefault.SkirtMiniLen.ToString
                Case 1 'METRIC
                    ' The metric skirt list scales both ends, rounds them with CInt, and steps by
                    ' 3.
                    Q = CInt(udtSetting.HipDepth * udtGlobal.dUnits)
                    Do While Q <= CInt((gdSideseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbSkirtMini.Properties.Items.Add(Q)
                        Q += 3
                    Loop
                    frmDefaults.cmbSkirtMini.Text = CInt(udtDefault.SkirtMiniLen * udtGlobal.dUnits).ToString
            End Select
            ' The knee, midi, maxi and floor skirt blocks repeat the mini rule exactly, each
            ' showing its own stored length.
            frmDefaults.cmbSkirtKnee.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = CInt(udtSetting.HipDepth)
                    Do While Q <= CInt(gdSideseam + 4)
                        frmDefaults.cmbSkirtKnee.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    frmDefaults.cmbSkirtKnee.Text = udtDefault.SkirtKneeLen.ToString
                Case 1 'METRIC
                    Q = CInt(udtSetting.HipDepth * udtGlobal.dUnits)
                    Do While Q <= CInt((gdSideseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbSkirtKnee.Properties.Items.Add(Q)
                        Q += 3
                    Loop
                    frmDefaults.cmbSkirtKnee.Text = CInt(udtDefault.SkirtKneeLen * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbSkirtMidi.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = CInt(udtSetting.HipDepth)
                    Do While Q <= CInt(gdSideseam + 4)
                        frmDefaults.cmbSkirtMidi.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    frmDefaults.cmbSkirtMidi.Text = udtDefault.SkirtMidiLen.ToString
                Case 1 'METRIC
                    Q = CInt(udtSetting.HipDepth * udtGlobal.dUnits)
                    Do While Q <= CInt((gdSideseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbSkirtMidi.Properties.Items.Add(Q)
                        Q += 3
                    Loop
                    frmDefaults.cmbSkirtMidi.Text = CInt(udtDefault.SkirtMidiLen * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbSkirtMaxi.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = CInt(udtSetting.HipDepth)
                    Do While Q <= CInt(gdSideseam + 4)
                        frmDefaults.cmbSkirtMaxi.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    frmDefaults.cmbSkirtMaxi.Text = udtDefault.SkirtMaxiLen.ToString
                Case 1 'METRIC
                    Q = CInt(udtSetting.HipDepth * udtGlobal.dUnits)
                    Do While Q <= CInt((gdSideseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbSkirtMaxi.Properties.Items.Add(Q)
                        Q += 3
                    Loop
                    frmDefaults.cmbSkirtMaxi.Text = CInt(udtDefault.SkirtMaxiLen * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbSkirtFloor.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = CInt(udtSetting.HipDepth)
                    Do While Q <= CInt(gdSideseam + 4)
                        frmDefaults.cmbSkirtFloor.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    frmDefaults.cmbSkirtFloor.Text = udtDefault.SkirtFloorLen.ToString
                Case 1 'METRIC
                    Q = CInt(udtSetting.HipDepth * udtGlobal.dUnits)
                    Do While Q <= CInt((gdSideseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbSkirtFloor.Properties.Items.Add(Q)
                        Q += 3
                    Loop
                    frmDefaults.cmbSkirtFloor.Text = CInt(udtDefault.SkirtFloorLen * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbSheathBlouse.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    ' The sheath list starts at Cb, rounded, plus a third of the hip depth. With
                    ' Cb 16 and HipDepth 8, CInt(18.67) is 19 and the end is 60, which is 42
                    ' entries.
                    Q = CInt(CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    Do While Q <= CInt(CInt(udtMeas.Cb) + gdSideseam + 4)
                        frmDefaults.cmbSheathBlouse.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    ' The stored sheath length is added to the rounded Cb, so a stored 10 with Cb
                    ' 16 displays as 26.
                    frmDefaults.cmbSheathBlouse.Text = (CInt(udtMeas.Cb) + udtDefault.SheathShortLen).ToString
                Case 1 'METRIC
                    ' In metric, Cb and the offset are summed before scaling and a single CInt, so
                    ' Cb is not rounded on its own.
                    Q = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    Do While Q <= CInt((udtMeas.Cb + gdSideseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbSheathBlouse.Properties.Items.Add(Q)
                        Q += 3
                    Loop
                    frmDefaults.cmbSheathBlouse.Text = CInt((udtMeas.Cb + udtDefault.SheathShortLen) * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbSheathMini.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = CInt(CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    Do While Q <= CInt(CInt(udtMeas.Cb) + gdSideseam + 4)
                        frmDefaults.cmbSheathMini.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    frmDefaults.cmbSheathMini.Text = (CInt(udtMeas.Cb) + udtDefault.SheathMiniLen).ToString
                Case 1 'METRIC
                    Q = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    Do While Q <= CInt((udtMeas.Cb + gdSideseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbSheathMini.Properties.Items.Add(Q)
                        Q += 3
                    Loop
                    frmDefaults.cmbSheathMini.Text = CInt((udtMeas.Cb + udtDefault.SheathMiniLen) * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbSheathKnee.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = CInt(CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    Do While Q <= CInt(CInt(udtMeas.Cb) + gdSideseam + 4)
                        frmDefaults.cmbSheathKnee.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    frmDefaults.cmbSheathKnee.Text = (CInt(udtMeas.Cb) + udtDefault.SheathKneeLen).ToString
                Case 1 'METRIC
                    Q = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    Do While Q <= CInt((udtMeas.Cb + gdSideseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbSheathKnee.Properties.Items.Add(Q)
                        Q += 3
                    Loop
                    frmDefaults.cmbSheathKnee.Text = CInt((udtMeas.Cb + udtDefault.SheathKneeLen) * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbSheathMidi.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = CInt(CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    Do While Q <= CInt(CInt(udtMeas.Cb) + gdSideseam + 4)
                        frmDefaults.cmbSheathMidi.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    frmDefaults.cmbSheathMidi.Text = (CInt(udtMeas.Cb) + udtDefault.SheathMidiLen).ToString
                Case 1 'METRIC
                    ' This metric start rounds Cb to a whole number before adding the offset and
                    ' scaling, unlike the other sheath metric starts.
                    Q = CInt((CInt(udtMeas.Cb) + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    Do While Q <= CInt((udtMeas.Cb + gdSideseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbSheathMidi.Properties.Items.Add(Q)
                        Q += 3
                    Loop
                    frmDefaults.cmbSheathMidi.Text = CInt((udtMeas.Cb + udtDefault.SheathMidiLen) * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbSheathMaxi.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = CInt(CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    Do While Q <= CInt(CInt(udtMeas.Cb) + gdSideseam + 4)
                        frmDefaults.cmbSheathMaxi.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    frmDefaults.cmbSheathMaxi.Text = (CInt(udtMeas.Cb) + udtDefault.SheathMaxiLen).ToString
                Case 1 'METRIC
                    Q = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    Do While Q <= CInt((udtMeas.Cb + gdSideseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbSheathMaxi.Properties.Items.Add(Q)
                        Q += 3
                    Loop
                    frmDefaults.cmbSheathMaxi.Text = CInt((udtMeas.Cb + udtDefault.SheathMaxiLen) * udtGlobal.dUnits).ToString
            End Select
            frmDefaults.cmbSheathFloor.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    Q = CInt(CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    Do While Q <= CInt(CInt(udtMeas.Cb) + gdSideseam + 4)
                        frmDefaults.cmbSheathFloor.Properties.Items.Add(Q)
                        Q += 1
                    Loop
                    frmDefaults.cmbSheathFloor.Text = (CInt(udtMeas.Cb) + udtDefault.SheathFloorLen).ToString
                Case 1 'METRIC
                    Q = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    Do While Q <= CInt((udtMeas.Cb + gdSideseam + 4) * udtGlobal.dUnits)
                        frmDefaults.cmbSheathFloor.Properties.Items.Add(Q)
                        Q += 3
                    Loop
                    frmDefaults.cmbSheathFloor.Text = CInt((udtMeas.Cb + udtDefault.SheathFloorLen) * udtGlobal.dUnits).ToString
            End Select
            ' The buttons are indexed by the stored sheath and skirt options with no Nothing test.
            ' This method does not replace a zero option; LoadDesignDefaultComboBoxes does that.
            DSheathLengthBtns(udtDefault.SheathLenOption).Checked = True
            DSkirtLengthBtns(udtDefault.SkirtLenOption).Checked = True
        Catch ex As Exception
            ' Any failure above is reported under this method's name, and combos filled before the
            ' failure keep their lists.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally

        End Try

    End Sub

#End Region

End Module
