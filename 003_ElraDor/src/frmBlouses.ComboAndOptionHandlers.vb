' Handlers of frmBlouses' option groups, lists and sleeve cap buttons, as frmDresses has them.
Partial Public Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each combo handler here follows one pattern. It is ignored while bIsLoading is set, so
    ''' filling the lists doesn't recompute the style once per control. Otherwise the shown text is
    ''' parsed and divided by dUnits to give the stored value, and EnableSettingsByStyle is called.
    ''' With dUnits = 2.54, a shown 5.08 is stored as 2. Text that isn't numeric makes CDbl raise an
    ''' InvalidCastException.
    ''' </summary>
    Private Sub cmbHem_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbHem.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.HemWidth = CDbl(cmbHem.Text) / udtGlobal.dUnits
            ' An empty name is passed here. Only some handlers below pass the name of the setting
            ' they changed.
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbHipDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbHipDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.HipDepth = CDbl(cmbHipDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbLength.SelectedIndexChanged
        If bIsLoading = False Then
            ' Both the text and the quotient go through CInt, so FinLength is a whole number and
            ' fractional text is rounded before the division. CInt rounds halves to even: with
            ' dUnits = 2, text "5" gives 2.5 and is stored as 2, while "7" gives 3.5 and is stored
            ' as 4.
            udtSetting.FinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbButton_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbButton.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.ButtonWidth = CDbl(cmbButton.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbCollarPoints_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCollarPoints.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.CollarPoint = CDbl(cmbCollarPoints.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbCollarSpread_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCollarSpread.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.CollarSpread = CDbl(cmbCollarSpread.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbCollar_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCollar.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.CollarWidth = CDbl(cmbCollar.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbLPocketHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbLPocketHeight.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.LPocketHeight = CDbl(cmbLPocketHeight.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbFNeckDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFNeckDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.FNeckDepth = CDbl(cmbFNeckDepth.Text) / udtGlobal.dUnits
            ' The only names passed in this file are FNeckDepth, NeckPoint, NeckWidth,
            ' RuffleWidth, Seams, ShoulderHeight and SleeveLEngth, each written exactly as here.
            ' Every other call passes an empty string.
            EnableSettingsByStyle("FNeckDepth")
        End If
    End Sub

    Private Sub cmbBNeckDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbBNeckDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.BNeckDepth = CDbl(cmbBNeckDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbNeckPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbNeckPoint.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.NeckPoint = CDbl(cmbNeckPoint.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("NeckPoint")
        End If
    End Sub

    Private Sub cmbNeckWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbNeckWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.NeckWidth = CDbl(cmbNeckWidth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("NeckWidth")
        End If
    End Sub

    Private Sub cmbSleevePleatWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleevePleatWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleevePleatWidth = CDbl(cmbSleevePleatWidth.Text) / udtGlobal.dUnits
            ' Both cap globals are cleared before the recompute, as the cap ease buttons also do
            ' when the ease returns to zero, so the recompute runs with both at zero after a pleat
            ' width change.
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbRuffleGathers_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbRuffleGathers.SelectedIndexChanged
        If bIsLoading = False Then
            ' Both ruffle combos are read in either handler, so a change to one also refreshes the
            ' stored value of the other. Only the width handler passes "RuffleWidth" to
            ' EnableSettingsByStyle.
            udtSetting.RuffleWidth = CDbl(cmbRuffleWidth.Text) / udtGlobal.dUnits
            udtSetting.RuffleGathers = CDbl(cmbRuffleGathers.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbRuffleWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbRuffleWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.RuffleWidth = CDbl(cmbRuffleWidth.Text) / udtGlobal.dUnits
            udtSetting.RuffleGathers = CDbl(cmbRuffleGathers.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("RuffleWidth")
        End If
    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSeams.SelectedIndexChanged
        ' This handler has no bIsLoading check, so it also runs while the form fills its combos.
        ' The text is assigned without CDbl and is converted implicitly to the type of SeamAll.
        udtSetting.SeamAll = cmbSeams.Text
        EnableSettingsByStyle("Seams")
    End Sub

    Private Sub cmbShldBustPt_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbShldBustPt.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The text is divided before CDbl is applied, so the string is converted implicitly to a
        ' number for the division. The result goes into udtMeas.BustDepth rather than into
        ' udtSetting like the other handlers.
        udtMeas.BustDepth = CDbl(cmbShldBustPt.Text / udtGlobal.dUnits)
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbShoulderHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbShoulderHeight.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.ShoulderHeight = CDbl(cmbShoulderHeight.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("ShoulderHeight")
        End If
    End Sub

    Private Sub cmbSideArmPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSideArmPoint.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SideArmPoint = CDbl(cmbSideArmPoint.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSideHipPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSideHipPoint.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SideHipPoint = CDbl(cmbSideHipPoint.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSideWaistPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSideWaistPoint.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SideWaistPoint = CDbl(cmbSideWaistPoint.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSleeveCap_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveCap.SelectedIndexChanged
        If bIsLoading = False Then
            ' The component flag is set to 3 before EnableSettingsByStyle runs and stays at 3
            ' afterwards.
            giComponentFlag = 3
            udtSetting.SleeveCapHeight = CDbl(cmbSleeveCap.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
            ' The label is written after the recompute, so it shows gdCapDiff as it stands after
            ' EnableSettingsByStyle. Math.Round rounds halves to even, so 0.25 shows as 0.2.
            lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
        End If
    End Sub

    Private Sub cmbSleeveCuffLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveCuffLength.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveCuffLength = CDbl(cmbSleeveCuffLength.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSleeveCuffWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveCuffWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveCuffWidth = CDbl(cmbSleeveCuffWidth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSleeveElbow_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveElbow.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveElbowCir = CDbl(cmbSleeveElbow.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSleeveElbowDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveElbowDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveElbowDepth = CDbl(cmbSleeveElbowDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSleeveFlare_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveFlare.SelectedIndexChanged
        If bIsLoading = False Then
            ' The flare uses the same double CInt rounding as FinLength and is stored as a whole
            ' number. Fractional text is rounded first, e.g. "2.5" becomes 2.
            udtSetting.SleeveFlare = CInt(CInt(cmbSleeveFlare.Text) / udtGlobal.dUnits)
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSleeveGathers_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveGathers.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveGathers = CDbl(cmbSleeveGathers.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSleeveHemWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveHemWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveHemWidth = CDbl(cmbSleeveHemWidth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSleeveLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveLength.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveLength = CDbl(cmbSleeveLength.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("SleeveLEngth")
        End If
    End Sub

    Private Sub cmbSleeveHem_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveHemCir.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveHemCir = CDbl(cmbSleeveHemCir.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
            ' The cap ease label is refreshed here too, rounded as in the cap height handler.
            lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
        End If
    End Sub

    Private Sub cmbFYokeDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFYokeDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.FYokeDepth = CDbl(cmbFYokeDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbBYokeDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbBYokeDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.BYokeDepth = CDbl(cmbBYokeDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    ''' <summary>
    ''' Lowers the sleeve cap ease by one step, recomputes the style with gbCapEase set and shows
    ''' the resulting cap difference.
    ''' </summary>
    Private Sub cmdCapDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCapDown.Click
        ' Repeated 0.1 steps in Double arithmetic don't always land exactly on multiples of 0.1.
        ' Any result strictly between -0.1 and 0.1 is therefore snapped to exactly 0, and the two
        ' cap globals are cleared with it. For example, 0.1 minus 0.1 becomes 0.
        udtSetting.SleeveCapEase -= 0.1
        If udtSetting.SleeveCapEase < 0.1 And udtSetting.SleeveCapEase > -0.1 Then
            udtSetting.SleeveCapEase = 0
            gdBicepArmDrop = 0
            gdCapIncrement = 0
        End If
        ' Down is disabled only when the ease equals -0.5 exactly. Any ease below 0.5 re-enables
        ' Up, which keeps the ease between -0.5 and 0.5.
        If udtSetting.SleeveCapEase = -0.5 Then cmdCapDown.Enabled = False
        If udtSetting.SleeveCapEase < 0.5 Then cmdCapUp.Enabled = True
        ' gbCapEase is True only for this one EnableSettingsByStyle call and is cleared straight
        ' after it.
        gbCapEase = True
        EnableSettingsByStyle("")
        gbCapEase = False
        ' The label is blank when gdCapDiff is zero. Otherwise it shows the full unrounded value,
        ' unlike the combo handlers, which round to one decimal.
        If gdCapDiff = 0 Then
            lblCapEase.Text = ""
        Else
            lblCapEase.Text = gdCapDiff.ToString
        End If
    End Sub

    ''' <summary>
    ''' Reset sets the ease to 0, clears both cap globals and enables both step buttons, since 0
    ''' lies inside the range -0.5 to 0.5.
    ''' </summary>
    Private Sub cmdCapReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCapReset.Click
        udtSetting.SleeveCapEase = 0
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        cmdCapDown.Enabled = True
        cmdCapUp.Enabled = True
        gbCapEase = True
        EnableSettingsByStyle("")
        gbCapEase = False
        If gdCapDiff = 0 Then
            lblCapEase.Text = ""
        Else
            lblCapEase.Text = gdCapDiff.ToString
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the Down button. It steps up by 0.1 with the same snap to zero, disables Up at
    ''' exactly 0.5 and re-enables Down while the ease is above -0.5.
    ''' </summary>
    Private Sub cmdCapUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCapUp.Click
        udtSetting.SleeveCapEase += 0.1
        If udtSetting.SleeveCapEase < 0.1 And udtSetting.SleeveCapEase > -0.1 Then
            udtSetting.SleeveCapEase = 0
            gdBicepArmDrop = 0
            gdCapIncrement = 0
        End If
        If udtSetting.SleeveCapEase = 0.5 Then cmdCapUp.Enabled = False
        If udtSetting.SleeveCapEase > -0.5 Then cmdCapDown.Enabled = True
        gbCapEase = True
        EnableSettingsByStyle("")
        gbCapEase = False
        If gdCapDiff = 0 Then
            lblCapEase.Text = ""
        Else
            lblCapEase.Text = gdCapDiff.ToString
        End If
    End Sub

    ''' <summary>
    ''' The option handlers have no bIsLoading check and respond to Click, so a choice is stored on
    ''' every click, even when that option is already selected. Each button's Tag must hold the
    ''' integer code stored in udtStyle. Its Text goes into udtStyleText, and SetStyleOptions then
    ''' gets the name of the option group.
    ''' </summary>
    Private Sub optBDartsBtns(ByVal sender As Object, ByVal e As EventArgs) Handles optBDarts0.Click, optBDarts1.Click, optBDarts2.Click, optBDarts3.Click, optBDarts4.Click
        udtStyle.BDarts = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.BDarts = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("BDarts")
    End Sub

    ''' <summary>
    ''' One closure choice sets both the U and L closure codes and texts to the same value.
    ''' </summary>
    Private Sub optClosure(ByVal sender As Object, ByVal e As EventArgs) Handles optClosure0.Click, optClosure1.Click, optClosure2.Click, optClosure3.Click, optClosure4.Click, optClosure5.Click, optClosure8.Click, optClosure15.Click, optClosure17.Click
        udtStyle.UClosure = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyle.LClosure = udtStyle.UClosure
        udtStyleText.UClosure = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        udtStyleText.LClosure = udtStyleText.UClosure
        SetStyleOptions("FClosure")
    End Sub

    ''' <summary>
    ''' Despite its name, this handler handles Click on the five back closure buttons.
    ''' </summary>
    Private Sub optBClosure0_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optBClosure3.Click, optBClosure4.Click, optBClosure2.Click, optBClosure1.Click, optBClosure0.Click
        udtStyle.BClosure = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.BClosure = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("BClosure")
    End Sub

    Private Sub optCollarLine(ByVal sender As Object, ByVal e As EventArgs) Handles optCollarLine1.Click, optCollarLine2.Click, optCollarLine3.Click
        udtStyle.CollarStyleLine = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.CollarStyleLine = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("Collar Styleline")
    End Sub

    Private Sub optGodetStyle(ByVal sender As Object, ByVal e As EventArgs) Handles optGodetStyle1.Click, optGodetStyle2.Click, optGodetStyle3.Click
        udtStyle.GodetStyle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.GodetStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("GodetStyle")
    End Sub

    ''' <summary>
    ''' The eleven hem buttons are listed out of order. The stored code comes from each Tag, not
    ''' from the order of the list or the number in the control's name.
    ''' </summary>
    Private Sub optHem(ByVal sender As Object, ByVal e As EventArgs) Handles optHem0.Click, optHem10.Click, optHem9.Click, optHem8.Click, optHem7.Click, optHem6.Click, optHem5.Click, optHem4.Click, optHem3.Click, optHem2.Click, optHem1.Click
        udtStyle.HemlineTreatment = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.HemlineTreatment = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("HemTreatment")
    End Sub

    Private Sub optHemShape(ByVal sender As Object, ByVal e As EventArgs) Handles optHemShape1.Click, optHemShape2.Click, optHemShape3.Click, optHemShape4.Click, optHemShape5.Click, optHemShape6.Click, optHemShape7.Click, optHemShape8.Click, optHemShape9.Click
        udtStyle.HemShape = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.HemShape = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("HemShape")
    End Sub

    ''' <summary>
    ''' Sixteen front dart buttons share this handler. Adding a button means setting its Tag to the
    ''' new code and listing it in Handles.
    ''' </summary>
    Private Sub optFDarts(ByVal sender As Object, ByVal e As EventArgs) Handles optFDarts0.Click, optFDarts1.Click, optFDarts2.Click, optFDarts3.Click, optFDarts4.Click, optFDarts5.Click, optFDarts6.Click, optFDarts7.Click, optFDarts8.Click, optFDarts9.Click, optFDarts10.Click, optFDarts11.Click, optFDarts12.Click, optFDarts13.Click, optFDarts14.Click, optFDarts15.Click
        udtStyle.FDarts = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.FDarts = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("FDarts")
    End Sub

    ''' <summary>
    ''' The one Tag sets both the torso and the waist dart counts. No text is stored for this group.
    ''' </summary>
    Private Sub optFTorsoDartsBtns(ByVal sender As Object, ByVal e As EventArgs) Handles optFTorsoDarts0.Click, optFTorsoDarts1.Click, optFTorsoDarts2.Click, optFTorsoDarts3.Click, optFTorsoDarts4.Click
        udtStyle.NumFTorsoDarts = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyle.NumFWaistDarts = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        SetStyleOptions("NumFTorsoDarts")
    End Sub

    ''' <summary>
    ''' This matches the front: one Tag sets both back counts, and no text is stored.
    ''' </summary>
    Private Sub optBTorsoDartBtns(ByVal sender As Object, ByVal e As EventArgs) Handles optBTorsoDarts0.Click, optBTorsoDarts1.Click, optBTorsoDarts2.Click, optBTorsoDarts3.Click, optBTorsoDarts4.Click
        udtStyle.NumBTorsoDarts = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyle.NumBWaistDarts = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        SetStyleOptions("NumBTorsoDarts")
    End Sub

    Private Sub optHemSweep(ByVal sender As Object, ByVal e As EventArgs) Handles optHemSweep1.Click, optHemSweep2.Click, optHemSweep3.Click
        udtStyle.HemlineSweep = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.HemlineSweep = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("HemSweep")
    End Sub

    Private Sub optLPocket(ByVal sender As Object, ByVal e As EventArgs) Handles optLPocket0.Click, optLPocket1.Click, optLPocket2.Click, optLPocket3.Click, optLPocket4.Click, optLPocket5.Click, optLPocket6.Click, optLPocket7.Click, optLPocket8.Click, optLPocket9.Click, optLPocket10.Click
        udtStyle.LPocket = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.LPocket = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("LPocket")
    End Sub

    Private Sub optPlacket(ByVal sender As Object, ByVal e As EventArgs) Handles optPlacket0.Click, optPlacket1.Click, optPlacket2.Click, optPlacket3.Click
        udtStyle.SleevePlacket = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.SleevePlacket = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("SleevePlacket")
    End Sub

    Private Sub optRollType(ByVal sender As Object, ByVal e As EventArgs) Handles optRollType1.Click, optRollType2.Click, optRollType3.Click, optRollType4.Click
        udtStyle.CollarRollType = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.CollarRollType = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("CollarRollType")
    End Sub

    Private Sub optShawlNotchType(ByVal sender As Object, ByVal e As EventArgs) Handles optShawlNotchType2.Click, optShawlNotchType1.Click, optShawlNotchType3.Click
        udtStyle.NotchShape = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.NotchShape = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("ShawlNotchShape")
    End Sub

    Private Sub optSleeveGodet(ByVal sender As Object, ByVal e As EventArgs) Handles optSleeveGodet3.Click, optSleeveGodet1.Click, optSleeveGodet2.Click
        udtStyle.SleeveGodetStyle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.SleeveGodetStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("SleeveGodet")
    End Sub

    Private Sub cmbFShoulderDart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderDartPos.SelectedIndexChanged
        If bIsLoading = False Then
            ' The text is divided without CDbl, so the string is converted implicitly to a number
            ' for the division. A non-numeric string still raises InvalidCastException.
            udtSetting.ShoulderDartPos = cmbShoulderDartPos.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbGodetHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGodetHeight.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.GodetHeight = cmbGodetHeight.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbGodetWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGodetWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.GodetWidth = cmbGodetWidth.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbFHemDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFHemDepth.SelectedIndexChanged
        If bIsLoading = False Then
            ' FrontHemDepth is rounded to a whole number the same way as FinLength: with dUnits =
            ' 2, text "3" gives 1.5 and is stored as 2.
            udtSetting.FrontHemDepth = CInt(CInt(cmbFHemDepth.Text) / udtGlobal.dUnits)
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbCollarBandWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCollarBandWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' This uses the same implicit string-to-number division as the shoulder dart handler, with
        ' an early Exit Sub instead of an If block while loading.
        udtSetting.CollarBandWidth = cmbCollarBandWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbYokeGathers_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbYokeGathers.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.YokeGathers = cmbYokeGathers.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbNotchDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbNotchDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NotchDepth = cmbNotchDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbNotchWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbNotchWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NotchWidth = cmbNotchWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

End Class
