' These event handlers turn the form's combo-box, checkbox and option-button choices into values
' in the shared udtSetting, udtMeas and udtStyle records, then ask the form to recompute. Numeric
' combos convert their text, divide it by udtGlobal.dUnits, store the result and call
' EnableSettingsByStyle with either an empty key or the name of the changed setting. Option groups
' copy the clicked control's Tag and caption into udtStyle and udtStyleText, then call
' SetStyleOptions with a group key. Most combo and checkbox handlers return at once while
' bIsLoading is set, so filling controls during load neither writes back nor recomputes. Three
' buttons step a sleeve cap ease value by tenths and raise gbCapEase only around the recompute
' before showing gdCapDiff.
Imports DevExpress.XtraEditors

Partial Public Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cmbHipEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHipEase.SelectedIndexChanged
        ' The loading guard comes first, so setting the combo's selection from code while
        ' bIsLoading is True neither overwrites udtSetting nor triggers a recompute; most handlers
        ' below open with the same check.
        If bIsLoading = True Then Exit Sub

        ' The combo text is converted to Double implicitly by the division and then divided by
        ' dUnits: with dUnits = 2, choosing "3" stores 1.5. The text must parse as a number,
        ' because an empty or non-numeric entry cannot be converted and the division throws.
        udtSetting.HipEase = cmbHipEase.Text / udtGlobal.dUnits
        ' Most handlers pass the empty key here. A few pass the name of the setting they changed
        ' instead, which lets EnableSettingsByStyle tell those changes apart.
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFlare_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFlare.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' Both CInt calls round to whole numbers using banker's rounding. Text "5" with dUnits = 2
        ' gives 5 / 2 = 2.5, which becomes 2. Text "2.5" is already cut to 2 by the inner CInt
        ' before the division, so HemFlare only ever holds an integer.
        udtSetting.HemFlare = CInt(CInt(cmbFlare.Text) / udtGlobal.dUnits)
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The method name differs from the control, but the Handles clause wires it to
    ''' cmbShoulderDartPos, and that clause alone decides which control raises it.
    ''' </summary>
    Private Sub cmbFShoulderDart_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShoulderDartPos.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.ShoulderDartPos = cmbShoulderDartPos.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbGodetHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGodetHeight.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.GodetHeight = cmbGodetHeight.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbGodetWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGodetWidth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.GodetWidth = cmbGodetWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHem.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.HemWidth = cmbHem.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHipDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHipDepth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub


        udtSetting.HipDepth = cmbHipDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLapelAngle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLapelAngle.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub


        udtSetting.LapelAngle = cmbLapelAngle.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")

    End Sub

    Private Sub cmbLapelWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLapelWidth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.LapelWidth = cmbLapelWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLength.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' Nothing is written to udtSetting here; the only effect is a recompute with the
        ' "ComboLength" key, so any use of cmbLength's value happens inside EnableSettingsByStyle
        ' or code it calls.
        EnableSettingsByStyle("ComboLength")
    End Sub

    Private Sub cmbButton_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbButton.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.ButtonWidth = cmbButton.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCollarPoints_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCollarPoints.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        udtSetting.CollarPoint = cmbCollarPoints.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCollarSpread_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCollarSpread.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.CollarSpread = cmbCollarSpread.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCollar_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCollar.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.CollarWidth = cmbCollar.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub


    Private Sub cmbLPocketHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLPocketHeight.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.LPocketHeight = cmbLPocketHeight.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFNeckDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFNeckDepth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.FNeckDepth = cmbFNeckDepth.Text / udtGlobal.dUnits
        ' This is one of the few combos that passes its own key, "FNeckDepth", instead of the
        ' empty string.
        EnableSettingsByStyle("FNeckDepth")
    End Sub

    Private Sub cmbBNeckDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBNeckDepth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.BNeckDepth = cmbBNeckDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbNeckPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNeckPoint.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.NeckPoint = cmbNeckPoint.Text / udtGlobal.dUnits
        ' The neck point change is reported to the recompute under its own "NeckPoint" key.
        EnableSettingsByStyle("NeckPoint")
    End Sub

    Private Sub cmbNeckWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNeckWidth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.NeckWidth = cmbNeckWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("NeckWidth")
    End Sub

    Private Sub cmbSleevePleatWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleevePleatWidth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' The value is stored first, then gdBicepArmDrop and gdCapIncrement are zeroed before the
        ' recompute. These are the same two globals the cap ease buttons clear when the ease
        ' returns to zero, so the recompute runs with both at zero.
        udtSetting.SleevePleatWidth = cmbSleevePleatWidth.Text / udtGlobal.dUnits
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
    End Sub
    Private Sub cmbSeams_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSeams.SelectedIndexChanged
        ' Unlike the other combos, this handler has no loading guard and is not divided by dUnits.
        ' It runs on every selection change, including during load, and stores the seam value
        ' exactly as entered; CDbl throws if the text is not numeric.
        udtSetting.SeamAll = CDbl(cmbSeams.Text)
        EnableSettingsByStyle("Seams")

    End Sub

    Private Sub cmbShldBustPt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShldBustPt.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' This combo writes into the measurement record udtMeas rather than udtSetting, so the
        ' choice changes BustDepth for every calculation that reads udtMeas.
        udtMeas.BustDepth = cmbShldBustPt.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbShoulderHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShoulderHeight.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.ShoulderHeight = cmbShoulderHeight.Text / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderHeight")
    End Sub

    Private Sub cmbSideArmPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSideArmPoint.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.SideArmPoint = cmbSideArmPoint.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSideHipPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSideHipPoint.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.SideHipPoint = cmbSideHipPoint.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSideWaistPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSideWaistPoint.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.SideWaistPoint = cmbSideWaistPoint.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveCap_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveCap.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' giComponentFlag is set to 3 before the recompute and is not reset in this handler, so it
        ' keeps that value for later code until something else assigns it.
        giComponentFlag = 3

        udtSetting.SleeveCapHeight = cmbSleeveCap.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
        ' gdCapDiff is read after the recompute and shown rounded to one decimal, so 1.26 appears
        ' as "1.3". The cap ease buttons below show the same value unrounded and blank the label
        ' when it is zero.
        lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
    End Sub

    Private Sub cmbSleeveCuffLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveCuffLength.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.SleeveCuffLength = cmbSleeveCuffLength.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveCuffWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveCuffWidth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.SleeveCuffWidth = cmbSleeveCuffWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveElbow_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveElbow.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.SleeveElbowCir = cmbSleeveElbow.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveElbowDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveElbowDepth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.SleeveElbowDepth = cmbSleeveElbowDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveFlare_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveFlare.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' This uses the same two-step CInt rounding as cmbFlare, so SleeveFlare is always a whole
        ' number; with dUnits = 2, choosing "3" gives 1.5, which rounds to 2.
        udtSetting.SleeveFlare = CInt(CInt(cmbSleeveFlare.Text) / udtGlobal.dUnits)
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveGathers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveGathers.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' The text is converted with an explicit CType to Double before dividing, which gives the
        ' same result as the implicit conversion used by the other combos.
        udtSetting.SleeveGathers = CType(cmbSleeveGathers.Text, Double) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveHemWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveHemWidth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.SleeveHemWidth = cmbSleeveHemWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveLength.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.SleeveLength = cmbSleeveLength.Text / udtGlobal.dUnits
        ' A sleeve length change passes its own "SleeveLength" key to the recompute.
        EnableSettingsByStyle("SleeveLength")
    End Sub

    Private Sub cmbSleeveHem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveHemCir.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.SleeveHemCir = cmbSleeveHemCir.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
        ' The hem circumference, like the cap height, refreshes the cap ease label after the
        ' recompute, rounded to one decimal.
        lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
    End Sub

    Private Sub cmbFYokeDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFYokeDepth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.FYokeDepth = cmbFYokeDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBYokeDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBYokeDepth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.BYokeDepth = cmbBYokeDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmdCapDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCapDown.Click
        ' Each click lowers the ease by 0.1. Because 0.1 has no exact binary form, repeated up and
        ' down steps can leave a tiny residue near zero instead of exactly 0.
        udtSetting.SleeveCapEase = udtSetting.SleeveCapEase - 0.1

        ' Any value strictly between -0.1 and 0.1 snaps to exactly 0, and the two cap adjustment
        ' globals are cleared as cmdCapReset does. This gives later steps and the limit tests a
        ' clean zero to count from.
        If udtSetting.SleeveCapEase < 0.1 And udtSetting.SleeveCapEase > -0.1 Then
            udtSetting.SleeveCapEase = 0
            gdBicepArmDrop = 0
            gdCapIncrement = 0
        End If

        ' Five steps down from zero reach -0.5, at which point the down button is switched off.
        If udtSetting.SleeveCapEase = -0.5 Then
            cmdCapDown.Enabled = False
        End If

        ' Any value below 0.5 re-enables the up button, so stepping down from the upper limit
        ' makes Up usable again.
        If udtSetting.SleeveCapEase < 0.5 Then
            cmdCapUp.Enabled = True
        End If

        ' gbCapEase is raised only for the duration of the recompute, so EnableSettingsByStyle and
        ' the code it calls can see that a cap ease step caused this call. Clearing it right
        ' afterwards keeps every other caller from seeing the flag.
        gbCapEase = True
        EnableSettingsByStyle("")
        gbCapEase = False

        ' A zero difference leaves the label blank; any other value is shown at full precision,
        ' without the rounding used by the combo handlers.
        If gdCapDiff = 0 Then
            lblCapEase.Text = ""
        Else
            lblCapEase.Text = gdCapDiff.ToString
        End If
    End Sub

    Private Sub cmdCapReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCapReset.Click
        ' The ease returns to zero, both cap adjustment globals are cleared and both step buttons
        ' are re-enabled, since zero lies inside the range in both directions.
        udtSetting.SleeveCapEase = 0
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        cmdCapDown.Enabled = True
        cmdCapUp.Enabled = True

        ' The same flag bracket as the step buttons marks this recompute as coming from the cap
        ' ease controls.
        gbCapEase = True
        EnableSettingsByStyle("")
        gbCapEase = False

        If gdCapDiff = 0 Then
            lblCapEase.Text = ""
        Else
            lblCapEase.Text = gdCapDiff.ToString
        End If
    End Sub

    Private Sub cmdCapUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCapUp.Click
        ' This mirrors cmdCapDown with a +0.1 step, including the snap to exactly zero near the
        ' middle of the range.
        udtSetting.SleeveCapEase = udtSetting.SleeveCapEase + 0.1

        If udtSetting.SleeveCapEase < 0.1 And udtSetting.SleeveCapEase > -0.1 Then
            udtSetting.SleeveCapEase = 0
            gdBicepArmDrop = 0
            gdCapIncrement = 0
        End If

        ' Five steps up from zero reach 0.5, at which point the up button is switched off; any
        ' value above -0.5 re-enables Down.
        If udtSetting.SleeveCapEase = 0.5 Then
            cmdCapUp.Enabled = False
        End If

        If udtSetting.SleeveCapEase > -0.5 Then
            cmdCapDown.Enabled = True
        End If

        gbCapEase = True
        EnableSettingsByStyle("")
        gbCapEase = False

        If gdCapDiff = 0 Then
            lblCapEase.Text = ""
        Else
            lblCapEase.Text = gdCapDiff.ToString
        End If
    End Sub

    ''' <summary>Evaluated to enable the appropriate settings.</summary>
    Private Sub optBDartsBtns(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBDarts0.Click, optBDarts1.Click, optBDarts2.Click, optBDarts3.Click, optBDarts4.Click
        ' Each CheckEdit in the group carries its option code in Tag, which is converted on
        ' assignment to the type of the udtStyle field, while its caption is kept alongside in
        ' udtStyleText. The handler is wired to Click, not CheckedChanged, so checking a control
        ' from code does not run it, and these option handlers need no loading guard.
        udtStyle.BDarts = CType(sender, CheckEdit).Tag
        udtStyleText.BDarts = CType(sender, CheckEdit).Text
        Call SetStyleOptions("BDarts")
    End Sub

    Private Sub optClosure(ByVal sender As Object, ByVal e As System.EventArgs) Handles optClosure0.Click, optClosure1.Click, optClosure2.Click, optClosure3.Click, optClosure4.Click, optClosure5.Click, optClosure15.Click
        ' The front closure choice is stored in UClosure and reported to SetStyleOptions under the
        ' "FClosure" key.
        udtStyle.UClosure = CType(sender, CheckEdit).Tag
        udtStyleText.UClosure = CType(sender, CheckEdit).Text
        Call SetStyleOptions("FClosure")
    End Sub

    ''' <summary> Evaluated to enable the appropriate settings. </summary>
    Private Sub optBClosure0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
     optBClosure0.Click, optBClosure1.Click,
      optBClosure2.Click, optBClosure3.Click, optBClosure4.Click
        ' The back closure code goes into BClosure, but SetStyleOptions is called with "BDarts",
        ' the same key the back dart group uses, so both groups take the same path there.
        udtStyle.BClosure = CType(sender, CheckEdit).Tag
        udtStyleText.BClosure = CType(sender, CheckEdit).Text
        Call SetStyleOptions("BDarts")
    End Sub
    Private Sub optCollarLine(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCollarLine1.Click, optCollarLine2.Click, optCollarLine3.Click
        udtStyle.CollarStyleLine = CType(sender, CheckEdit).Tag
        udtStyleText.CollarStyleLine = CType(sender, CheckEdit).Text
        ' The collar line group passes an empty key to SetStyleOptions instead of a group name.
        Call SetStyleOptions("")
    End Sub
    Private Sub optGodetStyle(ByVal sender As Object, ByVal e As System.EventArgs) Handles optGodetStyle1.Click, optGodetStyle2.Click, optGodetStyle3.Click
        udtStyle.GodetStyle = CType(sender, CheckEdit).Tag
        udtStyleText.GodetStyle = CType(sender, CheckEdit).Text
        Call SetStyleOptions("GodetStyle")
    End Sub
    Private Sub optHemShape(ByVal sender As Object, ByVal e As System.EventArgs) Handles optHemShape1.Click, optHemShape2.Click, optHemShape3.Click, optHemShape4.Click, optHemShape5.Click, optHemShape6.Click, optHemShape7.Click
        udtStyle.HemShape = CType(sender, CheckEdit).Tag
        udtStyleText.HemShape = CType(sender, CheckEdit).Text
        Call SetStyleOptions("HemShape")
    End Sub
    Private Sub chkCbBoxPleat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCbBoxPleat.CheckedChanged
        ' This checkbox listens to CheckedChanged, which also fires when Checked is set from code,
        ' so it needs the loading guard that the Click-based option groups do without.
        If bIsLoading Then Exit Sub
        udtStyle.CbBoxPleat = chkCbBoxPleat.Checked
        Call SetStyleOptions("CbPleat")
    End Sub
    Private Sub chkCfBoxPleat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCfBoxPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        ' The front box pleat flag is stored in CFBoxPleat and reported under "CfPleat", matching
        ' the "CbPleat" key of the back pleat checkbox.
        udtStyle.CFBoxPleat = chkCfBoxPleat.Checked
        Call SetStyleOptions("CfPleat")
    End Sub
    Private Sub cmbNotchDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNotchDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Notch depth and width follow the usual combo pattern: divide by dUnits, then recompute
        ' with the empty key.
        udtSetting.NotchDepth = cmbNotchDepth.Text / udtGlobal.dUnits
        Call EnableSettingsByStyle("")
    End Sub
    Private Sub cmbNotchWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNotchWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NotchWidth = cmbNotchWidth.Text / udtGlobal.dUnits
        Call EnableSettingsByStyle("")
    End Sub
    Private Sub optFDarts(ByVal sender As Object, ByVal e As System.EventArgs) Handles optFDarts0.Click, optFDarts1.Click, optFDarts2.Click,
     optFDarts3.Click, optFDarts4.Click, optFDarts5.Click, optFDarts6.Click, optFDarts7.Click, optFDarts8.Click, optFDarts9.Click,
     optFDarts10.Click, optFDarts11.Click, optFDarts12.Click, optFDarts13.Click, optFDarts14.Click, optFDarts15.Click
        ' All sixteen front dart options share this handler; the clicked control's Tag alone
        ' decides which dart layout is stored.
        udtStyle.FDarts = CType(sender, CheckEdit).Tag
        udtStyleText.FDarts = CType(sender, CheckEdit).Text
        Call SetStyleOptions("FDarts")
    End Sub
    Private Sub optLPocket(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLPocket0.Click, optLPocket1.Click, optLPocket2.Click,
     optLPocket3.Click, optLPocket4.Click, optLPocket5.Click, optLPocket6.Click, optLPocket7.Click, optLPocket8.Click, optLPocket9.Click,
     optLPocket10.Click
        ' The pocket option code comes from the clicked control's Tag, across the eleven controls
        ' listed.
        udtStyle.LPocket = CType(sender, CheckEdit).Tag
        udtStyleText.LPocket = CType(sender, CheckEdit).Text
        Call SetStyleOptions("LPocket")
    End Sub

    Private Sub optPlacket(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPlacket0.Click, optPlacket1.Click,
     optPlacket2.Click, optPlacket3.Click
        ' The placket choice is stored in SleevePlacket and reported under the "SleevePlacket"
        ' key.
        udtStyle.SleevePlacket = CType(sender, CheckEdit).Tag
        udtStyleText.SleevePlacket = CType(sender, CheckEdit).Text
        Call SetStyleOptions("SleevePlacket")
    End Sub
    Private Sub optRollType(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRollType1.Click, optRollType2.Click, optRollType3.Click, optRollType4.Click
        udtStyle.CollarRollType = CType(sender, CheckEdit).Tag
        udtStyleText.CollarRollType = CType(sender, CheckEdit).Text
        Call SetStyleOptions("CollarRollType")
    End Sub
    Private Sub optShawlNotchType(ByVal sender As Object, ByVal e As System.EventArgs) Handles optShawlNotchType1.Click, optShawlNotchType2.Click, optShawlNotchType3.Click
        udtStyle.NotchShape = CType(sender, CheckEdit).Tag
        udtStyleText.NotchShape = CType(sender, CheckEdit).Text
        Call SetStyleOptions("ShawlNotchShape")
    End Sub

    Private Sub optSleeveGodet(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSleeveGodet1.Click, optSleeveGodet2.Click, optSleeveGodet3.Click
        udtStyle.SleeveGodetStyle = CType(sender, CheckEdit).Tag
        udtStyleText.SleeveGodetStyle = CType(sender, CheckEdit).Text
        Call SetStyleOptions("SleeveGodet")
    End Sub

    Private Sub optSlvLength(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSlvLength1.Click, optSlvLength2.Click, optSlvLength3.Click, optSlvLength4.Click

        ' The sleeve length option is reported under "SleeveLength", the same key cmbSleeveLength
        ' passes to EnableSettingsByStyle, though here it goes to SetStyleOptions.
        udtStyle.SleeveLenOption = CType(sender, CheckEdit).Tag
        udtStyleText.SleeveLenOption = CType(sender, CheckEdit).Text
        Call SetStyleOptions("SleeveLength")

    End Sub
    Private Sub optSleeveHemShape(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSleeveHemShape1.Click, optSleeveHemShape2.Click, optSleeveHemShape3.Click, optSleeveHemShape4.Click, optSleeveHemShape5.Click, optSleeveHemShape6.Click, optSleeveHemShape7.Click, optSleeveHemShape8.Click
        udtStyle.SleeveHemShape = CType(sender, CheckEdit).Tag
        udtStyleText.SleeveHemShape = CType(sender, CheckEdit).Text
        Call SetStyleOptions("SleeveHemShape")
    End Sub

    Private Sub optUnderarmSeam(ByVal sender As Object, ByVal e As System.EventArgs) Handles optUnderarmSeam1.Click, optUnderarmSeam2.Click, optUnderarmSeam3.Click, optUnderarmSeam4.Click, optUnderarmSeam5.Click, optUnderarmSeam6.Click
        ' The underarm seam option is stored in SleeveSeam and reported under the "SleeveSeam"
        ' key.
        udtStyle.SleeveSeam = CType(sender, CheckEdit).Tag
        udtStyleText.SleeveSeam = CType(sender, CheckEdit).Text
        Call SetStyleOptions("SleeveSeam")
    End Sub

    Private Sub optBodLength1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBodLength0.Click, optBodLength1.Click, optBodLength2.Click, optBodLength3.Click, optBodLength4.Click
        ' The bodice length option is stored in ULength and reported under "ULength", a separate
        ' key from the "Length" used by the pant length group.
        udtStyle.ULength = CType(sender, CheckEdit).Tag
        udtStyleText.ULength = CType(sender, CheckEdit).Text
        Call SetStyleOptions("ULength")
    End Sub
    Private Sub optPStyle1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPStyle1.Click, optPStyle2.Click, optPStyle3.Click, optPStyle4.Click, optPStyle5.Click, optPStyle6.Click, optPStyle7.Click, optPStyle8.Click, optPStyle9.Click, optPStyle10.Click, optPStyle11.Click, optPStyle12.Click
        ' The pant style option is stored in LStyle and reported under the "PantStyle" key.
        udtStyle.LStyle = CType(sender, CheckEdit).Tag
        udtStyleText.LStyle = CType(sender, CheckEdit).Text
        Call SetStyleOptions("PantStyle")
    End Sub

    Private Sub optLegCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLegCut1.Click, optLegCut2.Click, optLegCut3.Click,
    optLegCut4.Click, optLegCut5.Click
        ' The leg cut code is stored in PantLegStyle and reported under "PantLegStyle".
        udtStyle.PantLegStyle = CType(sender, CheckEdit).Tag
        udtStyleText.PantLegStyle = CType(sender, CheckEdit).Text
        Call SetStyleOptions("PantLegStyle")
    End Sub

    Private Sub optPantLength_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPantLength1.Click, optPantLength2.Click, optPantLength3.Click,
     optPantLength4.Click, optPantLength5.Click
        ' The pant length group stores PantLenOption but passes the plain "Length" key.
        udtStyle.PantLenOption = CType(sender, CheckEdit).Tag
        udtStyleText.PantLenOption = CType(sender, CheckEdit).Text
        Call SetStyleOptions("Length")
    End Sub
    Private Sub cmbFCrotchExt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFCrotchExt.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' CDbl converts the text explicitly before the division; a non-numeric entry throws here,
        ' just as with the implicit conversions.
        udtSetting.FCrotchExt = CDbl(cmbFCrotchExt.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub
    Private Sub cmbBCrotchExt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBCrotchExt.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.BCrotchExt = CDbl(cmbBCrotchExt.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub
    Private Sub cmbHipShape_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHipShape.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.HipShape = CDbl(cmbHipShape.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub
    Private Sub cmbHemCir_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHemCir.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' Like the flare combos, this handler rounds twice with CInt, so PantHemCir is always a
        ' whole number; with dUnits = 2, choosing "7" gives 3.5, which rounds to 4.
        udtSetting.PantHemCir = CInt(CInt(cmbHemCir.Text) / udtGlobal.dUnits)
        EnableSettingsByStyle("")
    End Sub
End Class
