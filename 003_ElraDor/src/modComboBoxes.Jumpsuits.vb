' Fills the jumpsuit drafting screen. Each combo box is cleared, refilled with a stepped list of
' numbers, and given a Text taken from a stored setting or measurement, and the option buttons are
' checked from stored defaults. Stored values appear as they are under giENGLISH. Under giMETRIC
' the list uses its own grid, and the shown value is multiplied by udtGlobal.dUnits and rounded to
' udtGlobal.RoundUnits. Several list bounds come from body data (udtMeas, gdSideseam,
' gdCrotchDepth, giInseam, udtSetting.HipDepth), so the lists follow the measurements. Pocket
' boxes are loaded last, and any exception stops the fill and is reported through GeneralError.
Partial Module modComboBoxes

  ''' <summary>
  ''' Reads the shared udtMeas, udtSetting, udtDefault and udtGlobal records and several g-prefixed
  ''' globals. It writes back into udtDefault (zero defaults) and udtSetting (RuffleGathers) as well
  ''' as into the controls. It can be called again, because each box's items are cleared before that
  ''' box is refilled.
  ''' </summary>
  Friend Sub LoadJumpsuitComboBoxes()

    ' Loop cursor shared by every list; each block sets its own start value before its While, so
    ' nothing carries over from one box to the next.
    Dim dLoop As Double
    ' Start value for the cmbLength list, derived from hip circumference, hip ease and gdFCrotch.
    Dim dFA As Double

    Try
      dFA = (udtMeas.HipCir + udtSetting.HipEase) / 4 * gdFCrotch

      ' A zero in these three defaults is treated as unset and replaced before it is used as a
      ' button index. NumFTorsoDarts and NumBTorsoDarts get no such replacement, so their stored
      ' value, zero included, is used as the index directly.
      If udtDefault.WaistFit = 0 Then udtDefault.WaistFit = 1
      If udtDefault.PantLengthOption = 0 Then udtDefault.PantLengthOption = 5
      If udtDefault.PantCrotchCut = 0 Then udtDefault.PantCrotchCut = 1

      ' Each button array is indexed straight by the stored option number. The Is Nothing test
      ' skips an empty slot, but an index past the array's end throws, and the Catch then leaves
      ' every combo box below unfilled.
      If Not WaistFitBtns(udtDefault.WaistFit) Is Nothing Then WaistFitBtns(udtDefault.WaistFit).Checked = True
      If Not PantLengthBtns(udtDefault.PantLengthOption) Is Nothing Then PantLengthBtns(udtDefault.PantLengthOption).Checked = True
      If Not CrotchCutBtns(udtDefault.PantCrotchCut) Is Nothing Then CrotchCutBtns(udtDefault.PantCrotchCut).Checked = True
      If Not FTorsoDartBtns(udtDefault.NumFTorsoDarts) Is Nothing Then FTorsoDartBtns(udtDefault.NumFTorsoDarts).Checked = True
      If Not BTorsoDartBtns(udtDefault.NumBTorsoDarts) Is Nothing Then BTorsoDartBtns(udtDefault.NumBTorsoDarts).Checked = True

      ' Because the clear comes before the Select, a unit code that matches neither case leaves
      ' this box empty with its old Text.
      cmbPantHemMove.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          ' Both steps here (0.25 and 0.625) are exact binary fractions, so the sums land exactly
          ' on the end points and both ends are included: 17 items from -2 to 2, and 17 items from
          ' -5 to 5 in the metric branch.
          dLoop = -2.0#
          While dLoop <= 2.0#
            cmbPantHemMove.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          ' Under giENGLISH the stored value is shown unchanged, while the metric branch
          ' multiplies it by dUnits and rounds it. The stored settings are therefore held in the
          ' English-branch unit throughout this method.
          cmbPantHemMove.Text = udtSetting.PantHemMove.ToString
        Case giMETRIC
          dLoop = -5.0#
          While dLoop <= 5.0#
            ' Rounding to one place trims items that the 0.625 step would otherwise show with
            ' three decimals; for example -4.375 displays as -4.4, since Math.Round sends a
            ' midpoint to the even digit by default.
            cmbPantHemMove.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.625
          End While
          cmbPantHemMove.Text = Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      ' Runs only when gbLoadStyle is False, and runs before BustCupAdj is read into cmbBraSize,
      ' so anything it does to that setting is in place when the box Text is set.
      If Not gbLoadStyle Then Call DefaultBustCupAdjustment(udtSetting.BustCupAdj)
      Select Case udtGlobal.iUnits
        Case giENGLISH
          ' Unlike most boxes, cmbBraSize is cleared inside each case, so a unit code matching
          ' neither case leaves its previous items in place.
          cmbBraSize.Properties.Items.Clear()
          dLoop = 0.0#
          ' The step 0.1875 is 3/16, exact in binary, so 0 to 3 gives 17 items ending exactly at
          ' 3.
          While dLoop <= 3.0#
            cmbBraSize.Properties.Items.Add(dLoop)
            dLoop += 0.1875
          End While
          cmbBraSize.Text = udtSetting.BustCupAdj.ToString
        Case giMETRIC
          cmbBraSize.Properties.Items.Clear()
          dLoop = 0.0#
          While dLoop <= 10.0#
            ' The 0.08 step is not exact in binary, and error builds up over the additions. Each
            ' item is rounded to two places for display, while the unrounded dLoop still decides
            ' when the loop stops.
            cmbBraSize.Properties.Items.Add(Math.Round(dLoop, 2))
            dLoop += 0.08
          End While
          cmbBraSize.Text = Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbYokeGathers.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 0.0#
          While dLoop <= 3.0#
            cmbYokeGathers.Properties.Items.Add(dLoop)
            dLoop += 0.5
          End While
          cmbYokeGathers.Text = udtSetting.YokeGathers.ToString
        Case giMETRIC
          dLoop = 0.0#
          While dLoop <= 7.5#
            cmbYokeGathers.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.5
          End While
          cmbYokeGathers.Text = Math.Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbBTorsoDartPosition.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 1.0#
          While dLoop <= 8.0#
            cmbBTorsoDartPosition.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbBTorsoDartPosition.Text = udtSetting.BTorsoDartPosition.ToString
        Case giMETRIC
          dLoop = 2.5
          While dLoop <= 20.0#
            cmbBTorsoDartPosition.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.625
          End While
          cmbBTorsoDartPosition.Text = Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbShldBustPt.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 6.0#
          While dLoop <= 15.0#
            cmbShldBustPt.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          ' Both bust boxes show measurements from udtMeas rather than adjustment settings, on
          ' fixed ranges that do not depend on the measurement itself.
          cmbShldBustPt.Text = udtMeas.BustDepth.ToString
        Case giMETRIC
          dLoop = 15.0#
          While dLoop <= 38.0#
            cmbShldBustPt.Properties.Items.Add(dLoop)
            dLoop += 1.0#
          End While
          ' The metric list here is whole numbers in steps of 1, so CInt turns the converted
          ' measurement into a whole number to match. CInt sends an exact .5 to the even
          ' neighbour. The same holds for cmbBustPt.
          cmbShldBustPt.Text = CInt(udtMeas.BustDepth * udtGlobal.dUnits).ToString
      End Select

      cmbBustPt.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 2.0#
          While dLoop <= 8.0#
            cmbBustPt.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbBustPt.Text = udtMeas.BustPoint.ToString
        Case giMETRIC
          dLoop = 5.0#
          While dLoop <= 20.0#
            cmbBustPt.Properties.Items.Add(dLoop)
            dLoop += 1.0#
          End While
          cmbBustPt.Text = CInt(udtMeas.BustPoint * udtGlobal.dUnits).ToString
      End Select

      cmbHipDepth.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 2.0#
          ' The upper end follows gdCrotchDepth, so a crotch depth under 2 gives an empty list. In
          ' the metric branch only the bound is converted; the items run 5, 7, 9 and so on.
          While dLoop <= gdCrotchDepth
            cmbHipDepth.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          ' The shown value passes through RoundQtr in both units, so the Text can differ from the
          ' raw HipDepth setting.
          cmbHipDepth.Text = RoundQtr(udtSetting.HipDepth).ToString
        Case giMETRIC
          dLoop = 5.0#
          While dLoop <= gdCrotchDepth * udtGlobal.dUnits
            cmbHipDepth.Properties.Items.Add(dLoop)
            dLoop += 2.0#
          End While
          cmbHipDepth.Text = RoundQtr(udtSetting.HipDepth * udtGlobal.dUnits).ToString
      End Select

      cmbKneeDepth.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          ' CInt rounds both bounds to whole numbers, so the list runs from a third to two thirds
          ' of gdSideseam. With gdSideseam 40 that is CInt(13.33)=13 to CInt(26.67)=27 in steps of
          ' 0.5, giving 29 items. The While condition recomputes the upper bound on every pass.
          dLoop = CInt(gdSideseam / 3.0#)
          While dLoop <= CInt(gdSideseam / 1.5#)
            cmbKneeDepth.Properties.Items.Add(dLoop)
            dLoop += 0.5
          End While
          cmbKneeDepth.Text = udtSetting.KneeDepth.ToString
        Case giMETRIC
          dLoop = CInt(gdSideseam / 3.0# * udtGlobal.dUnits)
          While dLoop <= CInt(gdSideseam / 1.5# * udtGlobal.dUnits)
            cmbKneeDepth.Properties.Items.Add(dLoop)
            dLoop += 1.0#
          End While
          ' The metric Text goes through RoundQtr, but the English Text above shows KneeDepth
          ' unrounded.
          cmbKneeDepth.Text = RoundQtr(udtSetting.KneeDepth * udtGlobal.dUnits).ToString
      End Select

      cmbShoulderDartPos.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          ' The list is symmetric about zero, bounded on both sides by the same RoundQtr of half
          ' of (ShLth - 0.25). With ShLth 5 the raw half-width is 2.375, and items step by 0.25
          ' from the negative bound up to the positive one, each rounded to two places.
          dLoop = -RoundQtr((udtMeas.ShLth - 0.25) / 2.0#)
          While dLoop <= RoundQtr((udtMeas.ShLth - 0.25) / 2.0#)
            cmbShoulderDartPos.Properties.Items.Add(Math.Round(dLoop, 2))
            dLoop += 0.25
          End While
          cmbShoulderDartPos.Text = udtSetting.ShoulderDartPos.ToString
        Case giMETRIC
          ' The metric bounds skip RoundQtr and round the converted half-width to RoundUnits
          ' instead. The 0.6 step is inexact in binary, so each item is rounded to one place.
          dLoop = Math.Round(-((udtMeas.ShLth - 0.25) / 2.0#) * udtGlobal.dUnits, udtGlobal.RoundUnits)
          While dLoop <= Math.Round(((udtMeas.ShLth - 0.25) / 2.0#) * udtGlobal.dUnits, udtGlobal.RoundUnits)
            cmbShoulderDartPos.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.6
          End While
          cmbShoulderDartPos.Text = Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbShoulderLength.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = -2.0#
          While dLoop <= 2.0#
            cmbShoulderLength.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbShoulderLength.Text = udtSetting.ShoulderLength.ToString
        Case giMETRIC
          dLoop = -5.0#
          While dLoop <= 5.0#
            cmbShoulderLength.Properties.Items.Add(dLoop)
            dLoop += 0.625
          End While
          cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbShoulderPoint.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = -2.0#
          While dLoop <= 2.0#
            cmbShoulderPoint.Properties.Items.Add(dLoop)
            dLoop += 0.125
          End While
          cmbShoulderPoint.Text = udtSetting.ShoulderPoint.ToString
        Case giMETRIC
          dLoop = -5.0#
          While dLoop <= 5.0#
            cmbShoulderPoint.Properties.Items.Add(dLoop)
            dLoop += 0.5
          End While
          cmbShoulderPoint.Text = Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      ' The spin edits take the stored neck and chest values straight, with no unit conversion or
      ' rounding in either unit mode.
      seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString
      seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString
      seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString
      seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString


      seFArmUpDown.Text = udtSetting.FChestLevel.ToString
      seBArmUpDown.Text = udtSetting.BChestLevel.ToString
      seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
      seBArmLeftRight.Text = udtSetting.BChestWidth.ToString

      cmbHipShape.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 0.0#
          While dLoop <= 10.0#
            cmbHipShape.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbHipShape.Text = udtSetting.HipShape.ToString
        Case giMETRIC
          dLoop = 0.0#
          While dLoop <= 25.0#
            cmbHipShape.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 1.0#
          End While
          cmbHipShape.Text = Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbBlousing.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 0.0#
          While dLoop <= 4.0#
            cmbBlousing.Properties.Items.Add(dLoop)
            dLoop += 1.0#
          End While
          cmbBlousing.Text = udtSetting.Blousing.ToString
        Case giMETRIC
          dLoop = 0.0#
          ' The metric upper bound is 4 converted and turned into a whole number by CInt, with a
          ' step of 1, and the Text is likewise a whole number from CInt.
          While dLoop <= CInt(4.0# * udtGlobal.dUnits)
            cmbBlousing.Properties.Items.Add(dLoop)
            dLoop += 1.0#
          End While
          cmbBlousing.Text = CInt(udtSetting.Blousing * udtGlobal.dUnits).ToString
      End Select

      cmbFCrotchExt.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = -1.0#
          While dLoop <= 3.0#
            cmbFCrotchExt.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbFCrotchExt.Text = udtSetting.FCrotchExt.ToString
        Case giMETRIC
          dLoop = -2.5
          While dLoop <= 7.5#
            cmbFCrotchExt.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.5
          End While
          cmbFCrotchExt.Text = Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbBCrotchExt.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = -1.0#
          While dLoop <= 3.0#
            cmbBCrotchExt.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbBCrotchExt.Text = udtSetting.BCrotchExt.ToString
        Case giMETRIC
          dLoop = -2.5
          While dLoop <= 7.5#
            cmbBCrotchExt.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.5
          End While
          cmbBCrotchExt.Text = Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbDartOverride.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = -1.0#
          While dLoop <= 1.0#
            cmbDartOverride.Properties.Items.Add(dLoop)
            dLoop += 0.125
          End While
          cmbDartOverride.Text = udtSetting.DartOverride.ToString
        Case giMETRIC
          dLoop = -2.5
          While dLoop <= 2.5
            cmbDartOverride.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.625
          End While
          cmbDartOverride.Text = Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbSideArmPoint.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = -1.0#
          While dLoop <= 1.0#
            cmbSideArmPoint.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbSideArmPoint.Text = udtSetting.SideArmPoint.ToString
        Case giMETRIC
          dLoop = -2.5
          While dLoop <= 2.5
            cmbSideArmPoint.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.625
          End While
          cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbSideWaistPoint.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = -1.0#
          While dLoop <= 1.0#
            cmbSideWaistPoint.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbSideWaistPoint.Text = udtSetting.SideWaistPoint.ToString
        Case giMETRIC
          dLoop = -2.5
          While dLoop <= 2.5
            cmbSideWaistPoint.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.625
          End While
          cmbSideWaistPoint.Text = Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbSideHipPoint.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = -1.0#
          While dLoop <= 1.0#
            cmbSideHipPoint.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbSideHipPoint.Text = udtSetting.SideHipPoint.ToString
        Case giMETRIC
          dLoop = -2.5
          While dLoop <= 2.5
            cmbSideHipPoint.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.625
          End While
          cmbSideHipPoint.Text = Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      ' Front and back neck depth are filled by one loop, so the two boxes always get identical
      ' items.
      cmbFNeckDepth.Properties.Items.Clear()
      cmbBNeckDepth.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = -0.5
          While dLoop <= 2.0#
            cmbFNeckDepth.Properties.Items.Add(dLoop)
            cmbBNeckDepth.Properties.Items.Add(dLoop)
            dLoop += 0.125
          End While
          cmbFNeckDepth.Text = udtSetting.FNeckDepth.ToString
          cmbBNeckDepth.Text = udtSetting.BNeckDepth.ToString
        Case giMETRIC
          ' Only the start and end are converted by dUnits; the step stays 0.125, and every item
          ' is rounded to RoundUnits places before it is added.
          dLoop = Math.Round(-0.5 * udtGlobal.dUnits, udtGlobal.RoundUnits)
          While dLoop <= Math.Round(udtGlobal.dUnits * 2.0#, udtGlobal.RoundUnits)
            cmbFNeckDepth.Properties.Items.Add(Math.Round(dLoop, udtGlobal.RoundUnits))
            cmbBNeckDepth.Properties.Items.Add(Math.Round(dLoop, udtGlobal.RoundUnits))
            dLoop += 0.125
          End While
          cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
          cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbNeckWidth.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = -0.75
          ' The upper end tracks shoulder length. With ShLth 5 the list runs from -0.75 to 4.5 by
          ' 0.125, which is 43 items; a ShLth below 0.25 leaves it empty.
          While dLoop <= udtMeas.ShLth - 0.5
            cmbNeckWidth.Properties.Items.Add(dLoop)
            dLoop += 0.125
          End While
          cmbNeckWidth.Text = udtSetting.NeckWidth.ToString
        Case giMETRIC
          dLoop = -2.0#
          While dLoop <= Math.Round((udtMeas.ShLth - 0.5) * udtGlobal.dUnits, udtGlobal.RoundUnits)
            cmbNeckWidth.Properties.Items.Add(Math.Round(dLoop, udtGlobal.RoundUnits))
            dLoop += 0.625
          End While
          cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbNeckPoint.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = -1.0#
          While dLoop <= 1.0#
            cmbNeckPoint.Properties.Items.Add(dLoop)
            dLoop += 0.125
          End While
          cmbNeckPoint.Text = udtSetting.NeckPoint.ToString
        Case giMETRIC
          dLoop = -2.5
          While dLoop <= 2.5
            cmbNeckPoint.Properties.Items.Add(Math.Round(dLoop, udtGlobal.RoundUnits))
            dLoop += 0.625
          End While
          cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbFYokeDepth.Properties.Items.Clear()
      cmbBYokeDepth.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          ' Front and back yoke depth share one loop and so one set of items, but each box shows
          ' its own setting.
          dLoop = 2.0#
          While dLoop <= 5.0#
            cmbFYokeDepth.Properties.Items.Add(dLoop)
            cmbBYokeDepth.Properties.Items.Add(dLoop)
            dLoop += 0.5
          End While
          cmbFYokeDepth.Text = udtSetting.FYokeDepth.ToString
          cmbBYokeDepth.Text = udtSetting.BYokeDepth.ToString
        Case giMETRIC
          dLoop = 5.0#
          While dLoop <= 12.5
            cmbFYokeDepth.Properties.Items.Add(Math.Round(dLoop, 1))
            cmbBYokeDepth.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 1.25
          End While
          cmbFYokeDepth.Text = Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
          cmbBYokeDepth.Text = Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbKneeWidth.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 0.0#
          While dLoop <= 5.0#
            cmbKneeWidth.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          ' This box shows the KneeCir setting.
          cmbKneeWidth.Text = udtSetting.KneeCir.ToString
        Case giMETRIC
          dLoop = 0.0#
          While dLoop <= 12.5
            cmbKneeWidth.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.625
          End While
          cmbKneeWidth.Text = Math.Round(udtSetting.KneeCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbPantFlare.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 3.0#
          While dLoop <= 10.0#
            cmbPantFlare.Properties.Items.Add(dLoop)
            dLoop += 1.0#
          End While
          cmbPantFlare.Text = udtSetting.PantFlare.ToString
        Case giMETRIC
          ' The metric bounds are CInt-rounded conversions of 3 and 10 and the step is 2, so the
          ' top item can stop short of the converted upper bound.
          dLoop = CInt(3.0# * udtGlobal.dUnits)
          While dLoop <= CInt(10.0# * udtGlobal.dUnits)
            cmbPantFlare.Properties.Items.Add(dLoop)
            dLoop += 2.0#
          End While
          cmbPantFlare.Text = CInt(udtSetting.PantFlare * udtGlobal.dUnits).ToString
      End Select

      cmbRaiseWaistline.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 0.0#
          While dLoop <= 4.0#
            cmbRaiseWaistline.Properties.Items.Add(dLoop)
            dLoop += 0.5
          End While
          cmbRaiseWaistline.Text = udtSetting.RaiseWaist.ToString
        Case giMETRIC
          dLoop = 0.0#
          While dLoop <= 10.0#
            cmbRaiseWaistline.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 1.25
          End While
          cmbRaiseWaistline.Text = Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      Select Case udtGlobal.iUnits
        Case giENGLISH
          cmbGodetHeight.Properties.Items.Clear()
          dLoop = 3.0#
          ' The top of the list follows gdSideseam; the metric bound is the converted side seam
          ' rounded to RoundUnits, while the start stays at a fixed 7.5.
          While dLoop <= gdSideseam
            cmbGodetHeight.Properties.Items.Add(dLoop)
            dLoop += 0.5
          End While
          cmbGodetHeight.Text = udtSetting.GodetHeight.ToString
        Case giMETRIC
          cmbGodetHeight.Properties.Items.Clear()
          dLoop = 7.5#
          While dLoop <= Math.Round(gdSideseam * udtGlobal.dUnits, udtGlobal.RoundUnits)
            cmbGodetHeight.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 1.25
          End While
          cmbGodetHeight.Text = Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      Select Case udtGlobal.iUnits
        Case giENGLISH
          cmbGodetWidth.Properties.Items.Clear()
          dLoop = 3.0#
          While dLoop <= 15.0#
            cmbGodetWidth.Properties.Items.Add(dLoop)
            dLoop += 0.5
          End While
          cmbGodetWidth.Text = udtSetting.GodetWidth.ToString
        Case giMETRIC
          cmbGodetWidth.Properties.Items.Clear()
          dLoop = 7.5#
          While dLoop <= 37.5
            cmbGodetWidth.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 1.25
          End While
          cmbGodetWidth.Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbRuffleGathers.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 1.5#
          While dLoop <= 5.0#
            cmbRuffleGathers.Properties.Items.Add(dLoop)
            dLoop += 0.5
          End While
          ' RuffleGathers is overwritten with 2.5 in both unit modes before display, so any
          ' earlier stored value is replaced each time this method runs. Under giMETRIC the box
          ' shows 2.5 times dUnits, rounded.
          udtSetting.RuffleGathers = 2.5#
          cmbRuffleGathers.Text = udtSetting.RuffleGathers.ToString
        Case giMETRIC
          dLoop = 3.75
          While dLoop <= 12.5
            cmbRuffleGathers.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 1.25
          End While
          udtSetting.RuffleGathers = 2.5#
          cmbRuffleGathers.Text = Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      Select Case udtGlobal.iUnits
        Case giENGLISH
          cmbRuffleWidth.Properties.Items.Clear()
          dLoop = 3.0#
          ' The bound is giInseam less 4. With a start of 3, an inseam below 7 leaves the list
          ' empty, and an inseam of 7 gives the single item 3.
          While dLoop <= giInseam - 4
            cmbRuffleWidth.Properties.Items.Add(dLoop)
            dLoop += 0.5
          End While
          cmbRuffleWidth.Text = udtSetting.RuffleWidth.ToString
        Case giMETRIC
          cmbRuffleWidth.Properties.Items.Clear()
          dLoop = 7.5#
          ' The metric cap is taken from giInseam less 4, as above, before converting, rounded.
          While dLoop <= Math.Round((giInseam - 4) * udtGlobal.dUnits, 2)
            cmbRuffleWidth.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 1.25
          End While
          cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      Select Case udtGlobal.iUnits
        Case giENGLISH
          cmbCuffWidth.Properties.Items.Clear()
          dLoop = 0.25
          While dLoop <= 3.0#
            cmbCuffWidth.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbCuffWidth.Text = udtSetting.PantCuffWidth.ToString
        Case giMETRIC
          cmbCuffWidth.Properties.Items.Clear()
          dLoop = 0.625
          While dLoop <= 7.5#
            cmbCuffWidth.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.625
          End While
          cmbCuffWidth.Text = Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      ' A quarter of hip circumference plus ease, scaled by gdFCrotch. With HipCir 38 and HipEase
      ' 2 this is 10 times gdFCrotch, and CInt below turns it into the whole-number first item.
      dFA = (udtMeas.HipCir + udtSetting.HipEase) / 4 * gdFCrotch
      cmbLength.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          ' The list climbs in whole units from CInt(dFA) to giInseam + 4, so if dFA rounds above
          ' that the list is empty. The metric branch steps by 3 between the converted,
          ' CInt-rounded bounds.
          dLoop = CInt(dFA)
          While dLoop <= giInseam + 4
            cmbLength.Properties.Items.Add(dLoop)
            dLoop += 1.0#
          End While
          cmbLength.Text = udtSetting.PantsFinLength.ToString
        Case giMETRIC
          dLoop = CInt(dFA * udtGlobal.dUnits)
          While dLoop <= CInt((giInseam + 4) * udtGlobal.dUnits)
            cmbLength.Properties.Items.Add(dLoop)
            dLoop += 3.0#
          End While
          cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
      End Select

      cmbShoulderHeight.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = -1.0#
          While dLoop <= 2.0#
            cmbShoulderHeight.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbShoulderHeight.Text = udtSetting.ShoulderHeight.ToString
        Case giMETRIC
          dLoop = -2.5
          While dLoop <= 5.0#
            cmbShoulderHeight.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.5
          End While
          cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbHemCir.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 10
          ' The top is half the hip circumference rounded by CInt, so HipCir 38 gives items 10
          ' through 19. The metric start is a fixed 24 and its top is half the converted hip
          ' circumference.
          While dLoop <= CInt(udtMeas.HipCir / 2.0#)
            cmbHemCir.Properties.Items.Add(dLoop)
            dLoop += 1.0#
          End While
          cmbHemCir.Text = udtSetting.PantHemCir.ToString
        Case giMETRIC
          dLoop = 24
          While dLoop <= CInt(udtMeas.HipCir * udtGlobal.dUnits / 2.0#)
            cmbHemCir.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 2.0#
          End While
          cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
      End Select

      cmbButton.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 0.125
          While dLoop <= 5.0#
            cmbButton.Properties.Items.Add(dLoop)
            dLoop += 0.125
          End While
          cmbButton.Text = udtSetting.ButtonWidth.ToString
        Case giMETRIC
          cmbButton.Properties.Items.Clear()
          ' The metric list starts and ends at the converted, rounded values of 0.125 and 5 but
          ' still steps by 0.125, and each item is rounded to one place.
          dLoop = Math.Round(0.125 * udtGlobal.dUnits, udtGlobal.RoundUnits)
          While dLoop <= Math.Round(5.0# * udtGlobal.dUnits, udtGlobal.RoundUnits)
            cmbButton.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.125
          End While
          cmbButton.Text = Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      cmbArmhole.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = -2.0#
          While dLoop <= 4.0#
            cmbArmhole.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbArmhole.Text = udtSetting.ArmDropSetting.ToString
        Case giMETRIC
          cmbArmhole.Properties.Items.Clear()
          dLoop = -5.0#
          While dLoop <= 10.0#
            cmbArmhole.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.625
          End While
          cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      ' Ease choices run 0 to 2 by quarters (9 items), or 0 to 5 by 0.625 (9 items) in metric.
      cmbCrotchEase.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 0.0#
          While dLoop <= 2.0#
            cmbCrotchEase.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbCrotchEase.Text = udtSetting.CrotchEase.ToString
        Case giMETRIC
          dLoop = 0.0#
          While dLoop <= 5.0#
            cmbCrotchEase.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.625
          End While
          cmbCrotchEase.Text = Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      ' All four dart boxes are cleared together before the Select; each lower and upper pair is
      ' then filled by a shared loop, so front and back get the same items.
      cmbFLDartLength.Properties.Items.Clear()
      cmbBLDartLength.Properties.Items.Clear()
      cmbFUDartLength.Properties.Items.Clear()
      cmbBUDartLength.Properties.Items.Clear()
      Select Case udtGlobal.iUnits
        Case giENGLISH
          dLoop = 2.0#
          ' The lower dart lists are capped by the current HipDepth setting rather than by
          ' gdCrotchDepth, so a smaller hip depth shortens them and a HipDepth under 2 empties
          ' them. The upper dart lists are fixed at 0 to 2.
          While dLoop <= udtSetting.HipDepth
            cmbFLDartLength.Properties.Items.Add(dLoop)
            cmbBLDartLength.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbFLDartLength.Text = udtSetting.LFDartLength.ToString
          cmbBLDartLength.Text = udtSetting.LBDartLength.ToString
          dLoop = 0.0#
          While dLoop <= 2.0#
            cmbFUDartLength.Properties.Items.Add(dLoop)
            cmbBUDartLength.Properties.Items.Add(dLoop)
            dLoop += 0.25
          End While
          cmbFUDartLength.Text = udtSetting.UFDartLength.ToString
          cmbBUDartLength.Text = udtSetting.UBDartLength.ToString
        Case giMETRIC
          dLoop = 5.0#
          ' The metric cap is HipDepth converted and rounded to RoundUnits. A converted hip depth
          ' under 5 leaves both lower lists empty, while the upper lists stay fixed at 0 to 5.
          While dLoop <= Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
            cmbFLDartLength.Properties.Items.Add(Math.Round(dLoop, 1))
            cmbBLDartLength.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.625
          End While
          cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
          cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
          dLoop = 0.0#
          While dLoop <= 5.0#
            cmbFUDartLength.Properties.Items.Add(Math.Round(dLoop, 1))
            cmbBUDartLength.Properties.Items.Add(Math.Round(dLoop, 1))
            dLoop += 0.625
          End While
          cmbFUDartLength.Text = Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
          cmbBUDartLength.Text = Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
      End Select

      'Default Pocket Load
      Call LoadPocketComboBoxes()
    Catch Ex As Exception
      ' Any exception stops the remaining fills, LoadPocketComboBoxes included, and is passed to
      ' GeneralError with this method's name read by reflection. Boxes already filled keep their
      ' new items.
      Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, Ex)
    End Try

  End Sub

End Module
