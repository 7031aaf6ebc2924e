' Fills every pants-option control on the form from the shared records udtDefault, udtSetting,
' udtStyle and udtMeas, and from the module-level measurements gdCrotchDepth, gdSideseam,
' giInseam, gdThighCir and gdFCrotch. Each combo box gets a list of values built by a loop. Its
' text is then set to the stored setting. A unit mode of 0 lists the stored values directly. A
' mode of 1 scales both the list and the shown value by udtGlobal.dUnits, with its own starts and
' steps. Once all pants lists are filled, the procedure ends by loading the pocket lists.
Partial Module modComboBoxes
	''' <summary>
	''' The measurement globals and the records must be set before this runs, because several list
	''' bounds come from them. Any exception skips every list not yet filled and the pocket load,
	''' then goes to GeneralError.
	''' </summary>
	Friend Sub LoadPantsComboBoxes()
		Try
			Dim ldSpan As Double
			' A zero option means no choice was made, so a default index is written back into
			' udtDefault. That index then selects the radio button below.
			If udtDefault.WaistFit = 0 Then
				udtDefault.WaistFit = 1
			End If
			If udtDefault.PantLengthOption = 0 Then
				udtDefault.PantLengthOption = 5
			End If
			If udtDefault.PantCrotchCut = 0 Then
				udtDefault.PantCrotchCut = 1
			End If
			If udtDefault.NumBWaistDarts = 0 Then
				udtDefault.NumBWaistDarts = 1
			End If
			' The button arrays are indexed by the option value. Empty slots are skipped so a
			' missing button leaves no selection instead of throwing.
			If WaistFitBtns(udtDefault.WaistFit) IsNot Nothing Then
				WaistFitBtns(udtDefault.WaistFit).Checked = True
			End If
			If PantLengthBtns(udtDefault.PantLengthOption) IsNot Nothing Then
				PantLengthBtns(udtDefault.PantLengthOption).Checked = True
			End If
			If CrotchCutBtns(udtDefault.PantCrotchCut) IsNot Nothing Then
				CrotchCutBtns(udtDefault.PantCrotchCut).Checked = True
			End If
			cmbPantHemMove.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					ldSpan = -2
					' Because 0.25 is exact in binary, the sum reaches 2 exactly and 2 is
					' included. That makes 17 entries, from -2 to 2.
					Do While ldSpan <= 2
						cmbPantHemMove.Properties.Items.Add(ldSpan)
						ldSpan = ldSpan + 0.25
					Loop
					cmbPantHemMove.Text = udtSetting.PantHemMove.ToString
				Case 1
					' 0.625 is also exact, so this loop gives 17 entries from -5 to 5. Each is
					' rounded to one decimal for display, for example -4.375 shows as -4.4.
					ldSpan = -5
					Do While ldSpan <= 5
						cmbPantHemMove.Properties.Items.Add(System.Math.Round(ldSpan, 1))
						ldSpan = ldSpan + 0.625
					Loop
					' The mode-1 pattern used throughout converts the stored value with dUnits and
					' rounds it to RoundUnits decimals. The stored setting itself is left
					' unchanged.
					cmbPantHemMove.Text = (System.Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select
			cmbLYokeDepth.Properties.Items.Clear()
			' The bounds come from udtDefault.HipDepth, with one unit kept clear of it, and step
			' by 1 in both modes. For example, with dUnits 1 and HipDepth 8, the list runs 2 to 7,
			' six entries.
			For ldSpan = CInt(2 * udtGlobal.dUnits) To CInt((udtDefault.HipDepth - 1) * udtGlobal.dUnits)
				cmbLYokeDepth.Properties.Items.Add(System.Math.Round(ldSpan, 1))
			Next
			cmbLYokeDepth.Text = (System.Math.Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			cmbHipDepth.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					For ldSpan = 2 To gdCrotchDepth Step 0.25
						cmbHipDepth.Properties.Items.Add(ldSpan)
					Next
					cmbHipDepth.Text = RoundQtr(udtSetting.HipDepth).ToString
				Case 1
					' In mode 1 the hip list starts at 5 and steps by 2, up to the crotch depth
					' scaled by dUnits.
					For ldSpan = 5 To gdCrotchDepth * udtGlobal.dUnits Step 2
						cmbHipDepth.Properties.Items.Add(ldSpan)
					Next
					cmbHipDepth.Text = RoundQtr(udtSetting.HipDepth * udtGlobal.dUnits).ToString
			End Select
			cmbKneeDepth.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					' The knee list spans a third to two thirds of the side seam, with both ends
					' rounded by CInt. For example, a side seam of 42 gives 14 to 28 in half
					' steps, 29 entries.
					For ldSpan = CInt(gdSideseam / 3) To CInt(gdSideseam / 1.5) Step 0.5
						cmbKneeDepth.Properties.Items.Add(ldSpan)
					Next
					cmbKneeDepth.Text = udtSetting.KneeDepth.ToString
				Case 1
					For ldSpan = CInt(gdSideseam / 3 * udtGlobal.dUnits) To CInt(gdSideseam / 1.5 * udtGlobal.dUnits)
						cmbKneeDepth.Properties.Items.Add(ldSpan)
					Next
					cmbKneeDepth.Text = RoundQtr(udtSetting.KneeDepth * udtGlobal.dUnits).ToString
			End Select
			' The spin edits show the raw crotch settings, with no dUnits scaling in either mode.
			seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString
			seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString
			seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString
			seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString
			' The wild-cut flag comes from udtStyle, not udtSetting.
			chkWildCut.Checked = udtStyle.WildCut
			cmbLowWaist.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					' The list covers the waist measurement plus or minus 10. For example, a waist
					' of 30 gives 20 to 40 in quarter steps, 81 entries.
					For ldSpan = udtMeas.WaistCir - 10 To udtMeas.WaistCir + 10 Step 0.25
						cmbLowWaist.Properties.Items.Add(ldSpan)
					Next
					cmbLowWaist.Text = udtSetting.LowWaist.ToString
				Case 1
					' In mode 1 the same span is scaled and rounded first, then stepped by whole
					' units.
					For ldSpan = System.Math.Round((udtMeas.WaistCir - 10) * udtGlobal.dUnits, udtGlobal.RoundUnits) To System.Math.Round((udtMeas.WaistCir + 10) * udtGlobal.dUnits, udtGlobal.RoundUnits)
						cmbLowWaist.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbLowWaist.Text = (System.Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select
			cmbHipShape.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					For ldSpan = 0 To 10 Step 0.25
						cmbHipShape.Properties.Items.Add(ldSpan)
					Next
					cmbHipShape.Text = udtSetting.HipShape.ToString
				Case 1
					' Mode 1 lists 0 to 25 in whole units, while mode 0 steps by quarters.
					For ldSpan = 0 To 25
						cmbHipShape.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbHipShape.Text = (System.Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			cmbSsMove.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					ldSpan = -2
					Do While ldSpan <= 2
						cmbSsMove.Properties.Items.Add(ldSpan)
						ldSpan = ldSpan + 0.125
					Loop
					cmbSsMove.Text = udtSetting.SSMove.ToString
				Case 1
					ldSpan = -5
					' In mode 1 the side-seam move list stops at 2.5, so it runs -5 to 2.5, 13
					' entries. In mode 0 it is symmetric.
					Do While ldSpan <= 2.5
						cmbSsMove.Properties.Items.Add(System.Math.Round(ldSpan, 1))
						ldSpan = ldSpan + 0.625
					Loop
					cmbSsMove.Text = (System.Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			cmbCfDrop.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					' The front, back and side drop lists share one range. It runs from -3 up to
					' two thirds of the crotch depth. For example, a crotch depth of 10.5 gives -3
					' to 7, 41 entries.
					For ldSpan = -3 To gdCrotchDepth / 1.5 Step 0.25
						cmbCfDrop.Properties.Items.Add(ldSpan)
					Next
					cmbCfDrop.Text = udtSetting.CfDrop.ToString
				Case 1
					' Mode 1 starts at -7 and steps by whole units up to the scaled, rounded
					' bound.
					For ldSpan = -7 To System.Math.Round(gdCrotchDepth / 1.5 * udtGlobal.dUnits, udtGlobal.RoundUnits)
						cmbCfDrop.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbCfDrop.Text = (System.Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			cmbCbDrop.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					For ldSpan = -3 To gdCrotchDepth / 1.5 Step 0.25
						cmbCbDrop.Properties.Items.Add(ldSpan)
					Next
					cmbCbDrop.Text = udtSetting.CbDrop.ToString
				Case 1
					For ldSpan = -7 To System.Math.Round(gdCrotchDepth / 1.5 * udtGlobal.dUnits, udtGlobal.RoundUnits)
						cmbCbDrop.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbCbDrop.Text = (System.Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			cmbSsDrop.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					For ldSpan = -3 To gdCrotchDepth / 1.5 Step 0.25
						cmbSsDrop.Properties.Items.Add(ldSpan)
					Next
					cmbSsDrop.Text = udtSetting.SsDrop.ToString
				Case 1
					For ldSpan = -7 To System.Math.Round(gdCrotchDepth / 1.5 * udtGlobal.dUnits, udtGlobal.RoundUnits)
						cmbSsDrop.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbSsDrop.Text = (System.Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			cmbFCrotchExt.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					ldSpan = -1
					' Front and back crotch extension both span -1 to 3 in mode 0 and -2.5 to 7.5
					' in mode 1.
					Do While ldSpan <= 3
						cmbFCrotchExt.Properties.Items.Add(ldSpan)
						ldSpan = ldSpan + 0.25
					Loop
					cmbFCrotchExt.Text = udtSetting.FCrotchExt.ToString
				Case 1
					ldSpan = -2.5
					Do While ldSpan <= 7.5
						cmbFCrotchExt.Properties.Items.Add(System.Math.Round(ldSpan, 1))
						ldSpan = ldSpan + 0.5
					Loop
					cmbFCrotchExt.Text = (System.Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			cmbBCrotchExt.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					ldSpan = -1
					Do While ldSpan <= 3
						cmbBCrotchExt.Properties.Items.Add(ldSpan)
						ldSpan = ldSpan + 0.25
					Loop
					cmbBCrotchExt.Text = udtSetting.BCrotchExt.ToString
				Case 1
					ldSpan = -2.5
					Do While ldSpan <= 7.5
						cmbBCrotchExt.Properties.Items.Add(System.Math.Round(ldSpan, 1))
						ldSpan = ldSpan + 0.5
					Loop
					cmbBCrotchExt.Text = (System.Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			Select Case udtGlobal.iUnits
				Case 0
					' Here the clear sits inside each case. If iUnits is neither 0 nor 1, the
					' godet lists keep their old items. Combos cleared before their Select are
					' emptied in that case.
					cmbGodetHeight.Properties.Items.Clear()
					For ldSpan = 3 To gdSideseam Step 0.5
						cmbGodetHeight.Properties.Items.Add(ldSpan)
					Next
					cmbGodetHeight.Text = udtSetting.GodetHeight.ToString
				Case 1
					cmbGodetHeight.Properties.Items.Clear()
					' The godet height list runs from 3, or 7.5 in mode 1, up to the side seam.
					For ldSpan = 7.5 To System.Math.Round(gdSideseam * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
						cmbGodetHeight.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbGodetHeight.Text = (System.Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			Select Case udtGlobal.iUnits
				Case 0
					cmbGodetWidth.Properties.Items.Clear()
					For ldSpan = 3 To 15 Step 0.5
						cmbGodetWidth.Properties.Items.Add(ldSpan)
					Next
					cmbGodetWidth.Text = udtSetting.GodetWidth.ToString
				Case 1
					cmbGodetWidth.Properties.Items.Clear()
					For ldSpan = 7.5 To 37.5 Step 1.25
						cmbGodetWidth.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbGodetWidth.Text = (System.Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			cmbRuffleGathers.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					For ldSpan = 1.5 To 5 Step 0.5
						cmbRuffleGathers.Properties.Items.Add(ldSpan)
					Next
					' The ruffle gathers setting is overwritten with 2.5 on every call, so the
					' shown value is always 2.5, or 2.5 times dUnits in mode 1. This happens
					' whatever was stored before.
					udtSetting.RuffleGathers = 2.5
					cmbRuffleGathers.Text = udtSetting.RuffleGathers.ToString
				Case 1
					For ldSpan = 3.75 To 12.5 Step 1.25
						cmbRuffleGathers.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					udtSetting.RuffleGathers = 2.5
					cmbRuffleGathers.Text = (System.Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			Select Case udtGlobal.iUnits
				Case 0
					cmbRuffleWidth.Properties.Items.Clear()
					' The ruffle width upper bound is the inseam less 4. For example, an inseam of
					' 30 gives 1.5 to 26 in half steps.
					For ldSpan = 1.5 To giInseam - 4 Step 0.5
						cmbRuffleWidth.Properties.Items.Add(ldSpan)
					Next
					cmbRuffleWidth.Text = udtSetting.RuffleWidth.ToString
				Case 1
					cmbRuffleWidth.Properties.Items.Clear()
					' Unlike most bounds here, this one is rounded to 2 decimals rather than
					' RoundUnits.
					For ldSpan = 3.75 To System.Math.Round(((giInseam - 4) * udtGlobal.dUnits), 2) Step 1.25
						cmbRuffleWidth.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbRuffleWidth.Text = (System.Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			Select Case udtGlobal.iUnits
				Case 0
					cmbPanelWidth.Properties.Items.Clear()
					' Panel widths run from 2 to a third of the waist in whole steps. For example,
					' a waist of 30 gives 2 to 10. Mode 1 starts at 5, steps by 3 and shows the
					' setting as a whole number.
					For ldSpan = 2 To CInt(udtMeas.WaistCir / 3)
						cmbPanelWidth.Properties.Items.Add(ldSpan)
					Next
					cmbPanelWidth.Text = udtSetting.PantPanelWidth.ToString
				Case 1
					cmbPanelWidth.Properties.Items.Clear()
					For ldSpan = 5 To CInt(udtMeas.WaistCir / 3 * udtGlobal.dUnits) Step 3
						cmbPanelWidth.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbPanelWidth.Text = (CInt(udtSetting.PantPanelWidth * udtGlobal.dUnits)).ToString
			End Select


			Select Case udtGlobal.iUnits
				Case 0
					cmbCuffWidth.Properties.Items.Clear()
					For ldSpan = 0.25 To 3 Step 0.25
						cmbCuffWidth.Properties.Items.Add(ldSpan)
					Next
					cmbCuffWidth.Text = udtSetting.PantCuffWidth.ToString
				Case 1
					cmbCuffWidth.Properties.Items.Clear()
					For ldSpan = 0.625 To 7.5 Step 0.625
						cmbCuffWidth.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbCuffWidth.Text = (System.Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			cmbPleatWidth.Properties.Items.Clear()
			' A pleat width below 1 is replaced by 2 in the stored setting before it is displayed.
			If udtSetting.PleatWidth < 1 Then udtSetting.PleatWidth = 2
			Select Case udtGlobal.iUnits
				Case 0
					For ldSpan = 0.5 To 4 Step 0.5
						cmbPleatWidth.Properties.Items.Add(ldSpan)
					Next
					cmbPleatWidth.Text = udtSetting.PleatWidth.ToString
				Case 1
					For ldSpan = 1.25 To 10 Step 1.25
						cmbPleatWidth.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbPleatWidth.Text = (System.Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			' ldSpan first holds the lowest length: hip plus ease, quartered, times gdFCrotch. The
			' For statement reads this start value once, before the loop variable overwrites it.
			ldSpan = (udtMeas.HipCir + udtSetting.HipEase) / 4 * gdFCrotch
			cmbLength.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					' Lengths then run in whole steps to the inseam plus 4. Mode 1 steps by 3 and
					' shows the setting as a whole number.
					For ldSpan = CInt(ldSpan) To giInseam + 4
						cmbLength.Properties.Items.Add(ldSpan)
					Next
					cmbLength.Text = udtSetting.PantsFinLength.ToString
				Case 1
					For ldSpan = CInt(ldSpan * udtGlobal.dUnits) To CInt((giInseam + 4) * udtGlobal.dUnits) Step 3
						cmbLength.Properties.Items.Add(ldSpan)
					Next
					cmbLength.Text = (CInt(udtSetting.PantsFinLength * udtGlobal.dUnits)).ToString
			End Select

			cmbKneeWidth.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					' The knee width list has 21 entries in each mode: 0 to 5 by quarters, or 0 to
					' 12.5 by 0.625.
					For ldSpan = 0 To 5 Step 0.25
						cmbKneeWidth.Properties.Items.Add(ldSpan)
					Next
					cmbKneeWidth.Text = udtSetting.KneeCir.ToString
				Case 1
					For ldSpan = 0 To 12.5 Step 0.625
						cmbKneeWidth.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbKneeWidth.Text = (System.Math.Round(udtSetting.KneeCir * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			cmbHemCir.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					' Hem circumference runs from 10 to the thigh plus 3. For example, a thigh of
					' 22 gives 10 to 25, 16 entries. Mode 1 starts at 24 and steps by 2.
					For ldSpan = 10 To CInt(gdThighCir + 3)
						cmbHemCir.Properties.Items.Add(ldSpan)
					Next
					cmbHemCir.Text = udtSetting.PantHemCir.ToString
				Case 1
					For ldSpan = 24 To CInt((gdThighCir + 3) * udtGlobal.dUnits) Step 2
						cmbHemCir.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbHemCir.Text = (CInt(udtSetting.PantHemCir * udtGlobal.dUnits)).ToString
			End Select

			cmbWaistband.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					For ldSpan = 0.5 To 3 Step 0.25
						cmbWaistband.Properties.Items.Add(ldSpan)
					Next
					cmbWaistband.Text = udtSetting.WaistbandWidth.ToString
				Case 1
					' The mode-1 waistband list stops at 3 scaled and rounded, so its last entry
					' depends on dUnits.
					For ldSpan = 1.25 To System.Math.Round(3 * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
						cmbWaistband.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbWaistband.Text = (System.Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			cmbPantFlare.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					For ldSpan = 3 To 10
						cmbPantFlare.Properties.Items.Add(ldSpan)
					Next
					cmbPantFlare.Text = udtSetting.PantFlare.ToString
				Case 1
					' Both flare bounds are scaled and then converted with CInt, and the list
					' steps by 2.
					For ldSpan = CInt(3 * udtGlobal.dUnits) To CInt(10 * udtGlobal.dUnits) Step 2
						cmbPantFlare.Properties.Items.Add(ldSpan)
					Next
					cmbPantFlare.Text = (CInt(udtSetting.PantFlare * udtGlobal.dUnits)).ToString
			End Select

			cmbCrotchEase.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					ldSpan = 0
					' Crotch ease runs from 0 to 2 by quarters in mode 0 and from 0 to 5 by 0.625
					' in mode 1.
					Do While ldSpan <= 2
						cmbCrotchEase.Properties.Items.Add(ldSpan)
						ldSpan = ldSpan + 0.25
					Loop
					cmbCrotchEase.Text = udtSetting.CrotchEase.ToString
				Case 1
					ldSpan = 0
					Do While ldSpan <= 5
						cmbCrotchEase.Properties.Items.Add(System.Math.Round(ldSpan, 1))
						ldSpan = ldSpan + 0.625
					Loop
					cmbCrotchEase.Text = (System.Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			cmbFDartPosition.Properties.Items.Clear()
			cmbBDartPosition.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					ldSpan = 1
					' Front and back dart positions get identical lists filled in one pass, each
					' with 29 entries. Mode 0 runs 1 to 8 by quarters, and mode 1 runs 2.5 to 20
					' by 0.625.
					Do While ldSpan <= 8
						cmbFDartPosition.Properties.Items.Add(ldSpan)
						cmbBDartPosition.Properties.Items.Add(ldSpan)
						ldSpan = ldSpan + 0.25
					Loop
					cmbFDartPosition.Text = udtSetting.FDartPosition.ToString
					cmbBDartPosition.Text = udtSetting.BDartPosition.ToString
				Case 1
					ldSpan = 2.5
					Do While ldSpan <= 20
						cmbFDartPosition.Properties.Items.Add(System.Math.Round(ldSpan, 1))
						cmbBDartPosition.Properties.Items.Add(System.Math.Round(ldSpan, 1))
						ldSpan = ldSpan + 0.625
					Loop
					cmbFDartPosition.Text = (System.Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
					cmbBDartPosition.Text = (System.Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			cmbFLDartLength.Properties.Items.Clear()
			cmbBLDartLength.Properties.Items.Clear()
			Select Case udtGlobal.iUnits
				Case 0
					' The dart length bound comes from udtSetting.HipDepth, whereas the yoke list
					' above uses udtDefault.HipDepth. Both dart lists share it.
					For ldSpan = 2 To udtSetting.HipDepth Step 0.25
						cmbFLDartLength.Properties.Items.Add(ldSpan)
						cmbBLDartLength.Properties.Items.Add(ldSpan)
					Next
					cmbFLDartLength.Text = udtSetting.LFDartLength.ToString
					cmbBLDartLength.Text = udtSetting.LBDartLength.ToString
				Case 1
					For ldSpan = 5 To System.Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 0.625
						cmbFLDartLength.Properties.Items.Add(System.Math.Round(ldSpan, 1))
						cmbBLDartLength.Properties.Items.Add(System.Math.Round(ldSpan, 1))
					Next
					cmbFLDartLength.Text = (System.Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
					cmbBLDartLength.Text = (System.Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
			End Select

			' The pocket lists load only after every pants list above has been filled without an
			' exception.
			LoadPocketComboBoxes()
		Catch ex As Exception
			' The current method's name is passed to GeneralError so the report names this
			' procedure.
			Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(st, ex)
		End Try
	End Sub

End Module
