' Turns edits on the dress form into stored values and then asks the form to recompute. Combo box
' handlers parse the chosen text and divide it by udtGlobal.dUnits. They write the result into a
' field of udtSetting (one writes udtMeas), then call EnableSettingsByStyle, a few of them with a
' key naming the field changed. The three cap-ease buttons step udtSetting.SleeveCapEase by 0.1
' within -0.5 to 0.5. They raise gbCapEase only around their EnableSettingsByStyle call, then show
' gdCapDiff in lblCapEase. Option handlers, each shared by a group of CheckEdit controls, copy the
' clicked control's Tag as a numeric code into udtStyle and its caption into udtStyleText before
' calling SetStyleOptions with a group key. Every combo handler except cmbSeams's does nothing
' while bIsLoading is True, so filling the combos in code never writes back into the records.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Drawing
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports System.Windows.Forms
Imports DevExpress.Drawing
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraRichEdit.Import.Html
Imports DevExpress.Office.Layout
Imports DevExpress.XtraEditors.Popup
Imports ElraDor.clsPMS
Imports ElraDor.modEnumarations
Imports ElraDor.modPrintOrders

Partial Public Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Pattern shared by the numeric combos: ignored while loading; otherwise CDbl parses the text,
    ''' throwing on empty or non-numeric text, and the result is divided by udtGlobal.dUnits. With
    ''' text "12" and a dUnits of 2, HemWidth becomes 6. The field is written before
    ''' EnableSettingsByStyle runs, so that call reads the new value.
    ''' </summary>
    Private Sub cmbHem_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbHem.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.HemWidth = CDbl(cmbHem.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores HipDepth as the displayed value divided by dUnits, then recomputes with no key.
    ''' </summary>
    Private Sub cmbHipDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbHipDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.HipDepth = CDbl(cmbHipDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' FinLength is kept whole: the text is rounded to an Integer, divided by dUnits, then rounded
    ''' again, each time with CInt's round-half-to-even rule. With text "30" and dUnits 2.54, 11.81
    ''' becomes 12. Text "30.5" is first rounded to 30, so a decimal in the combo is lost before the
    ''' division.
    ''' </summary>
    Private Sub cmbLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbLength.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.FinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores ButtonWidth in stored units (text divided by dUnits) before the unkeyed recompute.
    ''' </summary>
    Private Sub cmbButton_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbButton.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.ButtonWidth = CDbl(cmbButton.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores CollarPoint from the combo text divided by dUnits.
    ''' </summary>
    Private Sub cmbCollarPoints_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCollarPoints.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.CollarPoint = CDbl(cmbCollarPoints.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores CollarSpread the same way as the other collar combos.
    ''' </summary>
    Private Sub cmbCollarSpread_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCollarSpread.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.CollarSpread = CDbl(cmbCollarSpread.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores CollarWidth from the text divided by dUnits, then recomputes with no key.
    ''' </summary>
    Private Sub cmbCollar_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCollar.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.CollarWidth = CDbl(cmbCollar.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores LPocketHeight from the text divided by dUnits.
    ''' </summary>
    Private Sub cmbLPocketHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbLPocketHeight.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.LPocketHeight = CDbl(cmbLPocketHeight.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' One of seven combo handlers that pass a key to EnableSettingsByStyle: front neck depth, neck
    ''' point, neck width, ruffle width, seams, shoulder height and sleeve length. The rest call it
    ''' with no argument.
    ''' </summary>
    Private Sub cmbFNeckDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFNeckDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.FNeckDepth = CDbl(cmbFNeckDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("FNeckDepth")
        End If
    End Sub

    ''' <summary>
    ''' Back neck depth is stored like the front one but recomputed without a key.
    ''' </summary>
    Private Sub cmbBNeckDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbBNeckDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.BNeckDepth = CDbl(cmbBNeckDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores NeckPoint and passes the "NeckPoint" key to the recompute.
    ''' </summary>
    Private Sub cmbNeckPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbNeckPoint.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.NeckPoint = CDbl(cmbNeckPoint.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("NeckPoint")
        End If
    End Sub

    ''' <summary>
    ''' Stores NeckWidth and passes the "NeckWidth" key.
    ''' </summary>
    Private Sub cmbNeckWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbNeckWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.NeckWidth = CDbl(cmbNeckWidth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("NeckWidth")
        End If
    End Sub

    ''' <summary>
    ''' Besides storing SleevePleatWidth, clears gdBicepArmDrop and gdCapIncrement first, so
    ''' EnableSettingsByStyle runs with both at zero. The cap-ease buttons clear the same pair when
    ''' the ease returns to zero.
    ''' </summary>
    Private Sub cmbSleevePleatWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleevePleatWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleevePleatWidth = CDbl(cmbSleevePleatWidth.Text) / udtGlobal.dUnits
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Writes both ruffle fields from both combos, not only the one that changed, so RuffleWidth
    ''' and RuffleGathers always come from the two combos as they stand. Either combo holding
    ''' non-numeric text makes this handler throw.
    ''' </summary>
    Private Sub cmbRuffleGathers_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbRuffleGathers.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.RuffleWidth = CDbl(cmbRuffleWidth.Text) / udtGlobal.dUnits
            udtSetting.RuffleGathers = CDbl(cmbRuffleGathers.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Same two writes as the gathers handler; only this one passes the "RuffleWidth" key.
    ''' </summary>
    Private Sub cmbRuffleWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbRuffleWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.RuffleWidth = CDbl(cmbRuffleWidth.Text) / udtGlobal.dUnits
            udtSetting.RuffleGathers = CDbl(cmbRuffleGathers.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("RuffleWidth")
        End If
    End Sub

    ''' <summary>
    ''' Has no bIsLoading guard, so it also runs while the form is loading. SeamAll receives the
    ''' combo text as a string, with no dUnits division, before the "Seams" recompute.
    ''' </summary>
    Private Sub cmbSeams_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSeams.SelectedIndexChanged
        udtSetting.SeamAll = cmbSeams.Text
        EnableSettingsByStyle("Seams")
    End Sub

    ''' <summary>
    ''' Writes to udtMeas.BustDepth rather than udtSetting. The division is applied to the Text
    ''' string itself, which late conversion turns into a Double before dividing; CDbl then wraps
    ''' the quotient.
    ''' </summary>
    Private Sub cmbShldBustPt_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbShldBustPt.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtMeas.BustDepth = CDbl(cmbShldBustPt.Text / udtGlobal.dUnits)
        EnableSettingsByStyle()
    End Sub

    ''' <summary>
    ''' Stores ShoulderHeight and passes the "ShoulderHeight" key.
    ''' </summary>
    Private Sub cmbShoulderHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbShoulderHeight.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.ShoulderHeight = CDbl(cmbShoulderHeight.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("ShoulderHeight")
        End If
    End Sub

    ''' <summary>
    ''' Stores SideArmPoint from the text divided by dUnits.
    ''' </summary>
    Private Sub cmbSideArmPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSideArmPoint.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SideArmPoint = CDbl(cmbSideArmPoint.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores SideHipPoint from the text divided by dUnits.
    ''' </summary>
    Private Sub cmbSideHipPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSideHipPoint.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SideHipPoint = CDbl(cmbSideHipPoint.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores SideWaistPoint from the text divided by dUnits.
    ''' </summary>
    Private Sub cmbSideWaistPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSideWaistPoint.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SideWaistPoint = CDbl(cmbSideWaistPoint.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Sets giComponentFlag to 3 before the recompute and leaves it set afterwards. lblCapEase is
    ''' read back after EnableSettingsByStyle returns and shows gdCapDiff rounded to one decimal,
    ''' for example 1.26 as "1.3".
    ''' </summary>
    Private Sub cmbSleeveCap_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveCap.SelectedIndexChanged
        If bIsLoading = False Then
            giComponentFlag = 3
            udtSetting.SleeveCapHeight = CDbl(cmbSleeveCap.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
            lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
        End If
    End Sub

    ''' <summary>
    ''' Stores SleeveCuffLength from the text divided by dUnits.
    ''' </summary>
    Private Sub cmbSleeveCuffLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveCuffLength.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveCuffLength = CDbl(cmbSleeveCuffLength.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores SleeveCuffWidth from the text divided by dUnits.
    ''' </summary>
    Private Sub cmbSleeveCuffWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveCuffWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveCuffWidth = CDbl(cmbSleeveCuffWidth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores SleeveElbowCir from the text divided by dUnits.
    ''' </summary>
    Private Sub cmbSleeveElbow_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveElbow.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveElbowCir = CDbl(cmbSleeveElbow.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores SleeveElbowDepth from the text divided by dUnits.
    ''' </summary>
    Private Sub cmbSleeveElbowDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveElbowDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveElbowDepth = CDbl(cmbSleeveElbowDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Rounds twice like the length combo: text "7.5" becomes 8 (half to even) before the division,
    ''' and the quotient is rounded again before SleeveFlare stores it.
    ''' </summary>
    Private Sub cmbSleeveFlare_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveFlare.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveFlare = CInt(CInt(cmbSleeveFlare.Text) / udtGlobal.dUnits)
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores SleeveGathers from the text divided by dUnits.
    ''' </summary>
    Private Sub cmbSleeveGathers_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveGathers.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveGathers = CDbl(cmbSleeveGathers.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores SleeveHemWidth from the text divided by dUnits.
    ''' </summary>
    Private Sub cmbSleeveHemWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveHemWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveHemWidth = CDbl(cmbSleeveHemWidth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores SleeveLength and passes "SleeveLEngth" to the recompute exactly as spelled.
    ''' </summary>
    Private Sub cmbSleeveLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveLength.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveLength = CDbl(cmbSleeveLength.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("SleeveLEngth")
        End If
    End Sub

    ''' <summary>
    ''' Runs for cmbSleeveHemCir. Like the sleeve cap combo, it refreshes lblCapEase from gdCapDiff,
    ''' rounded to one decimal, after the recompute.
    ''' </summary>
    Private Sub cmbSleeveHem_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSleeveHemCir.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SleeveHemCir = CDbl(cmbSleeveHemCir.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
            lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
        End If
    End Sub

    ''' <summary>
    ''' Stores FYokeDepth from the text divided by dUnits.
    ''' </summary>
    Private Sub cmbFYokeDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFYokeDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.FYokeDepth = CDbl(cmbFYokeDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Stores BYokeDepth from the text divided by dUnits.
    ''' </summary>
    Private Sub cmbBYokeDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbBYokeDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.BYokeDepth = CDbl(cmbBYokeDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' The Text string is divided directly, so it is converted to Double implicitly. A non-numeric
    ''' entry throws here rather than in a CDbl call.
    ''' </summary>
    Private Sub cmbNotchDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbNotchDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NotchDepth = cmbNotchDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle()
    End Sub

    ''' <summary>
    ''' Same implicit conversion as notch depth, writing NotchWidth.
    ''' </summary>
    Private Sub cmbNotchWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbNotchWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NotchWidth = cmbNotchWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle()
    End Sub

    ''' <summary>
    ''' Lowers the sleeve cap ease by one 0.1 step and enables or disables the two step buttons to
    ''' keep the value within -0.5 to 0.5.
    ''' </summary>
    Private Sub cmdCapDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCapDown.Click
        udtSetting.SleeveCapEase -= 0.1
        ' Snaps any value strictly between -0.1 and 0.1 to exactly 0. A step landing near zero is
        ' stored as 0, and the bicep drop and cap increment are cleared with it. A value of
        ' exactly 0.1 or -0.1 is left as is.
        If udtSetting.SleeveCapEase < 0.1 And udtSetting.SleeveCapEase > -0.1 Then
            udtSetting.SleeveCapEase = 0
            gdBicepArmDrop = 0
            gdCapIncrement = 0
        End If
        ' Exact comparison: the down button is disabled only when the stored value equals -0.5.
        ' Any value below 0.5 re-enables the up button, so stepping down from the top limit frees
        ' it again.
        If udtSetting.SleeveCapEase = -0.5 Then cmdCapDown.Enabled = False
        If udtSetting.SleeveCapEase < 0.5 Then cmdCapUp.Enabled = True
        ' gbCapEase is True only while EnableSettingsByStyle runs, so code reached through that
        ' call can tell the recompute came from a cap-ease button. If the call throws, the flag is
        ' left True.
        gbCapEase = True
        EnableSettingsByStyle()
        gbCapEase = False
        ' Zero leaves the label blank. Any other value is shown unrounded, unlike the one-decimal
        ' display used by the combo handlers.
        If gdCapDiff = 0 Then
            lblCapEase.Text = ""
        Else
            lblCapEase.Text = gdCapDiff.ToString
        End If
    End Sub

    ''' <summary>
    ''' Returns the cap ease to 0, clears the same two values the snap-to-zero clears, and
    ''' re-enables both step buttons whatever their state, then recomputes under gbCapEase like the
    ''' step buttons.
    ''' </summary>
    Private Sub cmdCapReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCapReset.Click
        udtSetting.SleeveCapEase = 0
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        cmdCapDown.Enabled = True
        cmdCapUp.Enabled = True
        gbCapEase = True
        EnableSettingsByStyle()
        gbCapEase = False
        If gdCapDiff = 0 Then
            lblCapEase.Text = ""
        Else
            lblCapEase.Text = gdCapDiff.ToString
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the down button: raises the ease by 0.1, applies the same snap to zero, disables
    ''' itself only at exactly 0.5, and re-enables the down button for any value above -0.5.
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
        EnableSettingsByStyle()
        gbCapEase = False
        If gdCapDiff = 0 Then
            lblCapEase.Text = ""
        Else
            lblCapEase.Text = gdCapDiff.ToString
        End If
    End Sub

    ''' <summary>
    ''' Pattern shared by the option handlers: one Sub handles Click for a whole group. The clicked
    ''' CheckEdit's Tag is converted with CInt into the numeric code in udtStyle, and its Text goes
    ''' into the matching udtStyleText field. SetStyleOptions is then called with the group's key. A
    ''' Tag that does not convert to a number makes CInt throw.
    ''' </summary>
    Private Sub optBDartsBtns(ByVal sender As Object, ByVal e As EventArgs) Handles optBDarts0.Click, optBDarts1.Click, optBDarts2.Click, optBDarts3.Click, optBDarts4.Click
        udtStyle.BDarts = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.BDarts = CType(sender, CheckEdit).Text
        SetStyleOptions("BDarts")
    End Sub

    ''' <summary>
    ''' Sets the upper and lower closure to the same code and caption, so the two never differ after
    ''' this click, and uses the key "FClosure".
    ''' </summary>
    Private Sub optClosure(ByVal sender As Object, ByVal e As EventArgs) Handles optClosure0.Click, optClosure1.Click, optClosure2.Click, optClosure3.Click, optClosure4.Click, optClosure5.Click, optClosure15.Click
        udtStyle.UClosure = CInt(CType(sender, CheckEdit).Tag)
        udtStyle.LClosure = udtStyle.UClosure
        udtStyleText.UClosure = CType(sender, CheckEdit).Text
        udtStyleText.LClosure = udtStyleText.UClosure
        SetStyleOptions("FClosure")
    End Sub

    ''' <summary>
    ''' Runs on Click of the five back closure buttons, not on a CheckedChanged event.
    ''' </summary>
    Private Sub optBClosure0_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optBClosure3.Click, optBClosure4.Click, optBClosure2.Click, optBClosure1.Click, optBClosure0.Click
        udtStyle.BClosure = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.BClosure = CType(sender, CheckEdit).Text
        SetStyleOptions("BClosure")
    End Sub


    ''' <summary>
    ''' Stores the collar style line code and caption under the "Collar Styleline" key.
    ''' </summary>
    Private Sub optCollarLine(ByVal sender As Object, ByVal e As EventArgs) Handles optCollarLine1.Click, optCollarLine2.Click, optCollarLine3.Click
        udtStyle.CollarStyleLine = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.CollarStyleLine = CType(sender, CheckEdit).Text
        SetStyleOptions("Collar Styleline")
    End Sub

    ''' <summary>
    ''' Stores the godet style from the clicked option's Tag and caption.
    ''' </summary>
    Private Sub optGodetStyle(ByVal sender As Object, ByVal e As EventArgs) Handles optGodetStyle1.Click, optGodetStyle2.Click, optGodetStyle3.Click
        udtStyle.GodetStyle = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.GodetStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("GodetStyle")
    End Sub

    ''' <summary>
    ''' Shared by eleven hem treatment options; the Handles order has no effect on which code is
    ''' stored.
    ''' </summary>
    Private Sub optHem(ByVal sender As Object, ByVal e As EventArgs) Handles optHem0.Click, optHem10.Click, optHem9.Click, optHem8.Click, optHem7.Click, optHem6.Click, optHem5.Click, optHem4.Click, optHem3.Click, optHem2.Click, optHem1.Click
        udtStyle.HemlineTreatment = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.HemlineTreatment = CType(sender, CheckEdit).Text
        SetStyleOptions("HemTreatment")
    End Sub

    ''' <summary>
    ''' Stores the hem shape code and caption under "HemShape".
    ''' </summary>
    Private Sub optHemShape(ByVal sender As Object, ByVal e As EventArgs) Handles optHemShape1.Click, optHemShape2.Click, optHemShape3.Click, optHemShape4.Click, optHemShape5.Click, optHemShape6.Click, optHemShape7.Click, optHemShape8.Click, optHemShape9.Click
        udtStyle.HemShape = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.HemShape = CType(sender, CheckEdit).Text
        SetStyleOptions("HemShape")
    End Sub

    ''' <summary>
    ''' Shared by sixteen front dart options; each Tag supplies the FDarts code.
    ''' </summary>
    Private Sub optFDarts(ByVal sender As Object, ByVal e As EventArgs) Handles optFDarts0.Click, optFDarts1.Click, optFDarts2.Click, optFDarts3.Click, optFDarts4.Click, optFDarts5.Click, optFDarts6.Click, optFDarts7.Click, optFDarts8.Click, optFDarts9.Click, optFDarts10.Click, optFDarts11.Click, optFDarts12.Click, optFDarts13.Click, optFDarts14.Click, optFDarts15.Click
        udtStyle.FDarts = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.FDarts = CType(sender, CheckEdit).Text
        SetStyleOptions("FDarts")
    End Sub

    ''' <summary>
    ''' Stores one Tag value as both the front torso and the front waist dart count. It writes
    ''' nothing to udtStyleText, unlike most option handlers.
    ''' </summary>
    Private Sub optFTorsoDartsBtns(ByVal sender As Object, ByVal e As EventArgs) Handles optFTorsoDarts0.Click, optFTorsoDarts1.Click, optFTorsoDarts2.Click, optFTorsoDarts3.Click, optFTorsoDarts4.Click
        udtStyle.NumFTorsoDarts = CInt(CType(sender, CheckEdit).Tag)
        udtStyle.NumFWaistDarts = CInt(CType(sender, CheckEdit).Tag)
        SetStyleOptions("NumFTorsoDarts")
    End Sub

    ''' <summary>
    ''' Back version of the torso dart handler: both back counts take the same Tag value, and no
    ''' caption is stored.
    ''' </summary>
    Private Sub optBTorsoDartBtns(ByVal sender As Object, ByVal e As EventArgs) Handles optBTorsoDarts0.Click, optBTorsoDarts1.Click, optBTorsoDarts2.Click, optBTorsoDarts3.Click, optBTorsoDarts4.Click
        udtStyle.NumBTorsoDarts = CInt(CType(sender, CheckEdit).Tag)
        udtStyle.NumBWaistDarts = CInt(CType(sender, CheckEdit).Tag)
        SetStyleOptions("NumBTorsoDarts")
    End Sub

    ''' <summary>
    ''' Stores the hemline sweep code and caption under "HemSweep".
    ''' </summary>
    Private Sub optHemSweep(ByVal sender As Object, ByVal e As EventArgs) Handles optHemSweep1.Click, optHemSweep2.Click, optHemSweep3.Click
        udtStyle.HemlineSweep = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.HemlineSweep = CType(sender, CheckEdit).Text
        SetStyleOptions("HemSweep")
    End Sub

    ''' <summary>
    ''' Shared by eleven pocket options writing LPocket.
    ''' </summary>
    Private Sub optLPocket(ByVal sender As Object, ByVal e As EventArgs) Handles optLPocket0.Click, optLPocket1.Click, optLPocket2.Click, optLPocket3.Click, optLPocket4.Click, optLPocket5.Click, optLPocket6.Click, optLPocket7.Click, optLPocket8.Click, optLPocket9.Click, optLPocket10.Click
        udtStyle.LPocket = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.LPocket = CType(sender, CheckEdit).Text
        SetStyleOptions("LPocket")
    End Sub

    ''' <summary>
    ''' Stores the sleeve placket code and caption under "SleevePlacket".
    ''' </summary>
    Private Sub optPlacket(ByVal sender As Object, ByVal e As EventArgs) Handles optPlacket0.Click, optPlacket1.Click, optPlacket2.Click, optPlacket3.Click
        udtStyle.SleevePlacket = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.SleevePlacket = CType(sender, CheckEdit).Text
        SetStyleOptions("SleevePlacket")
    End Sub

    ''' <summary>
    ''' Stores the collar roll type code and caption.
    ''' </summary>
    Private Sub optRollType(ByVal sender As Object, ByVal e As EventArgs) Handles optRollType1.Click, optRollType2.Click, optRollType3.Click, optRollType4.Click
        udtStyle.CollarRollType = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.CollarRollType = CType(sender, CheckEdit).Text
        SetStyleOptions("CollarRollType")
    End Sub

    ''' <summary>
    ''' Writes NotchShape but passes the key "ShawlNotchShape".
    ''' </summary>
    Private Sub optShawlNotchType(ByVal sender As Object, ByVal e As EventArgs) Handles optShawlNotchType2.Click, optShawlNotchType1.Click, optShawlNotchType3.Click
        udtStyle.NotchShape = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.NotchShape = CType(sender, CheckEdit).Text
        SetStyleOptions("ShawlNotchShape")
    End Sub

    ''' <summary>
    ''' Stores the sleeve godet style code and caption under "SleeveGodet".
    ''' </summary>
    Private Sub optSleeveGodet(ByVal sender As Object, ByVal e As EventArgs) Handles optSleeveGodet3.Click, optSleeveGodet1.Click, optSleeveGodet2.Click
        udtStyle.SleeveGodetStyle = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.SleeveGodetStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveGodet")
    End Sub

    ''' <summary>
    ''' Stores the sleeve length option under the key "SleeveLength", a different string from the
    ''' "SleeveLEngth" key the sleeve length combo sends to EnableSettingsByStyle.
    ''' </summary>
    Private Sub optSlvLength(ByVal sender As Object, ByVal e As EventArgs) Handles optSlvLength2.Click, optSlvLength3.Click, optSlvLength4.Click, optSlvLength1.Click
        udtStyle.SleeveLenOption = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.SleeveLenOption = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveLength")
    End Sub

    ''' <summary>
    ''' Shared by eight sleeve hem shape options.
    ''' </summary>
    Private Sub optSleeveHemShape(ByVal sender As Object, ByVal e As EventArgs) Handles optSleeveHemShape5.Click, optSleeveHemShape1.Click, optSleeveHemShape2.Click, optSleeveHemShape3.Click, optSleeveHemShape4.Click, optSleeveHemShape6.Click, optSleeveHemShape7.Click, optSleeveHemShape8.Click
        udtStyle.SleeveHemShape = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.SleeveHemShape = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveHemShape")
    End Sub

    ''' <summary>
    ''' Stores the underarm seam choice in SleeveSeam under "SleeveSeam".
    ''' </summary>
    Private Sub optUnderarmSeam(ByVal sender As Object, ByVal e As EventArgs) Handles optUnderarmSeam1.Click, optUnderarmSeam2.Click, optUnderarmSeam3.Click, optUnderarmSeam4.Click, optUnderarmSeam5.Click, optUnderarmSeam6.Click
        udtStyle.SleeveSeam = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.SleeveSeam = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveSeam")
    End Sub

    ''' <summary>
    ''' From here on the handlers call SetStyleOptions qualified with modClassicNavigation; this one
    ''' stores the bodice length code as ULength.
    ''' </summary>
    Private Sub optBodLength1_Click(sender As System.Object, e As System.EventArgs) Handles optBodLength1.Click, optBodLength2.Click, optBodLength3.Click, optBodLength4.Click
        udtStyle.ULength = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.ULength = CType(sender, CheckEdit).Text
        modClassicNavigation.SetStyleOptions("ULength")
    End Sub

    ''' <summary>
    ''' Stores the lower yoke code and caption under "SkirtYoke".
    ''' </summary>
    Private Sub optSkirtYoke1_Click(sender As System.Object, e As System.EventArgs) Handles optSkirtYoke1.Click, optSkirtYoke2.Click, optSkirtYoke3.Click, optSkirtYoke4.Click, optSkirtYoke5.Click, optSkirtYoke6.Click, optSkirtYoke7.Click
        udtStyle.LYoke = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.LYoke = CType(sender, CheckEdit).Text
        modClassicNavigation.SetStyleOptions("SkirtYoke")
    End Sub

    ''' <summary>
    ''' Stores the skirt style code in LStyle under the "DressSkirt" key, following the same Tag and
    ''' Text pattern.
    ''' </summary>
    Private Sub optDressSkirt1_Click(sender As System.Object, e As System.EventArgs)
        udtStyle.LStyle = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.LStyle = CType(sender, CheckEdit).Text
        modClassicNavigation.SetStyleOptions("DressSkirt")

    End Sub

    ''' <summary>
    ''' Stores the skirt length option but passes the plain key "Length".
    ''' </summary>
    Private Sub optSkirtLength1_Click(sender As System.Object, e As System.EventArgs) Handles optSkirtLength1.Click, optSkirtLength2.Click, optSkirtLength3.Click, optSkirtLength4.Click, optSkirtLength5.Click
        udtStyle.SkirtLenOption = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.SkirtLenOption = CType(sender, CheckEdit).Text
        modClassicNavigation.SetStyleOptions("Length")

    End Sub

End Class
