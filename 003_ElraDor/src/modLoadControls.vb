''' <summary>
''' Copies a loaded style's stored values back into the form's controls, with one loader per garment
''' family: sloper, blouse, dress, jumpsuit, pant, skirt and accessories. Each loader raises
''' gbLoadStyle and then writes values from udtSetting, udtMeas, udtStyle, udtStyleText and
''' udtAccess into combo boxes, spin edits, list boxes, check boxes and indexed option-button
''' groups. It then calls UpdateStyle and lowers the flag. Most lengths pass through one
''' scale-and-round step (stored value times udtGlobal.dUnits, rounded to udtGlobal.RoundUnits
''' digits), while a few are made whole numbers with CInt. The upper-body loaders also split
''' NeckPoint and ShoulderPoint into front and back values before refreshing the related combos. Any
''' exception ends the load early, clears the flag and goes to GeneralError with the loader's name.
''' </summary>
Module modLoadControls
    'Load the controls onto form with upadted settings...used to when style file is loaded
    Friend Sub LoadSloperControls()
        ' Every assignment below runs inside this one Try, so the first exception stops the rest
        ' of the loader. Controls not yet reached keep whatever they showed before, and neither
        ' the neck and shoulder split nor UpdateStyle runs.
        Try
            ' The flag is raised before any control is touched and stays True until the last step.
            ' Any handler set off synchronously by a Text, SelectedIndex or Checked change below,
            ' and UpdateStyle itself, can read gbLoadStyle to tell a style load from a user edit.
            gbLoadStyle = True
            ' StretchType is used directly as the list position, so it must fall within the items
            ' of cmbStretch. For a standard ComboBox, -1 clears the selection and an index past
            ' the item count throws, which ends the load in the Catch.
            cmbStretch.SelectedIndex = udtSetting.StretchType
            ' Stored lengths are scaled by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits
            ' decimal places before display, the pattern the measured combos in this module
            ' follow. With dUnits 2 and RoundUnits 1, a stored 1.37 becomes 2.74 and shows as 2.7.
            ' Math.Round rounds halves to the even digit, so 1.125 gives 2.25 and shows as 2.2.
            ' ToString uses the current culture, so the decimal separator follows the machine's
            ' regional settings.
            cmbBraSize.Text = (Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSsMove.Text = (Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPantHemMove.Text = (Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCfDrop.Text = (Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCbDrop.Text = (Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSsDrop.Text = (Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFCrotchExt.Text = (Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBCrotchExt.Text = (Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipShape.Text = (Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbLowWaist.Text = (Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipDepth.Text = (Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' BustDepth and BustPoint come from the measurement record udtMeas, not from
            ' udtSetting. These two combos therefore show body measurements through the same
            ' scale-and-round step as the style settings around them.
            cmbShldBustPt.Text = (Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBustPt.Text = (Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSeams.Text = (Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The chest and crotch spin edits take their stored numbers as they are, with no
            ' dUnits scaling or rounding, so the text shown is exactly the value in udtSetting.
            seFArmUpDown.Text = (udtSetting.FChestLevel).ToString
            seBArmUpDown.Text = (udtSetting.BChestLevel).ToString
            seFArmLeftRight.Text = (udtSetting.FChestWidth).ToString
            seBArmLeftRight.Text = (udtSetting.BChestWidth).ToString
            seFPantUpDown.Text = (udtSetting.FCrotchHeight).ToString
            seFPantLeftRight.Text = (udtSetting.FCrotchWidth).ToString
            seBPantUpDown.Text = (udtSetting.BCrotchHeight).ToString
            seBPantLeftRight.Text = (udtSetting.BCrotchWidth).ToString
            ' Neck depths, neck point and neck width are filled here, before the neck point is
            ' split into front and back below. The combo therefore shows the single stored
            ' NeckPoint, not the derived front or back value.
            cmbFNeckDepth.Text = (Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBNeckDepth.Text = (Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbNeckPoint.Text = (Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbNeckWidth.Text = (Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbChestEase.Text = (Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbWaistEase.Text = (Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipEase.Text = (Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbArmhole.Text = (Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSideArmPoint.Text = (Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSideWaistPoint.Text = (Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSideHipPoint.Text = (Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShoulderLength.Text = (Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShoulderPoint.Text = (Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCrotchEase.Text = (Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The main list is matched against the stored style text by value, so UStyle has to
            ' equal one of the list's items for a row to be chosen.
            lstMainStyles.SelectedItem = udtStyleText.UStyle
            ' Each option group is an indexed set of buttons, and the stored udtStyle number picks
            ' the one to check. The Nothing test skips a slot that holds no button and leaves the
            ' group as it was. An index the set cannot serve at all would throw and end the load
            ' in the Catch.
            If Not UFDartBtns(udtStyle.FDarts) Is Nothing Then UFDartBtns(udtStyle.FDarts).Checked = True
            If Not WaistFitBtns(udtStyle.WaistFit) Is Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True
            ' WildCut is copied only when the check box exists. When chkWildCut is Nothing, the
            ' flag stays in udtStyle but nothing on screen shows it.
            If Not chkWildCut Is Nothing Then chkWildCut.Checked = udtStyle.WildCut
            'set FNeck and Backneckpoint and ShoulderPoint for shoulder triangle (load late after Notch control created)
            If udtSetting.NeckPoint = 0 Then
                ' For any zero, positive or negative NeckPoint, the three branches leave
                ' FNeckPoint as the negation of NeckPoint and BNeckPoint equal to it. For example,
                ' 0.5 gives front -0.5 and back 0.5, -0.5 gives front 0.5 and back -0.5, and 0
                ' gives 0 on both.
                udtSetting.FNeckPoint = 0
                udtSetting.BNeckPoint = 0
            ElseIf udtSetting.NeckPoint > 0 Then
                udtSetting.FNeckPoint = -udtSetting.NeckPoint
                udtSetting.BNeckPoint = udtSetting.NeckPoint
            ElseIf udtSetting.NeckPoint < 0 Then
                ' Math.Abs of a negative NeckPoint is the same as negating it, so this branch
                ' gives the same front value as the positive branch's formula would.
                udtSetting.FNeckPoint = Math.Abs(udtSetting.NeckPoint)
                udtSetting.BNeckPoint = udtSetting.NeckPoint
            End If
            ' ShoulderPoint is split by the same rule as NeckPoint: a stored 0.25 leaves
            ' FShoulderPoint at -0.25 and BShoulderPoint at 0.25, so front and back move by equal
            ' and opposite amounts.
            If udtSetting.ShoulderPoint = 0 Then
                udtSetting.FShoulderPoint = 0
                udtSetting.BShoulderPoint = 0
            ElseIf udtSetting.ShoulderPoint > 0 Then
                udtSetting.FShoulderPoint = -udtSetting.ShoulderPoint
                udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
            ElseIf udtSetting.ShoulderPoint < 0 Then
                udtSetting.FShoulderPoint = Math.Abs(udtSetting.ShoulderPoint)
                udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
            End If
            ' These three refresh calls come after both splits, so whatever they read from
            ' udtSetting already holds the front and back points derived from the loaded NeckPoint
            ' and ShoulderPoint.
            SetComboShoulderHeight()
            SetComboShoulderPoint()
            SetComboNeckPoint()
            'have to load style in Drawing procedures rather than Popluate_Boxes to add new elements as the 
            'element types are unknown and will be added prior to PieceGroup modification
            UpdateStyle()
            ' Cleared only after UpdateStyle returns, so the flag covers the rebuild as well as
            ' every control update above it.
            gbLoadStyle = False
        Catch ex As Exception
            ' The flag is lowered here as well. Without this, a failed load would leave
            ' gbLoadStyle True until some later code cleared it, and every later change would
            ' still look like part of a load.
            gbLoadStyle = False
            ' GetCurrentMethod reports the name of the running loader, here LoadSloperControls, so
            ' the error report names the failing loader without a hard-coded string.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The exception goes to GeneralError and is not rethrown, so the caller continues as
            ' if the load had returned normally, with the form only partly filled.
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the blouse controls from the loaded style. Beyond what the sloper loader covers, it
    ''' sets the neck spin edits, collars, sleeves, yokes, hems, godets, ruffles and eight pocket
    ''' slots. It then runs the same neck and shoulder split, calls EnablePocketSettings and
    ''' rebuilds with UpdateStyle.
    ''' </summary>
    Friend Sub LoadBlouseControls()
        'Load the controls onto form with upadted settings...used to when style file is loaded
        Try
            ' Raised first for the same reason as in the sloper loader: every assignment, up to
            ' and including UpdateStyle, happens while it is True.
            gbLoadStyle = True
            cmbStretch.SelectedIndex = udtSetting.StretchType
            ' The neck and chest spin edits show their raw stored numbers. Only the combo values
            ' further down are scaled by dUnits and rounded.
            seFNeckUpDown.Text = (udtSetting.FNeckHeight).ToString
            seFNeckLeftRight.Text = (udtSetting.FNeckWidth).ToString
            seBNeckUpDown.Text = (udtSetting.BNeckHeight).ToString
            seBNeckLeftRight.Text = (udtSetting.BNeckWidth).ToString
            seFArmUpDown.Text = (udtSetting.FChestLevel).ToString
            seBArmUpDown.Text = (udtSetting.BChestLevel).ToString
            seFArmLeftRight.Text = (udtSetting.FChestWidth).ToString
            seBArmLeftRight.Text = (udtSetting.BChestWidth).ToString
            ' Bust cup adjustment and seam allowance use the usual step. With dUnits 1 and
            ' RoundUnits 2, a stored 0.625 shows as 0.62, because the half rounds to the even
            ' digit.
            cmbBraSize.Text = (Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSeams.Text = (Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHemWidth.Text = (Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFacings.Text = (Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShldBustPt.Text = (Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBustPt.Text = (Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipDepth.Text = (Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' CInt rounds the scaled flare depth to a whole number before Math.Round sees it, so
            ' RoundUnits has nothing left to round and the combo shows an integer. With dUnits 2,
            ' a stored 3.3 becomes 6.6, then 7, shown as 7.
            cmbFlareDepth.Text = (Math.Round(CInt(udtSetting.FlareDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)).ToString
            ' The box pleat check boxes are set only when they exist. A missing one leaves its
            ' stored flag in udtStyle untouched and unseen.
            If Not chkCfBoxPleat Is Nothing Then chkCfBoxPleat.Checked = udtStyle.CFBoxPleat
            If Not chkCbBoxPleat Is Nothing Then chkCbBoxPleat.Checked = udtStyle.CbBoxPleat
            cmbButton.Text = (Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFNeckDepth.Text = (Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBNeckDepth.Text = (Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbNeckWidth.Text = (Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbNeckPoint.Text = (Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbArmhole.Text = (Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShoulderHeight.Text = (Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The length shown is udtMeas.Cb rounded to a whole number first, plus FinLength, then
            ' scaled and made whole again by CInt. With Cb 15.6, FinLength 2.3 and dUnits 1,
            ' CInt(15.6) is 16, 16 + 2.3 is 18.3, and CInt gives 18. Cb is rounded in stored
            ' units, before the scaling.
            cmbLength.Text = CInt((CInt(udtMeas.Cb) + udtSetting.FinLength) * udtGlobal.dUnits).ToString
            ' Flare is shown as a whole number. CInt rounds halves to even, so a scaled 2.5 shows
            ' as 2 and 3.5 shows as 4. A scaled value beyond the Integer range throws
            ' OverflowException and ends the load in the Catch.
            cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
            cmbBeltWidth.Text = (Math.Round(udtSetting.BeltWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFYokeDepth.Text = (Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBYokeDepth.Text = (Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCfExtension.Text = (Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCbExtension.Text = (Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The shoulder dart position, shoulder length and shoulder point combos are filled
            ' from the single stored values. The front and back shoulder points are derived only
            ' later in this loader.
            cmbShoulderDartPos.Text = (Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShoulderLength.Text = (Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShoulderPoint.Text = (Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBTorsoDartPosition.Text = (Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            If Not chkFWaistPleats Is Nothing Then chkFWaistPleats.Checked = udtStyle.FWaistPleats
            If Not chkBWaistPleats Is Nothing Then chkBWaistPleats.Checked = udtStyle.BWaistPleats
            ' The four dart length combos pair as follows: LFDartLength and LBDartLength go to
            ' cmbFLDartLength and cmbBLDartLength, and UFDartLength and UBDartLength go to
            ' cmbFUDartLength and cmbBUDartLength. The letter order in the field names differs
            ' from the combo names.
            cmbFLDartLength.Text = (Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBLDartLength.Text = (Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFUDartLength.Text = (Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBUDartLength.Text = (Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbChestEase.Text = (Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbWaistEase.Text = (Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipEase.Text = (Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbDartOverride.Text = (Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSideArmPoint.Text = (Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSideWaistPoint.Text = (Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSideHipPoint.Text = (Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Collar point, spread, width and notch sizes are filled whatever collar style is
            ' stored. The numeric values reach the controls even when no collar is selected.
            cmbCollarPoints.Text = (Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCollarSpread.Text = (Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCollar.Text = (Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbNotchWidth.Text = (Math.Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbNotchDepth.Text = (Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbLPocketHeight.Text = (Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The sleeve measurements here use the scale-and-round step. SleeveFlare, further
            ' down, is the one sleeve value made whole instead.
            cmbSleeveHemWidth.Text = (Math.Round(udtSetting.SleeveHemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveElbowCir.Text = (Math.Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveElbowDepth.Text = (Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveLength.Text = (Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveCuffWidth.Text = (Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveCuffLength.Text = (Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveHemCir.Text = (Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveCapHeight.Text = (Math.Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveGathers.Text = (Math.Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' SleeveFlare, like HemFlare, is forced to an integer by CInt instead of being rounded
            ' to RoundUnits digits. With dUnits 1, a stored 4.5 shows as 4.
            cmbSleeveFlare.Text = CInt(udtSetting.SleeveFlare * udtGlobal.dUnits).ToString
            cmbSleevePleatWidth.Text = (Math.Round(udtSetting.SleevePleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The cap ease label is filled from the global gdCapDiff, not from udtSetting. It
            ' shows whatever that global holds when the loader runs, scaled and rounded like the
            ' combos.
            lblCapEase.Text = (Math.Round(gdCapDiff * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbGodetHeight.Text = (Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbGodetWidth.Text = (Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbRuffleWidth.Text = (Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbRuffleGathers.Text = (Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFHemDepth.Text = (Math.Round(udtSetting.FrontHemDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbYokeGathers.Text = (Math.Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCollarBandWidth.Text = (Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The collar band and yoke check boxes are filled after all numeric combos. Each one
            ' is guarded by its own Nothing test, so a missing box is skipped and the load
            ' continues.
            If Not chkCollarBand Is Nothing Then chkCollarBand.Checked = udtStyle.CollarBand
            If Not chkFYoke Is Nothing Then chkFYoke.Checked = udtStyle.FYoke
            If Not chkBYoke Is Nothing Then chkBYoke.Checked = udtStyle.BYoke
            ' The option groups below are only ever set to True by this loader. A group whose
            ' stored index has no button keeps whatever button was checked before the load.
            If Not PanelStyleBtns(udtStyle.PanelStyle) Is Nothing Then PanelStyleBtns(udtStyle.PanelStyle).Checked = True
            If Not InsetPanelBtns(udtStyle.InsetPanel) Is Nothing Then InsetPanelBtns(udtStyle.InsetPanel).Checked = True
            If Not chkRuching Is Nothing Then chkRuching.Checked = udtStyle.Ruching
            ' The main, front-neck and back-neck lists are matched against the stored style text
            ' in udtStyleText, not against the numeric udtStyle fields that index the button
            ' groups.
            lstMainStyles.SelectedItem = udtStyleText.UStyle
            lstFNeckStyles.SelectedItem = udtStyleText.FNeckline
            lstBNeckStyles.SelectedItem = udtStyleText.BNeckline
            If Not CbStyleBtns(udtStyle.CbBackStyle) Is Nothing Then CbStyleBtns(udtStyle.CbBackStyle).Checked = True
            If Not SheathLengthBtns(udtStyle.SheathLenOption) Is Nothing Then SheathLengthBtns(udtStyle.SheathLenOption).Checked = True
            If Not YokeStyleBtns(udtStyle.YokeStyle) Is Nothing Then YokeStyleBtns(udtStyle.YokeStyle).Checked = True
            If Not YokeSeamBtns(udtStyle.YokeSeam) Is Nothing Then YokeSeamBtns(udtStyle.YokeSeam).Checked = True
            If Not WaistFitBtns(udtStyle.WaistFit) Is Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True
            If Not UClosureBtns(udtStyle.UClosure) Is Nothing Then UClosureBtns(udtStyle.UClosure).Checked = True
            If Not BClosureBtns(udtStyle.BClosure) Is Nothing Then BClosureBtns(udtStyle.BClosure).Checked = True
            If Not UFDartBtns(udtStyle.FDarts) Is Nothing Then UFDartBtns(udtStyle.FDarts).Checked = True
            If Not UBDartBtns(udtStyle.BDarts) Is Nothing Then UBDartBtns(udtStyle.BDarts).Checked = True
            ' NumFTorsoDarts and NumBTorsoDarts serve directly as button indexes, so each stored
            ' count must be a slot position in FTorsoDartBtns and BTorsoDartBtns.
            If Not FTorsoDartBtns(udtStyle.NumFTorsoDarts) Is Nothing Then FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
            If Not BTorsoDartBtns(udtStyle.NumBTorsoDarts) Is Nothing Then BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True
            If Not HemShapeBtns(udtStyle.HemShape) Is Nothing Then HemShapeBtns(udtStyle.HemShape).Checked = True
            If Not HemBtns(udtStyle.HemlineTreatment) Is Nothing Then HemBtns(udtStyle.HemlineTreatment).Checked = True
            If Not HemSweepBtns(udtStyle.HemlineSweep) Is Nothing Then HemSweepBtns(udtStyle.HemlineSweep).Checked = True
            If Not GodetStyleBtns(udtStyle.GodetStyle) Is Nothing Then GodetStyleBtns(udtStyle.GodetStyle).Checked = True
            If Not MidriffBtns(udtStyle.MidriffStyle) Is Nothing Then MidriffBtns(udtStyle.MidriffStyle).Checked = True
            ' The collar list is selected by text before the collar roll and style-line groups are
            ' checked. Any handler that the list selection triggers therefore runs before those
            ' groups hold their loaded values.
            lstCollarStyles.SelectedItem = udtStyleText.CollarStyle
            If Not CollarRollBtns(udtStyle.CollarRollType) Is Nothing Then CollarRollBtns(udtStyle.CollarRollType).Checked = True
            If Not CollarStyleBtns(udtStyle.CollarStyleLine) Is Nothing Then CollarStyleBtns(udtStyle.CollarStyleLine).Checked = True
            ' The notch shape group is touched only when FNeckline equals 12. For every other
            ' neckline, CollarShawlNotchBtns keeps its current state and NotchShape is not shown.
            If udtStyle.FNeckline = 12 Then ' shawl
                If Not CollarShawlNotchBtns(udtStyle.NotchShape) Is Nothing Then CollarShawlNotchBtns(udtStyle.NotchShape).Checked = True
            End If
            ' The lower pocket choice is an option group indexed by LPocket. The eight upper
            ' pocket slots that follow use combo boxes instead.
            If Not LPockets(udtStyle.LPocket) Is Nothing Then LPockets(udtStyle.LPocket).Checked = True
            ' The eight pocket combos take their list positions straight from Pocket1 to Pocket8,
            ' and cmbPocket is indexed from 1. Each stored index must fit its combo's item list,
            ' since an index past the items of a standard ComboBox throws and ends the load.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8
            ' Pocket heights are filled after the pocket types, slot by slot, with the usual
            ' scale-and-round step. PktHeight1 pairs with cmbPocketHeight(1), and so on up to slot
            ' 8.
            cmbPocketHeight(1).Text = (Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(2).Text = (Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(3).Text = (Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(4).Text = (Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(5).Text = (Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(6).Text = (Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(7).Text = (Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(8).Text = (Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The pocket widths follow the same slot numbering as the heights, from PktWidth1 in
            ' cmbPocketWidth(1) to PktWidth8 in cmbPocketWidth(8).
            cmbPocketWidth(1).Text = (Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(2).Text = (Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(3).Text = (Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(4).Text = (Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(5).Text = (Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(6).Text = (Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(7).Text = (Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(8).Text = (Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The sleeve style and cuff lists are matched by stored text. The sleeve option groups
            ' after them are indexed by numbers in udtStyle.
            lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle
            lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
            If Not SleeveSeamBtns(udtStyle.SleeveSeam) Is Nothing Then SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            If Not SleeveHemShapeBtns(udtStyle.SleeveHemShape) Is Nothing Then SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            If Not SleevePlacketBtns(udtStyle.SleevePlacket) Is Nothing Then SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
            If Not SleeveLengthBtns(udtStyle.SleeveLenOption) Is Nothing Then SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
            If Not SleeveGodetBtns(udtStyle.SleeveGodetStyle) Is Nothing Then SleeveGodetBtns(udtStyle.SleeveGodetStyle).Checked = True
            ' This is the same front and back split as in the sloper loader, placed after every
            ' control is set. FNeckPoint ends as minus NeckPoint and BNeckPoint equals NeckPoint.
            If udtSetting.NeckPoint = 0 Then
                udtSetting.FNeckPoint = 0
                udtSetting.BNeckPoint = 0
            ElseIf udtSetting.NeckPoint > 0 Then
                udtSetting.FNeckPoint = -udtSetting.NeckPoint
                udtSetting.BNeckPoint = udtSetting.NeckPoint
            ElseIf udtSetting.NeckPoint < 0 Then
                udtSetting.FNeckPoint = Math.Abs(udtSetting.NeckPoint)
                udtSetting.BNeckPoint = udtSetting.NeckPoint
            End If
            ' The shoulder point split mirrors the neck point split: a stored -0.4 gives
            ' FShoulderPoint 0.4 and BShoulderPoint -0.4.
            If udtSetting.ShoulderPoint = 0 Then
                udtSetting.FShoulderPoint = 0
                udtSetting.BShoulderPoint = 0
            ElseIf udtSetting.ShoulderPoint > 0 Then
                udtSetting.FShoulderPoint = -udtSetting.ShoulderPoint
                udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
            ElseIf udtSetting.ShoulderPoint < 0 Then
                udtSetting.FShoulderPoint = Math.Abs(udtSetting.ShoulderPoint)
                udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
            End If
            ' The refresh calls follow both splits so that they work from the derived front and
            ' back values.
            SetComboShoulderHeight()
            SetComboShoulderPoint()
            SetComboNeckPoint()
            ' Called once the pocket type, height and width combos hold their loaded values, so
            ' whatever EnablePocketSettings reads from them reflects the loaded style.
            EnablePocketSettings()
            ' UpdateStyle runs last, with gbLoadStyle still True, after all controls and the
            ' derived neck and shoulder points are in place.
            UpdateStyle()
            gbLoadStyle = False
        Catch ex As Exception
            ' Lowered on failure too, so a blouse load that throws does not leave the loading flag
            ' set.
            gbLoadStyle = False
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the dress controls: the upper-body neck, chest, collar and sleeve settings, plus
    ''' lower-body settings such as kick pleats, tiers, gores, wrap shape and flounce. It then runs
    ''' the neck and shoulder split, both pocket refreshers and UpdateStyle.
    ''' </summary>
    Friend Sub LoadDressControls()
        'Load the controls onto form with upadted settings...used to when style file is loaded

        Try
            ' Set before the first control changes, so every assignment below and the final
            ' UpdateStyle run under the loading flag.
            gbLoadStyle = True
            cmbStretch.SelectedIndex = udtSetting.StretchType
            ' As in the blouse loader, the neck and chest spin edits receive unscaled stored
            ' numbers.
            seFNeckUpDown.Text = (udtSetting.FNeckHeight).ToString
            seFNeckLeftRight.Text = (udtSetting.FNeckWidth).ToString
            seBNeckUpDown.Text = (udtSetting.BNeckHeight).ToString
            seBNeckLeftRight.Text = (udtSetting.BNeckWidth).ToString
            seFArmUpDown.Text = (udtSetting.FChestLevel).ToString
            seBArmUpDown.Text = (udtSetting.BChestLevel).ToString
            seFArmLeftRight.Text = (udtSetting.FChestWidth).ToString
            seBArmLeftRight.Text = (udtSetting.BChestWidth).ToString
            cmbBraSize.Text = (Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSeams.Text = (Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHemWidth.Text = (Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFacings.Text = (Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShldBustPt.Text = (Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBustPt.Text = (Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipDepth.Text = (Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' As in the blouse loader, CInt leaves a whole number here, so RoundUnits has no
            ' effect on the flare depth shown.
            cmbFlareDepth.Text = (Math.Round(CInt(udtSetting.FlareDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)).ToString
            If Not chkCfBoxPleat Is Nothing Then chkCfBoxPleat.Checked = udtStyle.CFBoxPleat
            If Not chkCbBoxPleat Is Nothing Then chkCbBoxPleat.Checked = udtStyle.CbBoxPleat
            ' The kick pleat flags are copied only when their check boxes exist. The kick pleat
            ' height below is filled in either case.
            If Not chkFKickPleat Is Nothing Then chkFKickPleat.Checked = udtStyle.FKickPleat
            If Not chkBKickPleat Is Nothing Then chkBKickPleat.Checked = udtStyle.BKickPleat
            ' KickPleatHeight is scaled and rounded even when neither kick pleat box is checked,
            ' so the combo holds the stored height ready for when one is.
            cmbKickPleat.Text = (Math.Round(udtSetting.KickPleatHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Lower yoke depth uses the usual step. With dUnits 2 and RoundUnits 0, a stored 1.25
            ' gives 2.5, which rounds to 2.
            cmbLYokeDepth.Text = (Math.Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveHemWidth.Text = (Math.Round(udtSetting.SleeveHemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveElbowCir.Text = (Math.Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveElbowDepth.Text = (Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFNeckDepth.Text = (Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBNeckDepth.Text = (Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbNeckWidth.Text = (Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbNeckPoint.Text = (Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbArmhole.Text = (Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShoulderHeight.Text = (Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFYokeDepth.Text = (Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBYokeDepth.Text = (Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCfExtension.Text = (Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCbExtension.Text = (Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShoulderDartPos.Text = (Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShoulderLength.Text = (Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShoulderPoint.Text = (Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBTorsoDartPosition.Text = (Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            If Not chkFWaistPleats Is Nothing Then chkFWaistPleats.Checked = udtStyle.FWaistPleats
            If Not chkBWaistPleats Is Nothing Then chkBWaistPleats.Checked = udtStyle.BWaistPleats
            cmbFLDartLength.Text = (Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBLDartLength.Text = (Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFUDartLength.Text = (Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBUDartLength.Text = (Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbChestEase.Text = (Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbWaistEase.Text = (Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipEase.Text = (Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbDartOverride.Text = (Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSideArmPoint.Text = (Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSideWaistPoint.Text = (Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSideHipPoint.Text = (Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' RaiseWaist appears in the dress and jumpsuit loaders only. Other garment loaders
            ' leave cmbRaiseWaistline as it was.
            cmbRaiseWaistline.Text = (Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Blousing is shown as an integer via CInt rather than to RoundUnits digits. With
            ' dUnits 2, a stored 1.25 gives 2.5, which CInt rounds to 2.
            cmbBlousing.Text = CInt(udtSetting.Blousing * udtGlobal.dUnits).ToString
            cmbCollarPoints.Text = (Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCollarSpread.Text = (Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCollar.Text = (Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbNotchWidth.Text = (Math.Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbNotchDepth.Text = (Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveLength.Text = (Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveCuffWidth.Text = (Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveCuffLength.Text = (Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveHemCir.Text = (Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveCapHeight.Text = (Math.Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveGathers.Text = (Math.Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveFlare.Text = CInt(udtSetting.SleeveFlare * udtGlobal.dUnits).ToString
            cmbSleevePleatWidth.Text = (Math.Round(udtSetting.SleevePleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            lblCapEase.Text = (Math.Round(gdCapDiff * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbYokeGathers.Text = (Math.Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCollarBandWidth.Text = (Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Unlike the blouse loader, the dress length is FinLength alone, with nothing added
            ' from udtMeas.Cb. With dUnits 1 and FinLength 36.5, CInt gives 36, because the half
            ' rounds to even.
            cmbLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
            cmbButton.Text = (Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
            cmbPleatWidth.Text = (Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbGodetHeight.Text = (Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbGodetWidth.Text = (Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbRuffleWidth.Text = (Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbRuffleGathers.Text = (Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFHemDepth.Text = (Math.Round(udtSetting.FrontHemDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbLPocketHeight.Text = (Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The pocket opening, pocket depth and bag depth are single values for the lower
            ' pocket, kept apart from the eight per-slot heights and widths filled further down.
            cmbPktOpen.Text = (Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPktDepth.Text = (Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPktBag.Text = (Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            If Not chkFYoke Is Nothing Then chkFYoke.Checked = udtStyle.FYoke
            If Not chkBYoke Is Nothing Then chkBYoke.Checked = udtStyle.BYoke
            If Not chkCollarBand Is Nothing Then chkCollarBand.Checked = udtStyle.CollarBand
            ' The skirt length and upper length groups are chosen by SkirtLenOption and ULength.
            ' Each needs a button at that index for the screen to change.
            If Not SkirtLengthBtns(udtStyle.SkirtLenOption) Is Nothing Then SkirtLengthBtns(udtStyle.SkirtLenOption).Checked = True
            If Not ULengthBtns(udtStyle.ULength) Is Nothing Then ULengthBtns(udtStyle.ULength).Checked = True
            If Not TierBtns(udtStyle.NumTiers) Is Nothing Then TierBtns(udtStyle.NumTiers).Checked = True
            If Not GoreBtns(udtStyle.NumGores) Is Nothing Then GoreBtns(udtStyle.NumGores).Checked = True
            If Not WrapShapeBtns(udtStyle.SkirtWrapShape) Is Nothing Then WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
            If Not SkirtFlounceBtns(udtStyle.SkirtFlounce) Is Nothing Then SkirtFlounceBtns(udtStyle.SkirtFlounce).Checked = True
            If Not FWaistShapeBtns(udtStyle.FWaistStyle) Is Nothing Then FWaistShapeBtns(udtStyle.FWaistStyle).Checked = True
            If Not BWaistShapeBtns(udtStyle.BWaistStyle) Is Nothing Then BWaistShapeBtns(udtStyle.BWaistStyle).Checked = True
            ' The main list is matched to UStyle here. The dress's lower style is shown separately
            ' on lstSkirtStyles further down.
            lstMainStyles.SelectedItem = udtStyleText.UStyle
            lstFNeckStyles.SelectedItem = udtStyleText.FNeckline
            lstBNeckStyles.SelectedItem = udtStyleText.BNeckline
            ' UFYokeBtns is indexed by UYoke. This group is set in the dress and jumpsuit loaders
            ' but not in the blouse loader.
            If Not UFYokeBtns(udtStyle.UYoke) Is Nothing Then UFYokeBtns(udtStyle.UYoke).Checked = True
            If Not YokeStyleBtns(udtStyle.YokeStyle) Is Nothing Then YokeStyleBtns(udtStyle.YokeStyle).Checked = True
            If Not YokeSeamBtns(udtStyle.YokeSeam) Is Nothing Then YokeSeamBtns(udtStyle.YokeSeam).Checked = True
            If Not WaistFitBtns(udtStyle.WaistFit) Is Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True
            If Not UClosureBtns(udtStyle.UClosure) Is Nothing Then UClosureBtns(udtStyle.UClosure).Checked = True
            If Not BClosureBtns(udtStyle.BClosure) Is Nothing Then BClosureBtns(udtStyle.BClosure).Checked = True
            If Not UFDartBtns(udtStyle.FDarts) Is Nothing Then UFDartBtns(udtStyle.FDarts).Checked = True
            If Not UBDartBtns(udtStyle.BDarts) Is Nothing Then UBDartBtns(udtStyle.BDarts).Checked = True
            If Not FTorsoDartBtns(udtStyle.NumFTorsoDarts) Is Nothing Then FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
            If Not BTorsoDartBtns(udtStyle.NumBTorsoDarts) Is Nothing Then BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True
            ' The hem shape, hem treatment and hem sweep groups are indexed by three separate
            ' udtStyle fields, so each can hold its own choice.
            If Not HemShapeBtns(udtStyle.HemShape) Is Nothing Then HemShapeBtns(udtStyle.HemShape).Checked = True
            If Not HemBtns(udtStyle.HemlineTreatment) Is Nothing Then HemBtns(udtStyle.HemlineTreatment).Checked = True
            If Not HemSweepBtns(udtStyle.HemlineSweep) Is Nothing Then HemSweepBtns(udtStyle.HemlineSweep).Checked = True
            If Not GodetStyleBtns(udtStyle.GodetStyle) Is Nothing Then GodetStyleBtns(udtStyle.GodetStyle).Checked = True
            If Not MidriffBtns(udtStyle.MidriffStyle) Is Nothing Then MidriffBtns(udtStyle.MidriffStyle).Checked = True
            lstCollarStyles.SelectedItem = udtStyleText.CollarStyle
            If Not CollarRollBtns(udtStyle.CollarRollType) Is Nothing Then CollarRollBtns(udtStyle.CollarRollType).Checked = True
            If Not CollarStyleBtns(udtStyle.CollarStyleLine) Is Nothing Then CollarStyleBtns(udtStyle.CollarStyleLine).Checked = True
            ' The notch shape group again depends on FNeckline being 12, matching the blouse
            ' loader's rule.
            If udtStyle.FNeckline = 12 Then
                If Not CollarShawlNotchBtns(udtStyle.NotchShape) Is Nothing Then CollarShawlNotchBtns(udtStyle.NotchShape).Checked = True
            End If
            If Not LPockets(udtStyle.LPocket) Is Nothing Then LPockets(udtStyle.LPocket).Checked = True
            ' This is the same eight-slot pocket fill as in the blouse loader. Each SelectedIndex
            ' is set before EnablePocketSettings and EnableLowerPockets run at the end.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8
            cmbPocketHeight(1).Text = (Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(2).Text = (Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(3).Text = (Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(4).Text = (Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(5).Text = (Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(6).Text = (Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(7).Text = (Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(8).Text = (Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(1).Text = (Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(2).Text = (Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(3).Text = (Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(4).Text = (Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(5).Text = (Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(6).Text = (Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(7).Text = (Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(8).Text = (Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The sleeve lists and sleeve option groups are the same set the blouse and jumpsuit
            ' loaders fill.
            lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle
            lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
            If Not SleeveSeamBtns(udtStyle.SleeveSeam) Is Nothing Then SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            If Not SleeveHemShapeBtns(udtStyle.SleeveHemShape) Is Nothing Then SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            If Not SleevePlacketBtns(udtStyle.SleevePlacket) Is Nothing Then SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
            If Not SleeveLengthBtns(udtStyle.SleeveLenOption) Is Nothing Then SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
            If Not SleeveGodetBtns(udtStyle.SleeveGodetStyle) Is Nothing Then SleeveGodetBtns(udtStyle.SleeveGodetStyle).Checked = True
            ' The skirt part of the dress is chosen by udtStyleText.LStyle on its own list,
            ' separate from lstMainStyles, which holds UStyle.
            lstSkirtStyles.SelectedItem = udtStyleText.LStyle
            ' The inset pleat and lower yoke groups use InsetPleats and LYoke, the same fields the
            ' skirt loader uses for these groups.
            If Not InsetBtns(udtStyle.InsetPleats) Is Nothing Then InsetBtns(udtStyle.InsetPleats).Checked = True
            If Not SkirtYokeBtns(udtStyle.LYoke) Is Nothing Then SkirtYokeBtns(udtStyle.LYoke).Checked = True
            If Not PanelStyleBtns(udtStyle.PanelStyle) Is Nothing Then PanelStyleBtns(udtStyle.PanelStyle).Checked = True
            If Not InsetPanelBtns(udtStyle.InsetPanel) Is Nothing Then InsetPanelBtns(udtStyle.InsetPanel).Checked = True
            If Not chkRuching Is Nothing Then chkRuching.Checked = udtStyle.Ruching
            ' The neck split runs after all option groups are checked, so it is unaffected by any
            ' handler those assignments trigger. It leaves FNeckPoint at minus NeckPoint and
            ' BNeckPoint at NeckPoint.
            If udtSetting.NeckPoint = 0 Then
                udtSetting.FNeckPoint = 0
                udtSetting.BNeckPoint = 0
            ElseIf udtSetting.NeckPoint > 0 Then
                udtSetting.FNeckPoint = -udtSetting.NeckPoint
                udtSetting.BNeckPoint = udtSetting.NeckPoint
            ElseIf udtSetting.NeckPoint < 0 Then
                udtSetting.FNeckPoint = Math.Abs(udtSetting.NeckPoint)
                udtSetting.BNeckPoint = udtSetting.NeckPoint
            End If
            ' The shoulder split follows the same sign rule; a ShoulderPoint of 0 sets both front
            ' and back to 0.
            If udtSetting.ShoulderPoint = 0 Then
                udtSetting.FShoulderPoint = 0
                udtSetting.BShoulderPoint = 0
            ElseIf udtSetting.ShoulderPoint > 0 Then
                udtSetting.FShoulderPoint = -udtSetting.ShoulderPoint
                udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
            ElseIf udtSetting.ShoulderPoint < 0 Then
                udtSetting.FShoulderPoint = Math.Abs(udtSetting.ShoulderPoint)
                udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
            End If
            ' The shoulder height, shoulder point and neck point refreshes come after both splits,
            ' as in the other upper-body loaders.
            SetComboShoulderHeight()
            SetComboShoulderPoint()
            SetComboNeckPoint()
            ' Both pocket refreshers run here, EnablePocketSettings and then EnableLowerPockets,
            ' after every pocket combo has its loaded value. The blouse loader calls only the
            ' first.
            EnablePocketSettings()
            EnableLowerPockets()
            ' The style is rebuilt only after the pocket refreshers, so UpdateStyle sees the
            ' controls in their final loaded state.
            UpdateStyle()
            gbLoadStyle = False
        Catch ex As Exception
            ' The Catch clears the flag whichever assignment failed, then reports through
            ' GeneralError with the name LoadDressControls.
            gbLoadStyle = False
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the jumpsuit controls, which combine the upper-body neck, collar, sleeve and dart
    ''' settings with the pant settings for crotch, leg style, hem and length. It ends with the neck
    ''' and shoulder split, both pocket refreshers and UpdateStyle.
    ''' </summary>
    Friend Sub LoadJumpsuitControls()
        'Load the controls onto form with updated settings...used to when style file is loaded
        Try
            ' The loading flag is raised first and covers every upper-body and pant assignment in
            ' this loader.
            gbLoadStyle = True
            cmbStretch.SelectedIndex = udtSetting.StretchType
            seFNeckUpDown.Text = (udtSetting.FNeckHeight).ToString
            seFNeckLeftRight.Text = (udtSetting.FNeckWidth).ToString
            seBNeckUpDown.Text = (udtSetting.BNeckHeight).ToString
            seBNeckLeftRight.Text = (udtSetting.BNeckWidth).ToString
            seFArmUpDown.Text = (udtSetting.FChestLevel).ToString
            seBArmUpDown.Text = (udtSetting.BChestLevel).ToString
            seFArmLeftRight.Text = (udtSetting.FChestWidth).ToString
            seBArmLeftRight.Text = (udtSetting.BChestWidth).ToString
            cmbBraSize.Text = (Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The crotch extensions and hip shape are filled early among the upper-body values.
            ' Most other pant values come in the later block.
            cmbFCrotchExt.Text = (Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBCrotchExt.Text = (Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipShape.Text = (Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSeams.Text = (Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHemWidth.Text = (Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFacings.Text = (Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShldBustPt.Text = (Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBustPt.Text = (Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipDepth.Text = (Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveHemWidth.Text = (Math.Round(udtSetting.SleeveHemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveElbowCir.Text = (Math.Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveElbowDepth.Text = (Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbButton.Text = (Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFNeckDepth.Text = (Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBNeckDepth.Text = (Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbNeckWidth.Text = (Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbArmhole.Text = (Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShoulderHeight.Text = (Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbNeckPoint.Text = (Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' cmbLength receives the blouse-style value here, Cb plus FinLength, and is assigned
            ' again from PantsFinLength further down. The later assignment is the text left in the
            ' combo.
            cmbLength.Text = CInt((CInt(udtMeas.Cb) + udtSetting.FinLength) * udtGlobal.dUnits).ToString
            ' PantFlare is made whole by CInt. With dUnits 1, a stored 2.5 shows as 2 and 3.5
            ' shows as 4.
            cmbPantFlare.Text = CInt(udtSetting.PantFlare * udtGlobal.dUnits).ToString
            cmbFYokeDepth.Text = (Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBYokeDepth.Text = (Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbYokeGathers.Text = (Math.Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShoulderDartPos.Text = (Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShoulderLength.Text = (Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbShoulderPoint.Text = (Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBTorsoDartPosition.Text = (Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            If Not chkFWaistPleats Is Nothing Then chkFWaistPleats.Checked = udtStyle.FWaistPleats
            If Not chkBWaistPleats Is Nothing Then chkBWaistPleats.Checked = udtStyle.BWaistPleats
            cmbFLDartLength.Text = (Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBLDartLength.Text = (Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFUDartLength.Text = (Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBUDartLength.Text = (Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbChestEase.Text = (Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbWaistEase.Text = (Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipEase.Text = (Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbDartOverride.Text = (Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSideArmPoint.Text = (Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSideWaistPoint.Text = (Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSideHipPoint.Text = (Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbRaiseWaistline.Text = (Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Unlike the other check boxes, chkCollarBand is used without a Nothing test. It must
            ' exist when this loader runs; otherwise the Catch ends the load here, before the
            ' collar and sleeve values.
            chkCollarBand.Checked = udtStyle.CollarBand
            cmbCollarBandWidth.Text = (Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCollarPoints.Text = (Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCollarSpread.Text = (Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCollar.Text = (Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbNotchWidth.Text = (Math.Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbNotchDepth.Text = (Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbLPocketHeight.Text = (Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveLength.Text = (Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveCuffWidth.Text = (Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveCuffLength.Text = (Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveHemCir.Text = (Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveCapHeight.Text = (Math.Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveGathers.Text = (Math.Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSleeveFlare.Text = CInt(udtSetting.SleeveFlare * udtGlobal.dUnits).ToString
            cmbSleevePleatWidth.Text = (Math.Round(udtSetting.SleevePleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The cap ease label reads the global gdCapDiff, so it reflects the value that global
            ' holds at load time, not a field of the loaded style.
            lblCapEase.Text = (Math.Round(gdCapDiff * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

            ' The pant block starts here. From this point the values come from the pant fields of
            ' udtSetting.
            cmbPantHemMove.Text = (Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' This replaces the length set earlier from Cb and FinLength, so the combo ends with
            ' PantsFinLength scaled and made whole by CInt. With dUnits 1, 30.5 gives 30.
            cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
            ' PantHemCir is shown as an integer. A scaled value outside the Integer range throws
            ' OverflowException and ends the load.
            cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
            cmbCuffWidth.Text = (Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbGodetHeight.Text = (Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbGodetWidth.Text = (Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbRuffleWidth.Text = (Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbRuffleGathers.Text = (Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Crotch ease appears in the sloper, jumpsuit and pant loaders, each time with the
            ' same scale-and-round step.
            cmbCrotchEase.Text = (Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

            'checkbox or radio button values
            If Not chkFYoke Is Nothing Then chkFYoke.Checked = udtStyle.FYoke
            If Not chkBYoke Is Nothing Then chkBYoke.Checked = udtStyle.BYoke
            lstMainStyles.SelectedItem = udtStyleText.UStyle         'set the checkIndexChange sub making the flare combo visible
            lstFNeckStyles.SelectedItem = udtStyleText.FNeckline
            lstBNeckStyles.SelectedItem = udtStyleText.BNeckline
            ' The upper yoke, yoke style and yoke seam groups are checked after the lists are
            ' selected, so they take effect after any list handler.
            If Not UFYokeBtns(udtStyle.UYoke) Is Nothing Then UFYokeBtns(udtStyle.UYoke).Checked = True
            If Not YokeStyleBtns(udtStyle.YokeStyle) Is Nothing Then YokeStyleBtns(udtStyle.YokeStyle).Checked = True
            If Not YokeSeamBtns(udtStyle.YokeSeam) Is Nothing Then YokeSeamBtns(udtStyle.YokeSeam).Checked = True
            If Not WaistFitBtns(udtStyle.WaistFit) Is Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True
            If Not UClosureBtns(udtStyle.UClosure) Is Nothing Then UClosureBtns(udtStyle.UClosure).Checked = True
            If Not BClosureBtns(udtStyle.BClosure) Is Nothing Then BClosureBtns(udtStyle.BClosure).Checked = True
            If Not UFDartBtns(udtStyle.FDarts) Is Nothing Then UFDartBtns(udtStyle.FDarts).Checked = True
            If Not UBDartBtns(udtStyle.BDarts) Is Nothing Then UBDartBtns(udtStyle.BDarts).Checked = True
            If Not FTorsoDartBtns(udtStyle.NumFTorsoDarts) Is Nothing Then FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
            If Not BTorsoDartBtns(udtStyle.NumBTorsoDarts) Is Nothing Then BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True
            ' ULength picks the upper length button. The pant length group, PantLengthBtns, is set
            ' separately further down.
            If Not ULengthBtns(udtStyle.ULength) Is Nothing Then ULengthBtns(udtStyle.ULength).Checked = True
            ' PantHemBtns takes PantsHemline here, as in the pant loader. Blouses, dresses and skirts
            ' index HemBtns with HemlineTreatment.
            If Not PantHemBtns(udtStyle.PantsHemline) Is Nothing Then PantHemBtns(udtStyle.PantsHemline).Checked = True
            ' The godet style and midriff groups follow the pant hem group. Each is skipped when
            ' its slot holds no button.
            If Not GodetStyleBtns(udtStyle.GodetStyle) Is Nothing Then GodetStyleBtns(udtStyle.GodetStyle).Checked = True
            If Not MidriffBtns(udtStyle.MidriffStyle) Is Nothing Then MidriffBtns(udtStyle.MidriffStyle).Checked = True
            lstCollarStyles.SelectedItem = udtStyleText.CollarStyle
            If Not CollarRollBtns(udtStyle.CollarRollType) Is Nothing Then CollarRollBtns(udtStyle.CollarRollType).Checked = True
            If Not CollarStyleBtns(udtStyle.CollarStyleLine) Is Nothing Then CollarStyleBtns(udtStyle.CollarStyleLine).Checked = True
            ' Only for FNeckline 12 is the notch shape group set. For any other neckline,
            ' NotchShape stays unshown.
            If udtStyle.FNeckline = 12 Then
                If Not CollarShawlNotchBtns(udtStyle.NotchShape) Is Nothing Then CollarShawlNotchBtns(udtStyle.NotchShape).Checked = True
            End If
            'set index on user defined pocket combolists
            If Not LPockets(udtStyle.LPocket) Is Nothing Then LPockets(udtStyle.LPocket).Checked = True
            ' The pocket slots follow the same order as in the dress loader: type indexes first,
            ' then heights, then widths.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8
            cmbPocketHeight(1).Text = (Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(2).Text = (Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(3).Text = (Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(4).Text = (Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(5).Text = (Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(6).Text = (Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(7).Text = (Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(8).Text = (Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(1).Text = (Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(2).Text = (Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(3).Text = (Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(4).Text = (Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(5).Text = (Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(6).Text = (Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(7).Text = (Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(8).Text = (Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The sleeve style and cuff lists are matched by text, and the sleeve groups after
            ' them by their udtStyle indexes.
            lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle
            lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
            If Not SleeveSeamBtns(udtStyle.SleeveSeam) Is Nothing Then SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            If Not SleeveHemShapeBtns(udtStyle.SleeveHemShape) Is Nothing Then SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            If Not SleevePlacketBtns(udtStyle.SleevePlacket) Is Nothing Then SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
            If Not SleeveLengthBtns(udtStyle.SleeveLenOption) Is Nothing Then SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
            If Not SleeveGodetBtns(udtStyle.SleeveGodetStyle) Is Nothing Then SleeveGodetBtns(udtStyle.SleeveGodetStyle).Checked = True
            ' PantStyleBtns is indexed by udtStyle.LStyle, the numeric lower style. The pant and
            ' skirt loaders instead select udtStyleText.LStyle in lstMainStyles.
            If Not PantStyleBtns(udtStyle.LStyle) Is Nothing Then PantStyleBtns(udtStyle.LStyle).Checked = True
            If Not CrotchCutBtns(udtStyle.CrotchCut) Is Nothing Then CrotchCutBtns(udtStyle.CrotchCut).Checked = True
            If Not PantLegStyleBtns(udtStyle.PantLegStyle) Is Nothing Then PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            ' PantHemBtns is set a second time with the same PantsHemline index used earlier, so
            ' this leaves the same button checked.
            If Not PantHemBtns(udtStyle.PantsHemline) Is Nothing Then PantHemBtns(udtStyle.PantsHemline).Checked = True
            ' PantLenOption picks the pant length button. It is separate from ULength, which picks
            ' the upper length.
            If Not PantLengthBtns(udtStyle.PantLenOption) Is Nothing Then PantLengthBtns(udtStyle.PantLenOption).Checked = True
            If Not PanelStyleBtns(udtStyle.PanelStyle) Is Nothing Then PanelStyleBtns(udtStyle.PanelStyle).Checked = True
            If Not InsetPanelBtns(udtStyle.InsetPanel) Is Nothing Then InsetPanelBtns(udtStyle.InsetPanel).Checked = True
            If Not chkRuching Is Nothing Then chkRuching.Checked = udtStyle.Ruching
            ' The jumpsuit carries neck and shoulder points, so it runs the same split as the
            ' other upper-body loaders. For example, a NeckPoint of 0.3 gives front -0.3 and back
            ' 0.3.
            If udtSetting.NeckPoint = 0 Then
                udtSetting.FNeckPoint = 0
                udtSetting.BNeckPoint = 0
            ElseIf udtSetting.NeckPoint > 0 Then
                udtSetting.FNeckPoint = -udtSetting.NeckPoint
                udtSetting.BNeckPoint = udtSetting.NeckPoint
            ElseIf udtSetting.NeckPoint < 0 Then
                udtSetting.FNeckPoint = Math.Abs(udtSetting.NeckPoint)
                udtSetting.BNeckPoint = udtSetting.NeckPoint
            End If
            If udtSetting.ShoulderPoint = 0 Then
                udtSetting.FShoulderPoint = 0
                udtSetting.BShoulderPoint = 0
            ElseIf udtSetting.ShoulderPoint > 0 Then
                udtSetting.FShoulderPoint = -udtSetting.ShoulderPoint
                udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
            ElseIf udtSetting.ShoulderPoint < 0 Then
                udtSetting.FShoulderPoint = Math.Abs(udtSetting.ShoulderPoint)
                udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
            End If
            ' The refreshes follow the split so they see the derived front and back points.
            SetComboShoulderHeight()
            SetComboShoulderPoint()
            SetComboNeckPoint()
            ' Both pocket refreshers run after all eight slots and the lower pocket group are
            ' loaded, as in the dress loader.
            EnablePocketSettings()
            EnableLowerPockets()
            ' UpdateStyle is last, with gbLoadStyle still True.
            UpdateStyle()
            gbLoadStyle = False
        Catch ex As Exception
            gbLoadStyle = False
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the pant controls: crotch spin edits, waist drops, lengths, knee, darts, godets,
    ''' ruffles, pleats and lower pockets, then the two pocket refreshers and UpdateStyle. It has no
    ''' neck or shoulder split because it loads no neck or shoulder values.
    ''' </summary>
    Friend Sub LoadPantControls()
        'Load the controls onto form with upadted settings...used to when style file is loaded
        Try
            ' The loading flag is raised before the first control is set, as in every loader here.
            gbLoadStyle = True
            cmbStretch.SelectedIndex = udtSetting.StretchType
            ' The crotch spin edits take raw stored numbers with no dUnits scaling, so what
            ' udtSetting holds is exactly what appears.
            seFPantUpDown.Text = (udtSetting.FCrotchHeight).ToString
            seFPantLeftRight.Text = (udtSetting.FCrotchWidth).ToString
            seBPantUpDown.Text = (udtSetting.BCrotchHeight).ToString
            seBPantLeftRight.Text = (udtSetting.BCrotchWidth).ToString
            ' The side seam move, pant hem move and the three waist drops all use the
            ' scale-and-round step. With dUnits 2 and RoundUnits 1, a stored 0.3 shows as 0.6.
            cmbSsMove.Text = (Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPantHemMove.Text = (Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCfDrop.Text = (Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCbDrop.Text = (Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSsDrop.Text = (Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFCrotchExt.Text = (Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBCrotchExt.Text = (Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipShape.Text = (Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbLowWaist.Text = (Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSeams.Text = (Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHemWidth.Text = (Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFacings.Text = (Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipDepth.Text = (Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Pant length is PantsFinLength alone, made whole by CInt, with nothing added from
            ' udtMeas.
            cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
            cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
            cmbWaistband.Text = (Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' PantFlare and PantHemCir are whole numbers, while cuff width, right after, keeps
            ' RoundUnits digits.
            cmbPantFlare.Text = CInt(udtSetting.PantFlare * udtGlobal.dUnits).ToString
            cmbCuffWidth.Text = (Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbKneeDepth.Text = (Math.Round(udtSetting.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The knee width combo is filled from KneeCir. The field and combo names differ, so
            ' search for KneeCir when tracing this value.
            cmbKneeWidth.Text = (Math.Round(udtSetting.KneeCir * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbLYokeDepth.Text = (Math.Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFLDartLength.Text = (Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBLDartLength.Text = (Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Front and back dart positions are loaded for pants and skirts only; the upper-body
            ' loaders use cmbBTorsoDartPosition instead.
            cmbFDartPosition.Text = (Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBDartPosition.Text = (Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbGodetHeight.Text = (Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbGodetWidth.Text = (Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbRuffleWidth.Text = (Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbRuffleGathers.Text = (Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPleatWidth.Text = (Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbWaistEase.Text = (Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipEase.Text = (Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCrotchEase.Text = (Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbLPocketHeight.Text = (Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPktOpen.Text = (Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPktDepth.Text = (Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPktBag.Text = (Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            lstMainStyles.SelectedItem = udtStyleText.LStyle     'fires the indexchange sub re size pant style...do here rather than in populate boxes at start
            If Not WaistBtns(udtStyle.LWaist) Is Nothing Then WaistBtns(udtStyle.LWaist).Checked = True 'textstyle is null until a btn is picked
            If Not LClosureBtns(udtStyle.LClosure) Is Nothing Then LClosureBtns(udtStyle.LClosure).Checked = True
            If Not WaistFitBtns(udtStyle.WaistFit) Is Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True
            If Not CrotchCutBtns(udtStyle.CrotchCut) Is Nothing Then CrotchCutBtns(udtStyle.CrotchCut).Checked = True
            If Not PantLegStyleBtns(udtStyle.PantLegStyle) Is Nothing Then PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            ' PantHemBtns is indexed with PantsHemline here, unlike HemBtns in the blouse, dress and skirt
            ' loaders.
            If Not PantHemBtns(udtStyle.PantsHemline) Is Nothing Then PantHemBtns(udtStyle.PantsHemline).Checked = True
            If Not GodetStyleBtns(udtStyle.GodetStyle) Is Nothing Then GodetStyleBtns(udtStyle.GodetStyle).Checked = True
            If Not PantLengthBtns(udtStyle.PantLenOption) Is Nothing Then PantLengthBtns(udtStyle.PantLenOption).Checked = True
            ' The lower pocket group is indexed by LPocket before the eight combo slots are
            ' filled.
            If Not LPockets(udtStyle.LPocket) Is Nothing Then LPockets(udtStyle.LPocket).Checked = True
            ' The pant loader fills all eight pocket slots with the same pattern as the upper-body
            ' loaders, so a stored index outside a combo's items throws here as well.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8
            cmbPocketHeight(1).Text = (Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(2).Text = (Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(3).Text = (Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(4).Text = (Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(5).Text = (Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(6).Text = (Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(7).Text = (Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(8).Text = (Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(1).Text = (Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(2).Text = (Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(3).Text = (Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(4).Text = (Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(5).Text = (Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(6).Text = (Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(7).Text = (Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(8).Text = (Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' WildCut is set after the pocket fill and, as in the sloper loader, only when the
            ' check box exists.
            If Not chkWildCut Is Nothing Then chkWildCut.Checked = udtStyle.WildCut
            ' Both pocket refreshers run after the pocket combos and before UpdateStyle, so they
            ' see the loaded pocket state.
            EnablePocketSettings()
            EnableLowerPockets()
            ' The rebuild runs with gbLoadStyle still True, after every pant control is set.
            UpdateStyle()
            gbLoadStyle = False
        Catch ex As Exception
            gbLoadStyle = False
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the skirt controls: waist drops, length, waistband, flare, pleats, panels, godets,
    ''' ruffles, darts, hems, tiers, gores, wraps and lower pockets. Like the pant loader, it sets
    ''' no upper-body controls and no neck or shoulder points.
    ''' </summary>
    Friend Sub LoadSkirtControls()
        'Load the controls onto form with updated settings...used to when style file is loaded
        Try
            ' The loading flag is raised first, as in the other loaders.
            gbLoadStyle = True
            cmbStretch.SelectedIndex = udtSetting.StretchType
            cmbSeams.Text = (Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHemWidth.Text = (Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFacings.Text = (Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipDepth.Text = (Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Flare depth is made whole by CInt before Math.Round, so it shows as an integer, as
            ' in the blouse and dress loaders.
            cmbFlareDepth.Text = (Math.Round(CInt(udtSetting.FlareDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)).ToString
            If Not chkCfBoxPleat Is Nothing Then chkCfBoxPleat.Checked = udtStyle.CFBoxPleat
            If Not chkCbBoxPleat Is Nothing Then chkCbBoxPleat.Checked = udtStyle.CbBoxPleat
            If Not chkFKickPleat Is Nothing Then chkFKickPleat.Checked = udtStyle.FKickPleat
            If Not chkBKickPleat Is Nothing Then chkBKickPleat.Checked = udtStyle.BKickPleat
            ' The kick pleat height is filled regardless of the two kick pleat flags just above.
            cmbKickPleat.Text = (Math.Round(udtSetting.KickPleatHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbLYokeDepth.Text = (Math.Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSsMove.Text = (Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCfDrop.Text = (Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbCbDrop.Text = (Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbSsDrop.Text = (Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbLowWaist.Text = (Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Skirt length is FinLength alone, made whole by CInt, as in the dress loader.
            cmbLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
            cmbWaistband.Text = (Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbButton.Text = (Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
            cmbPleatWidth.Text = (Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The panel width combo reads PantPanelWidth from udtSetting. Keep the two together
            ' when changing either, since the field name does not match the combo name.
            cmbPanelWidth.Text = (Math.Round(udtSetting.PantPanelWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbGodetHeight.Text = (Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbGodetWidth.Text = (Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbRuffleWidth.Text = (Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbRuffleGathers.Text = (Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFHemDepth.Text = (Math.Round(udtSetting.FrontHemDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFLDartLength.Text = (Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBLDartLength.Text = (Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbFDartPosition.Text = (Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbBDartPosition.Text = (Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbWaistEase.Text = (Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbHipEase.Text = (Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbLPocketHeight.Text = (Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPktOpen.Text = (Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPktDepth.Text = (Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPktBag.Text = (Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            lstMainStyles.SelectedItem = udtStyleText.LStyle     'fires the indexchange sub re size pant style
            If Not WaistBtns(udtStyle.LWaist) Is Nothing Then WaistBtns(udtStyle.LWaist).Checked = True 'textstyle is null until a btn is picked
            If Not LClosureBtns(udtStyle.LClosure) Is Nothing Then LClosureBtns(udtStyle.LClosure).Checked = True
            If Not WaistFitBtns(udtStyle.WaistFit) Is Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True
            ' The inset pleat, skirt yoke and skirt length groups are set after the lower style is
            ' selected in lstMainStyles.
            If Not InsetBtns(udtStyle.InsetPleats) Is Nothing Then InsetBtns(udtStyle.InsetPleats).Checked = True
            If Not SkirtYokeBtns(udtStyle.LYoke) Is Nothing Then SkirtYokeBtns(udtStyle.LYoke).Checked = True
            If Not SkirtLengthBtns(udtStyle.SkirtLenOption) Is Nothing Then SkirtLengthBtns(udtStyle.SkirtLenOption).Checked = True
            If Not HemShapeBtns(udtStyle.HemShape) Is Nothing Then HemShapeBtns(udtStyle.HemShape).Checked = True
            If Not HemSweepBtns(udtStyle.HemlineSweep) Is Nothing Then HemSweepBtns(udtStyle.HemlineSweep).Checked = True
            If Not HemBtns(udtStyle.HemlineTreatment) Is Nothing Then HemBtns(udtStyle.HemlineTreatment).Checked = True
            If Not GodetStyleBtns(udtStyle.GodetStyle) Is Nothing Then GodetStyleBtns(udtStyle.GodetStyle).Checked = True
            ' NumTiers and NumGores are used directly as button indexes, so each stored count must
            ' be a slot position in its group.
            If Not TierBtns(udtStyle.NumTiers) Is Nothing Then TierBtns(udtStyle.NumTiers).Checked = True
            If Not GoreBtns(udtStyle.NumGores) Is Nothing Then GoreBtns(udtStyle.NumGores).Checked = True
            If Not WrapShapeBtns(udtStyle.SkirtWrapShape) Is Nothing Then WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
            If Not SkirtFlounceBtns(udtStyle.SkirtFlounce) Is Nothing Then SkirtFlounceBtns(udtStyle.SkirtFlounce).Checked = True
            If Not LPockets(udtStyle.LPocket) Is Nothing Then LPockets(udtStyle.LPocket).Checked = True
            ' All eight pocket combos take their indexes from Pocket1 to Pocket8 here too; an
            ' index past a combo's item list throws and ends the load.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8
            cmbPocketHeight(1).Text = (Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(2).Text = (Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(3).Text = (Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(4).Text = (Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(5).Text = (Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(6).Text = (Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(7).Text = (Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(8).Text = (Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(1).Text = (Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(2).Text = (Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(3).Text = (Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(4).Text = (Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(5).Text = (Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(6).Text = (Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(7).Text = (Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(8).Text = (Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Pocket refreshers run after the combos hold their loaded values.
            EnablePocketSettings()
            EnableLowerPockets()
            ' UpdateStyle runs last under the loading flag; no neck or shoulder refresh precedes
            ' it in the skirt loader.
            UpdateStyle()
            gbLoadStyle = False
        Catch ex As Exception
            gbLoadStyle = False
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the accessory controls from udtAccess and a small set of udtSetting and udtStyle
    ''' fields. Only pocket slots 1 and 5 are used, and neither pocket refresher nor any neck or
    ''' shoulder refresh runs before UpdateStyle.
    ''' </summary>
    Friend Sub LoadAccessoriesControls()
        'Load the controls onto form with updated settings...used to when style file is loaded
        Try
            ' The loading flag is raised first, as in the garment loaders.
            gbLoadStyle = True
            cmbSeams.Text = (Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Accessory dimensions come from udtAccess, a record separate from udtSetting, and
            ' pass through the same scale-and-round step. With dUnits 2 and RoundUnits 1, a Length
            ' of 4.05 gives 8.1.
            cmbALength.Text = (Math.Round(udtAccess.Length * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbAWidth.Text = (Math.Round(udtAccess.Width * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbAHeight.Text = (Math.Round(udtAccess.Height * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbADepth.Text = (Math.Round(udtAccess.Depth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbACircum.Text = (Math.Round(udtAccess.Circum * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbOpenHeight.Text = (Math.Round(udtAccess.OpenHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbOpenWidth.Text = (Math.Round(udtAccess.OpenWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Slot 1 height and width are first filled from UPocketHeight and UPocketWidth. The
            ' same two combos are written again just below from PktHeight1 and PktWidth1, and that
            ' later text is what remains.
            cmbPocketHeight(1).Text = (Math.Round(udtSetting.UPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(1).Text = (Math.Round(udtSetting.UPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The main list is matched to UStyle, as in the sloper and upper-body loaders.
            lstMainStyles.SelectedItem = udtStyleText.UStyle

            ' Only pocket slots 1 and 5 are loaded. The other six slots keep whatever they held
            ' before.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocketHeight(1).Text = (Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketHeight(5).Text = (Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(1).Text = (Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocketWidth(5).Text = (Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The slot 1 size combos are enabled only when Pocket1 is above 0. This loader never
            ' disables them, so for 0 or a negative index their Enabled state is left as it was.
            If udtStyle.Pocket1 > 0 Then
                cmbPocketHeight(1).Enabled = True
                cmbPocketWidth(1).Enabled = True
            End If
            ' Slot 5 follows the same rule: a Pocket5 above 0 enables both its size combos, and
            ' any other value leaves them unchanged.
            If udtStyle.Pocket5 > 0 Then
                cmbPocketHeight(5).Enabled = True
                cmbPocketWidth(5).Enabled = True
            End If

            ' UpdateStyle runs after the pocket enabling, with gbLoadStyle still True, as in the
            ' other loaders.
            UpdateStyle()
            gbLoadStyle = False
        Catch ex As Exception
            ' The flag is lowered on failure so that an accessory load that throws does not leave
            ' later changes treated as part of a load.
            gbLoadStyle = False
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
