' Fills the skirt option drop-downs and the waist-fit and skirt-length buttons from shared module
' state, then hands off to the pocket lists. For each list, the one shown method clears the items,
' builds a numeric range, and sets the visible text from the stored setting. Which range is built
' depends on udtGlobal.iUnits. Many ranges come from udtMeas, udtSetting.HipDepth,
' udtSetting.KneeDepth, gdSideseam and gdCrotchDepth, so those must hold current values before the
' call. The method also writes defaults back into udtDefault and udtSetting.PleatWidth. Any
' exception stops the fill where it happens and is passed to GeneralError.
Partial Module modComboBoxes

	''' <summary>
	''' Refills every skirt drop-down for the current unit system and shows each current setting in
	''' it. Settings are held in inches; the Imperial branches (the centimetre code) multiply by
	''' udtGlobal.dUnits for display. Every range is worked out from the current measurements and
	''' settings, so later edits to those values only show up after this runs again.
	''' </summary>
	Friend Sub LoadSkirtComboBoxes()
		' One Try covers every list, so an exception in any step leaves the lists after it cleared
		' or stale, and LoadPocketComboBoxes at the end is then never called.
		Try

			' A zero here counts as unset, so it is replaced by a default and written back to the
			' shared udtDefault, not just used for display.
			If udtDefault.SkirtLenOption = 0 Then udtDefault.SkirtLenOption = 2
			If udtDefault.WaistFit = 0 Then udtDefault.WaistFit = 1

			' The Nothing checks skip empty button slots only; an index outside the array bounds
			' throws and lands in the Catch.
			If WaistFitBtns(udtDefault.WaistFit) IsNot Nothing Then WaistFitBtns(udtDefault.WaistFit).Checked = True
			If SkirtLengthBtns(udtStyle.SkirtLenOption) IsNot Nothing Then SkirtLengthBtns(udtStyle.SkirtLenOption).Checked = True

			' In every block, a unit value other than CM or Imperial leaves the list cleared and
			' empty and its Text unchanged.
			cmbTrainLength.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					' VB evaluates For bounds once, and CInt rounds half to even. With HipDepth
					' 8.6 and gdSideseam 40, the list runs from 9 to 80 in steps of 1, which gives
					' 72 items. If the start exceeds the end, the list is empty.
					For i As Double = CInt(udtSetting.HipDepth) To CInt(gdSideseam * 2)
						cmbTrainLength.Properties.Items.Add(i)
					Next
					cmbTrainLength.Text = udtSetting.TrainLength.ToString

				Case UnitsType.Imperial
					' Whole-centimetre stops 3 apart over the same span as the inch list, converted.
					For i As Double = CInt(udtSetting.HipDepth * udtGlobal.dUnits) To CInt(gdSideseam * 2 * udtGlobal.dUnits) Step 3
						cmbTrainLength.Properties.Items.Add(i)
					Next
					' CInt rounds to a whole number with ties to even, so a converted 102.5 shows
					' as 102.
					cmbTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
			End Select

			cmbFHemDepth.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					For i As Double = 1 To 25
						cmbFHemDepth.Properties.Items.Add(i)
					Next
					cmbFHemDepth.Text = udtSetting.FrontHemDepth.ToString

				Case UnitsType.Imperial
					' The end value 62 is never reached because the steps land on halves: 2.5, 3.5
					' … 61.5, which gives 60 items.
					For i As Double = 2.5 To 62
						cmbFHemDepth.Properties.Items.Add(i)
					Next
					cmbFHemDepth.Text = CInt(udtSetting.FrontHemDepth * udtGlobal.dUnits).ToString
			End Select

			cmbPanelWidth.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					' const 3 for a pleat Or 2.5 for gathers
					For i As Double = 2 To CInt(udtMeas.WaistCir / 3)
						cmbPanelWidth.Properties.Items.Add(i)
					Next
					cmbPanelWidth.Text = udtSetting.PantPanelWidth.ToString

				Case UnitsType.Imperial
					' const 3 for a pleat Or 2.5 for gathers
					For i As Double = 5 To CInt(udtMeas.WaistCir / 3 * udtGlobal.dUnits) Step 3
						cmbPanelWidth.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbPanelWidth.Text = CInt(udtSetting.PantPanelWidth * udtGlobal.dUnits).ToString
			End Select

			cmbLYokeDepth.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					For i As Double = 2 To CInt(gdCrotchDepth - 1)
						cmbLYokeDepth.Properties.Items.Add(i)
					Next
					cmbLYokeDepth.Text = udtSetting.LYokeDepth.ToString

				Case UnitsType.Imperial
					For i As Double = 5 To CInt((gdCrotchDepth - 1) * udtGlobal.dUnits)
						cmbLYokeDepth.Properties.Items.Add(Math.Round(i, 1))
					Next
					' The Text here is rounded to udtGlobal.RoundUnits digits, while the items
					' above are rounded to one digit, so the text need not match an item exactly.
					cmbLYokeDepth.Text = Math.Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbCfExtension.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					' Steps of 0.5, 0.25, 0.125, 1.25 and 5/8 are exact in binary doubles, so
					' these loops hit both ends exactly. Here that gives −10 to 10, 41 items
					' including 0.
					For i As Double = -10 To 10 Step 0.5
						cmbCfExtension.Properties.Items.Add(i)
					Next
					cmbCfExtension.Text = udtSetting.CfExtension.ToString

				Case UnitsType.Imperial
					For i As Double = -25 To 25 Step 1.25
						' Math.Round defaults to half-to-even, so 1.25 shows as 1.2, 3.75 as 3.8
						' and −1.25 as −1.2. The 41 items are spaced unevenly in one-decimal form.
						cmbCfExtension.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbCfExtension.Text = Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbCbExtension.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					For i As Double = -10 To 10 Step 0.5
						cmbCbExtension.Properties.Items.Add(i)
					Next
					cmbCbExtension.Text = udtSetting.CbExtension.ToString

				Case UnitsType.Imperial
					For i As Double = -25 To 25 Step 1.25
						cmbCbExtension.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbCbExtension.Text = Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			'cmbKickPleat
			cmbKickPleat.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					' The two branches have different item counts: 6 to 25 gives 20 items, and 15
					' to 65 gives 51.
					For i As Double = 6 To 25
						cmbKickPleat.Properties.Items.Add(i)
					Next
					cmbKickPleat.Text = udtSetting.KickPleatHeight.ToString

				Case UnitsType.Imperial
					For i As Double = 15 To 65
						cmbKickPleat.Properties.Items.Add(i)
					Next
					cmbKickPleat.Text = CInt(udtSetting.KickPleatHeight * udtGlobal.dUnits).ToString
			End Select

			cmbHipDepth.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					For i As Double = 2 To gdCrotchDepth Step 0.25
						cmbHipDepth.Properties.Items.Add(i)
					Next
					cmbHipDepth.Text = RoundQtr(udtSetting.HipDepth).ToString

				Case UnitsType.Imperial
					' With a step of 2 and a non-whole end, the last item is the largest 5 + 2k
					' not above gdCrotchDepth × dUnits.
					For i As Double = 5 To gdCrotchDepth * udtGlobal.dUnits Step 2
						cmbHipDepth.Properties.Items.Add(i)
					Next
					cmbHipDepth.Text = RoundQtr(udtSetting.HipDepth * udtGlobal.dUnits).ToString
			End Select

			cmbFlareDepth.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					For i As Double = 0 To gdSideseam
						cmbFlareDepth.Properties.Items.Add(i)
					Next
					cmbFlareDepth.Text = udtSetting.FlareDepth.ToString

				Case UnitsType.Imperial
					For i As Double = 0 To gdSideseam * udtGlobal.dUnits
						cmbFlareDepth.Properties.Items.Add(i)
					Next
					cmbFlareDepth.Text = RoundQtr(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
			End Select

			cmbLowWaist.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					' The list spans the waist measurement ±10 in quarters, 81 items. If the waist
					' is 28, that is 18, 18.25 … 38.
					For i As Double = udtMeas.WaistCir - 10 To udtMeas.WaistCir + 10 Step 0.25
						cmbLowWaist.Properties.Items.Add(i)
					Next
					cmbLowWaist.Text = udtSetting.LowWaist.ToString

				Case UnitsType.Imperial
					' Both ends are rounded to RoundUnits digits before the loop. The default step
					' of 1 then walks from that rounded start.
					For i As Double = Math.Round((udtMeas.WaistCir - 10) * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round((udtMeas.WaistCir + 10) * udtGlobal.dUnits, udtGlobal.RoundUnits)
						cmbLowWaist.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbLowWaist.Text = Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbSkirtGathers.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					For i As Double = 1.5 To 5 Step 0.5
						cmbSkirtGathers.Properties.Items.Add(i)
					Next
					cmbSkirtGathers.Text = udtSetting.SkirtGathers.ToString

				Case UnitsType.Imperial
					' The end value 12.5 is never reached: 3, 4.25 … 11.75 gives 8 items, the same
					' count as the 1.5–5 list above.
					For i As Double = 3.0 To 12.5 Step 1.25
						cmbSkirtGathers.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbSkirtGathers.Text = Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbSsMove.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					' Steps of 0.125 from −2 to 2 give 33 items, while the other branch (−5 to 5
					' by 0.5) gives 21.
					For i As Double = -2 To 2 Step 0.125
						cmbSsMove.Properties.Items.Add(i)
					Next
					cmbSsMove.Text = udtSetting.SSMove.ToString

				Case UnitsType.Imperial
					For i As Double = -5 To 5 Step 0.5
						cmbSsMove.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbSsMove.Text = Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbCfDrop.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					' The front, back and side drop lists share the same bounds. With HipDepth 8,
					' the list runs from −3 to 6 in quarters, 37 items. With HipDepth below −1 it
					' is empty.
					For i As Double = -3 To udtSetting.HipDepth - 2 Step 0.25
						cmbCfDrop.Properties.Items.Add(i)
					Next
					cmbCfDrop.Text = udtSetting.CfDrop.ToString

				Case UnitsType.Imperial
					For i As Double = -7 To Math.Round((udtSetting.HipDepth - 2) * udtGlobal.dUnits, udtGlobal.RoundUnits)
						cmbCfDrop.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbCfDrop.Text = Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbCbDrop.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					For i As Double = -3 To udtSetting.HipDepth - 2 Step 0.25
						cmbCbDrop.Properties.Items.Add(i)
					Next
					cmbCbDrop.Text = udtSetting.CbDrop.ToString

				Case UnitsType.Imperial
					For i As Double = -7 To Math.Round((udtSetting.HipDepth - 2) * udtGlobal.dUnits, udtGlobal.RoundUnits)
						cmbCbDrop.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbCbDrop.Text = Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbSsDrop.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					For i As Double = -3 To udtSetting.HipDepth - 2 Step 0.25
						cmbSsDrop.Properties.Items.Add(i)
					Next
					cmbSsDrop.Text = udtSetting.SsDrop.ToString

				Case UnitsType.Imperial
					For i As Double = -7 To Math.Round((udtSetting.HipDepth - 2) * udtGlobal.dUnits, udtGlobal.RoundUnits)
						cmbSsDrop.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbSsDrop.Text = Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbGodetHeight.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					For i As Double = 3 To gdSideseam Step 0.5
						cmbGodetHeight.Properties.Items.Add(i)
					Next
					cmbGodetHeight.Text = udtSetting.GodetHeight.ToString

				Case UnitsType.Imperial
					For i As Double = 7.5 To Math.Round(gdSideseam * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
						cmbGodetHeight.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbGodetHeight.Text = Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			' Unlike the other lists, this one is cleared inside each unit case. For any other
			' unit value it keeps its previous items.
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					cmbGodetWidth.Properties.Items.Clear()
					For i As Double = 3 To 15 Step 0.5
						cmbGodetWidth.Properties.Items.Add(i)
					Next
					cmbGodetWidth.Text = udtSetting.GodetWidth.ToString

				Case UnitsType.Imperial
					cmbGodetWidth.Properties.Items.Clear()
					' From 7.5 to 37.5 by 1.25 gives 25 items, the same count as the 3–15 by 0.5
					' list.
					For i As Double = 7.5 To 37.5 Step 1.25
						cmbGodetWidth.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbGodetWidth.Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbRuffleGathers.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					For i As Double = 1.5 To 5 Step 0.5
						cmbRuffleGathers.Properties.Items.Add(i)
					Next
					cmbRuffleGathers.Text = udtSetting.RuffleGathers.ToString

				Case UnitsType.Imperial
					' Counts match the other branch: 3.75 to 12.5 by 1.25 gives 8 items, the same
					' as 1.5 to 5 by 0.5.
					For i As Double = 3.75 To 12.5 Step 1.25
						cmbRuffleGathers.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbRuffleGathers.Text = Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbRuffleWidth.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					For i As Double = 1.5 To 15 Step 0.5
						cmbRuffleWidth.Properties.Items.Add(i)
					Next
					cmbRuffleWidth.Text = udtSetting.RuffleWidth.ToString

				Case UnitsType.Imperial
					For i As Double = 3.75 To 37.5 Step 1.25
						cmbRuffleWidth.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbPleatWidth.Properties.Items.Clear()
			' A pleat width below 1, including 0 when unset, is overwritten in the shared setting
			' before display, so the change outlives this call.
			If udtSetting.PleatWidth < 1 Then udtSetting.PleatWidth = 2
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					For i As Double = 1 To 5 Step 0.5
						cmbPleatWidth.Properties.Items.Add(i)
					Next
					cmbPleatWidth.Text = udtSetting.PleatWidth.ToString

				Case UnitsType.Imperial
					' From 3.75 to 10 by 1.25 gives 6 items (3.8, 5, 6.2, 7.5, 8.8, 10 after
					' rounding), while the other branch gives 9.
					For i As Double = 3.75 To 10 Step 1.25
						cmbPleatWidth.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbPleatWidth.Text = Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbFlare.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					For i As Double = 1 To 25
						cmbFlare.Properties.Items.Add(i)
					Next
					cmbFlare.Text = udtSetting.HemFlare.ToString

				Case UnitsType.Imperial
					For i As Double = CInt(1 * udtGlobal.dUnits) To CInt(25 * udtGlobal.dUnits) Step 2
						cmbFlare.Properties.Items.Add(i)
					Next
					cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
			End Select

			cmbLength.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					' The lower bounds differ by branch: KneeDepth / 3 here and KneeDepth − 5 in
					' the other. With KneeDepth 22 and gdSideseam 40, this gives CInt(7.33) = 7 to
					' 44, which is 38 items.
					For i As Double = CInt(udtSetting.KneeDepth / 3) To CInt(gdSideseam + 4)
						cmbLength.Properties.Items.Add(i)
					Next
					cmbLength.Text = udtSetting.FinLength.ToString

				Case UnitsType.Imperial
					For i As Double = CInt((udtSetting.KneeDepth - 5) * udtGlobal.dUnits) To CInt((gdSideseam + 4) * udtGlobal.dUnits) Step 3
						cmbLength.Properties.Items.Add(i)
					Next
					cmbLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
			End Select

			cmbButton.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					For i As Double = 0.125 To 5 Step 0.125
						cmbButton.Properties.Items.Add(i)
					Next
					cmbButton.Text = udtSetting.ButtonWidth.ToString

				Case UnitsType.Imperial
					cmbButton.Properties.Items.Clear()
					' The step stays 0.125 after conversion, and each item is then rounded to one
					' decimal. The shown values therefore advance by 0.1 or 0.2, not evenly.
					For i As Double = Math.Round(0.125 * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round(5 * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 0.125
						cmbButton.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbButton.Text = Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbWaistband.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					' From 0.5 to 3 in quarters gives 11 items.
					For i As Double = 0.5 To 3 Step 0.25
						cmbWaistband.Properties.Items.Add(i)
					Next
					cmbWaistband.Text = udtSetting.WaistbandWidth.ToString

				Case UnitsType.Imperial
					For i As Double = 1.25 To Math.Round(3 * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
						cmbWaistband.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbWaistband.Text = Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbFLDartLength.Properties.Items.Clear()
			cmbBLDartLength.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					' One loop fills both dart-length lists with the same values, from 2 up to
					' HipDepth in quarters. With HipDepth below 2 both lists are empty.
					For i As Double = 2 To udtSetting.HipDepth Step 0.25
						cmbFLDartLength.Properties.Items.Add(i)
						cmbBLDartLength.Properties.Items.Add(i)
					Next
					cmbFLDartLength.Text = udtSetting.LFDartLength.ToString
					cmbBLDartLength.Text = udtSetting.LBDartLength.ToString

				Case UnitsType.Imperial
					' 5/8 is a floating division in VB, so the step is 0.625. Rounding
					' half-to-even gives 5, 5.6, 6.2, 6.9, 7.5 ….
					For i As Double = 5 To Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 5 / 8
						cmbFLDartLength.Properties.Items.Add(Math.Round(i, 1))
						cmbBLDartLength.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
					cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			cmbFDartPosition.Properties.Items.Clear()
			cmbBDartPosition.Properties.Items.Clear()
			Select Case udtGlobal.iUnits

				Case UnitsType.CM
					' Both dart-position lists share one range of 21 items. The other branch (2.5
					' to 15 by 0.625) also gives 21.
					For i As Double = 1 To 6 Step 0.25
						cmbFDartPosition.Properties.Items.Add(i)
						cmbBDartPosition.Properties.Items.Add(i)
					Next
					cmbFDartPosition.Text = udtSetting.FDartPosition.ToString
					cmbBDartPosition.Text = udtSetting.BDartPosition.ToString

				Case UnitsType.Imperial
					For i As Double = 2.5 To 15 Step 5 / 8
						cmbFDartPosition.Properties.Items.Add(Math.Round(i, 1))
						cmbBDartPosition.Properties.Items.Add(Math.Round(i, 1))
					Next
					cmbFDartPosition.Text = Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
					cmbBDartPosition.Text = Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			End Select

			' The pocket lists are filled last, after all skirt lists, and only when nothing above
			' has thrown.
			LoadPocketComboBoxes()

		Catch ex As Exception
			' The current method's name comes from reflection, so the error report names this
			' routine without a hard-coded string.
			GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
		End Try

	End Sub

End Module
