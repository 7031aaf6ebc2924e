' Event handlers for the blouse style form. Each one copies a control's state into the shared
' structures udtStyle, udtStyleText or udtSetting, then passes a key string to SetStyleOptions or
' EnableSettingsByStyle. Option-button handlers store a CheckEdit's Tag as the style code and its
' Text as the display label. Measurement combos are parsed from their text and divided by
' udtGlobal.dUnits before they are stored. The pocket handlers multiply by dUnits when they write
' sizes back to the combos. Most CheckedChanged, SelectedIndexChanged and spin-edit handlers
' return at once while bIsLoading is set, so filling controls in code does not write back into the
' structures.
Option Explicit On

Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports DevExpress.XtraEditors.Basic
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Public Class frmBlouses
    Inherits XtraForm

    ''' <summary>
    ''' One handler serves all four sleeve-length buttons. The clicked CheckEdit is taken from
    ''' sender, so a new button only needs its Tag set and its Click added to the Handles list. Like
    ''' the other option-button Click handlers here, it has no bIsLoading guard.
    ''' </summary>
    Private Sub optSlvLength(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSlvLength4.Click, optSlvLength3.Click, optSlvLength2.Click, optSlvLength1.Click

        udtStyle.SleeveLenOption = CType(sender, CheckEdit).Tag
        udtStyleText.SleeveLenOption = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveLength")

    End Sub

    Private Sub optSleeveHemShape(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSleeveHemShape1.Click, optSleeveHemShape2.Click, optSleeveHemShape3.Click, optSleeveHemShape4.Click, optSleeveHemShape5.Click, optSleeveHemShape6.Click, optSleeveHemShape7.Click, optSleeveHemShape8.Click

        ' The Tag goes into udtStyle as the code and the Text into udtStyleText as the label, so
        ' both structures describe the same choice.
        udtStyle.SleeveHemShape = CType(sender, CheckEdit).Tag
        udtStyleText.SleeveHemShape = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveHemShape")

    End Sub

    Private Sub optUnderarmSeam(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUnderarmSeam1.Click, optUnderarmSeam2.Click, optUnderarmSeam3.Click, optUnderarmSeam4.Click, optUnderarmSeam5.Click, optUnderarmSeam6.Click

        ' The underarm-seam buttons write to the SleeveSeam fields, not to a field named after the
        ' control, and pass the key "SleeveSeam".
        udtStyle.SleeveSeam = CType(sender, CheckEdit).Tag
        udtStyleText.SleeveSeam = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveSeam")

    End Sub

    Private Sub cmbPleatWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPleatWidth.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        ' CType from String to Double throws InvalidCastException on empty or non-numeric text.
        ' The value is divided by dUnits before storing: with a dUnits of 2, text 3 is stored as
        ' 1.5.
        udtSetting.PleatWidth = CType(cmbPleatWidth.Text, Double) / udtGlobal.dUnits
        ' Numeric settings pass an empty key to EnableSettingsByStyle rather than a named option
        ' key.
        EnableSettingsByStyle("")


    End Sub


    Private Sub chkFWaistPleats_CheckedChanged(sender As Object, e As EventArgs) Handles chkFWaistPleats.CheckedChanged
        If bIsLoading Then Return

        ' The checkbox state is stored as a Boolean before SetStyleOptions reads udtStyle.
        udtStyle.FWaistPleats = chkFWaistPleats.Checked
        SetStyleOptions("FWaistPleats")

    End Sub

    Private Sub chkBWaistPleats_CheckedChanged(sender As Object, e As EventArgs) Handles chkBWaistPleats.CheckedChanged
        If bIsLoading Then Return

        udtStyle.BWaistPleats = chkBWaistPleats.Checked
        SetStyleOptions("BWaistPleats")

    End Sub

    Private Sub cmbBTorsoDartPosition_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBTorsoDartPos.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        ' Parsed and scaled the same way as the pleat width: text over dUnits, with the same
        ' exception on non-numeric text.
        udtSetting.BTorsoDartPosition = CType(cmbBTorsoDartPos.Text, Double) / udtGlobal.dUnits
        EnableSettingsByStyle("")

    End Sub

    Private Sub cmbRaiseWaistline_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRaiseWaistline.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        udtSetting.RaiseWaist = CType(cmbRaiseWaistline.Text, Double) / udtGlobal.dUnits
        EnableSettingsByStyle("")

    End Sub

    Private Sub cmbKickPleat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKickPleat.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        ' The kick pleat height combo follows the shared numeric pattern and passes an empty key
        ' afterwards.
        udtSetting.KickPleatHeight = CType(cmbKickPleat.Text, Double) / udtGlobal.dUnits
        EnableSettingsByStyle("")


    End Sub

    Private Sub cmbBeltWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBeltWidth.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        udtSetting.BeltWidth = CType(cmbBeltWidth.Text, Double) / udtGlobal.dUnits
        EnableSettingsByStyle("")

    End Sub

    Private Sub cmbPktOpen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPktOpen.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        ' The three pocket-measurement combos (opening, depth, bag) each scale their text by
        ' dUnits into separate udtSetting fields.
        udtSetting.PktOpen = CType(cmbPktOpen.Text, Double) / udtGlobal.dUnits
        EnableSettingsByStyle("")

    End Sub

    Private Sub cmbPktDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPktDepth.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        udtSetting.PktDepth = CType(cmbPktDepth.Text, Double) / udtGlobal.dUnits
        EnableSettingsByStyle("")

    End Sub

    Private Sub cmbPktBag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPktBag.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        udtSetting.BagDepth = CType(cmbPktBag.Text, Double) / udtGlobal.dUnits
        EnableSettingsByStyle("")

    End Sub

    Private Sub optPeplum1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPeplum1.Click, optPeplum2.Click, optPeplum3.Click, optPeplum4.Click, optPeplum5.Click, optPeplum6.Click, optPeplum7.Click, optPeplum8.Click, optPeplum9.Click, optPeplum10.Click

        ' Ten peplum buttons share this handler. Their Tags supply the stored PeplumStyle code.
        udtStyle.PeplumStyle = CType(sender, CheckEdit).Tag
        udtStyleText.PeplumStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("PeplumStyle")

    End Sub

    Private Sub optMidriffStyle1_Click(sender As Object, e As EventArgs) Handles optMidriffStyle1.Click, optMidriffStyle2.Click, optMidriffStyle3.Click, optMidriffStyle4.Click

        ' Midriff buttons store their Tag and Text, then pass the key "MidriffStyle".
        udtStyle.MidriffStyle = CType(sender, CheckEdit).Tag
        udtStyleText.MidriffStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("MidriffStyle")

    End Sub

    Private Sub cmbStretch_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbStretch.SelectedIndexChanged

        If bIsLoading Then Exit Sub

        ' StretchType holds the list position, not a parsed number. Reordering the combo's items
        ' therefore changes the stored codes. The item text is kept separately as StretchFactor.
        udtSetting.StretchType = cmbStretch.SelectedIndex
        udtStyleText.StretchFactor = cmbStretch.Text
        ' Unlike the measurement combos, this one passes the named key "StretchType".
        EnableSettingsByStyle("StretchType")

    End Sub

    Private Sub chkCollarBand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCollarBand.CheckedChanged

        If bIsLoading Then Exit Sub
        udtStyle.CollarBand = chkCollarBand.Checked
        ' The band width and height combos are usable only while the collar band is checked. Both
        ' follow udtStyle.CollarBand as just stored.
        cmbCollarBandWidth.Enabled = udtStyle.CollarBand
        cmbCollarBandHeight.Enabled = udtStyle.CollarBand

        SetStyleOptions("")
    End Sub

    Private Sub chkFrontYoke_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFYoke.CheckedChanged

        If bIsLoading Then Exit Sub
        ' The front and back yoke checkboxes each set their own flag and pass distinct keys,
        ' "FYokes" and "BYokes".
        udtStyle.FYoke = chkFYoke.Checked
        SetStyleOptions("FYokes")

    End Sub

    Private Sub chkBackYoke_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBYoke.CheckedChanged

        If bIsLoading Then Exit Sub
        udtStyle.BYoke = chkBYoke.Checked
        SetStyleOptions("BYokes")

    End Sub

    Private Sub optYokeSeam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optYokeSeam1.Click, optYokeSeam2.Click, optYokeSeam3.Click, optYokeSeam4.Click, optYokeSeam5.Click

        ' The handler is named CheckedChanged but is wired to Click, so it runs on user clicks
        ' like the other option groups.
        udtStyle.YokeSeam = CType(sender, CheckEdit).Tag
        udtStyleText.YokeSeam = CType(sender, CheckEdit).Text
        SetStyleOptions("YokeSeams")

    End Sub
    Private Sub optYokeStyle1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optYokeStyle1.Click, optYokeStyle2.Click, optYokeStyle3.Click, optYokeStyle4.Click

        udtStyle.YokeStyle = CType(sender, CheckEdit).Tag
        udtStyleText.YokeStyle = CType(sender, CheckEdit).Text
        ' Yoke style buttons pass "YokeSeamStyles", not a key named after YokeStyle.
        SetStyleOptions("YokeSeamStyles")

    End Sub

    Private Sub optInset(ByVal sender As Object, ByVal e As EventArgs) Handles optInset1.Click, optInset2.Click

        ' Only two inset buttons feed InsetPanel. Their Tags are the stored codes.
        udtStyle.InsetPanel = CType(sender, CheckEdit).Tag
        udtStyleText.InsetPanel = CType(sender, CheckEdit).Text
        SetStyleOptions("InsetPanel")

    End Sub

    Private Sub chkRuching_CheckedChanged(sender As Object, e As EventArgs) Handles chkRuching.CheckedChanged

        If bIsLoading Then Exit Sub
        ' Ruching is a style flag, but it is followed by EnableSettingsByStyle with an empty key,
        ' not by SetStyleOptions.
        udtStyle.Ruching = chkRuching.Checked
        EnableSettingsByStyle("")

    End Sub

    Private Sub optSheathLength_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSheathLength1.Click, optSheathLength2.Click, optSheathLength3.Click, optSheathLength4.Click, optSheathLength5.Click, optSheathLength6.Click

        ' The sheath length choice is keyed as "Length".
        udtStyle.SheathLenOption = CType(sender, CheckEdit).Tag
        udtStyleText.SheathLenOption = CType(sender, CheckEdit).Text
        SetStyleOptions("Length")

    End Sub

    Private Sub optWaistFit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optWaistFit1.Click, optWaistFit2.Click, optWaistFit3.Click

        ' The stored WaistFit can also be forced to 3 by the tummy adjustment handler below.
        udtStyle.WaistFit = CType(sender, CheckEdit).Tag
        udtStyleText.WaistFit = CType(sender, CheckEdit).Text
        SetStyleOptions("WaistFit")

    End Sub


    Private Sub cmbBraSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbBraSize.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        ' Unlike the other measurement combos, this value is not divided by dUnits: text 2 is
        ' stored as 2.
        udtSetting.BustCupAdj = CType(cmbBraSize.Text, Double)
        EnableSettingsByStyle("")

    End Sub

    Private Sub cmbTummyAdj_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbTummyAdj.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        udtSetting.TummyAdj = CType(cmbTummyAdj.Text, Double) / udtGlobal.dUnits

        ' Any positive tummy adjustment forces waist fit 3. EnableWaistFit is called with False
        ' and 3, and button 3 is checked. A zero or negative value calls EnableWaistFit with True
        ' and 1.
        If udtSetting.TummyAdj > 0 Then
            AllFormSettings.EnableWaistFit(False, 3)
            WaistBtns(3).Checked = True
            ' udtStyle.WaistFit is set directly so the stored code matches the checked button.
            ' udtStyleText.WaistFit is left as it was on this path.
            udtStyle.WaistFit = 3
        Else
            AllFormSettings.EnableWaistFit(True, 1)
        End If

        EnableSettingsByStyle("")

    End Sub

    Private Sub optTrain0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTrain0.Click, optTrain1.Click, optTrain2.Click

        ' Train style buttons store the code and label and pass "TrainStyle". The hem and waist
        ' groups below pass an empty key.
        udtStyle.TrainStyle = CType(sender, CheckEdit).Tag
        udtStyleText.TrainStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("TrainStyle")

    End Sub
    Private Sub optTrainHem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTrainHem1.Click, optTrainHem2.Click, optTrainHem3.Click

        udtStyle.TrainHemline = CType(sender, CheckEdit).Tag
        udtStyleText.TrainHemline = CType(sender, CheckEdit).Text
        SetStyleOptions("")

    End Sub
    Private Sub optTrainWaist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTrainWaist1.Click, optTrainWaist2.Click, optTrainWaist3.Click

        udtStyle.TrainWaist = CType(sender, CheckEdit).Tag
        udtStyleText.TrainWaist = CType(sender, CheckEdit).Text
        SetStyleOptions("")

    End Sub
    Private Sub cmbTrainLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTrainLength.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        ' Conversion to Integer parses the text and rounds it before the division. Banker's
        ' rounding applies, so "2.5" becomes 2 and "3.5" becomes 4 before dividing by dUnits.
        udtSetting.TrainLength = CType(cmbTrainLength.Text, Integer) / udtGlobal.dUnits
        EnableSettingsByStyle("")

    End Sub

    Private Sub optCbBack1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCbBack1.Click, optCbBack2.Click

        ' The two back-style buttons store their choice and pass an empty key to SetStyleOptions.
        udtStyle.CbBackStyle = CType(sender, CheckEdit).Tag
        udtStyleText.CbBackStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("")

    End Sub

    Private Sub PanelBtns(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPanel0.Click, optPanel1.Click, optPanel2.Click

        ' The panel buttons are numbered from 0. The stored code still comes from each button's
        ' Tag, not its name.
        udtStyle.PanelStyle = CType(sender, CheckEdit).Tag
        udtStyleText.PanelStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("PanelStyle")

    End Sub

    Private Sub chkSleeveGusset_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSleeveGusset.CheckedChanged

        If bIsLoading Then Exit Sub

        ' The gusset flag is followed by SetStyleOptions with an empty key.
        udtStyle.SleeveGusset = chkSleeveGusset.Checked
        SetStyleOptions("")

    End Sub

    Private Sub chkDetachable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDetachable.CheckedChanged

        If bIsLoading Then Exit Sub
        ' The detachable-sleeve checkbox writes SleeveDetachable but passes the key
        ' "SleeveConvertible".
        udtStyle.SleeveDetachable = chkDetachable.Checked
        SetStyleOptions("SleeveConvertible")

    End Sub

    Private Sub chkShoulderPlacket_CheckedChanged(sender As Object, e As EventArgs) Handles chkShoulderPlacket.CheckedChanged

        If bIsLoading Then Exit Sub
        udtStyle.ShoulderPlacket = chkShoulderPlacket.Checked
        SetStyleOptions("")

    End Sub

    Private Sub cmbCollarBandHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCollarBandHeight.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        ' Band height is scaled by dUnits like the other measurements. No matching width handler
        ' appears here, although the width combo is enabled alongside it.
        udtSetting.CollarBandHeight = CType(cmbCollarBandHeight.Text, Double) / udtGlobal.dUnits
        EnableSettingsByStyle("")

    End Sub


    Private Sub chkCbBoxPleat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCbBoxPleat.CheckedChanged

        If bIsLoading Then Exit Sub
        ' The three box-pleat checkboxes (back, front, side) each set their own flag and pass keys
        ' "CbPleat", "CfPleat" and "SsPleat".
        udtStyle.CbBoxPleat = chkCbBoxPleat.Checked
        SetStyleOptions("CbPleat")

    End Sub

    Private Sub chkCfBoxPleat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCfBoxPleat.CheckedChanged

        If bIsLoading Then Exit Sub
        udtStyle.CFBoxPleat = chkCfBoxPleat.Checked
        SetStyleOptions("CfPleat")

    End Sub

    Private Sub chkSFPleat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSFPleat.CheckedChanged

        If bIsLoading Then Exit Sub
        udtStyle.SsBoxPleat = chkSFPleat.Checked
        SetStyleOptions("SsPleat")

    End Sub

    Private Sub chkBeltBack_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBeltBack.CheckedChanged

        If bIsLoading Then Exit Sub
        ' The back and front belt flags are independent, so both can be set at once.
        udtStyle.BeltedBack = chkBeltBack.Checked
        SetStyleOptions("BeltBack")

    End Sub

    Private Sub chkBeltFront_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBeltFront.CheckedChanged

        If bIsLoading Then Exit Sub
        udtStyle.BeltedFront = chkBeltFront.Checked
        SetStyleOptions("BeltFront")

    End Sub

    Private Sub cmbPocket1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPocket1.SelectedIndexChanged, cmbPocket2.SelectedIndexChanged, cmbPocket3.SelectedIndexChanged, cmbPocket4.SelectedIndexChanged

        Dim sPocket As String = ""
        Dim dHt As Double = 0
        Dim dWd As Double = 0
        Dim iTag As Integer

        If bIsLoading Then Exit Sub
        ' The sender's Tag (1 to 4) identifies which pocket combo changed. The same number also
        ' indexes cmbPocketHeight and cmbPocketWidth further down.
        iTag = CType(sender, ComboBoxEdit).Tag
        ' All four pocket selections are copied each time, not only the changed one, so udtStyle
        ' always reflects every combo together.
        udtStyle.Pocket1 = cmbPocket1.SelectedIndex
        udtStyleText.Pocket1 = cmbPocket1.Text
        udtStyle.Pocket2 = cmbPocket2.SelectedIndex
        udtStyleText.Pocket2 = cmbPocket2.Text
        udtStyle.Pocket3 = cmbPocket3.SelectedIndex
        udtStyleText.Pocket3 = cmbPocket3.Text
        udtStyle.Pocket4 = cmbPocket4.SelectedIndex
        udtStyleText.Pocket4 = cmbPocket4.Text

        ' Only the changed combo's text is used to look up default sizes.
        Select Case iTag
            Case 1
                sPocket = cmbPocket1.Text
            Case 2
                sPocket = cmbPocket2.Text
            Case 3
                sPocket = cmbPocket3.Text
            Case 4
                sPocket = cmbPocket4.Text
        End Select

        ' Pocket settings are re-enabled before the defaults are fetched and written into the size
        ' combos.
        EnablePocketSettings()

        ' dHt and dWd start at 0 and are read back after this call as the default height and
        ' width.
        GetDefaultPocketSizes(sPocket, dHt, dWd)


        udtSetting.UPocketHeight = dHt
        udtSetting.UPocketWidth = dWd
        ' The defaults are stored in internal units, then multiplied by dUnits for display. This
        ' reverses the division the size handlers apply when the user edits these combos.
        cmbPocketHeight(iTag).Text = (dHt * udtGlobal.dUnits).ToString
        cmbPocketWidth(iTag).Text = (dWd * udtGlobal.dUnits).ToString

        ' The size combos are refreshed only after the new default text is in place.
        SetComboPocketSize()
        SetComboFlapSize()

        SetStyleOptions("AppliedPockets")

    End Sub

    Private Sub cmbFlap_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPocket5.SelectedIndexChanged, cmbPocket6.SelectedIndexChanged, cmbPocket7.SelectedIndexChanged, cmbPocket8.SelectedIndexChanged

        Dim sFlap As String = ""
        Dim dHt As Double = 0
        Dim dWd As Double = 0
        Dim iTag As Integer

        If bIsLoading Then Exit Sub
        ' Flap combos carry Tags 5 to 8. Those values index the same cmbPocketHeight and
        ' cmbPocketWidth collections, so the flap size combos occupy positions 5 to 8 there.
        iTag = CType(sender, ComboBoxEdit).Tag
        udtStyle.Pocket5 = cmbPocket5.SelectedIndex
        udtStyleText.Pocket5 = cmbPocket5.Text
        udtStyle.Pocket6 = cmbPocket6.SelectedIndex
        udtStyleText.Pocket6 = cmbPocket6.Text
        udtStyle.Pocket7 = cmbPocket7.SelectedIndex
        udtStyleText.Pocket7 = cmbPocket7.Text
        udtStyle.Pocket8 = cmbPocket8.SelectedIndex
        udtStyleText.Pocket8 = cmbPocket8.Text

        Select Case iTag
            Case 5
                sFlap = cmbPocket5.Text
            Case 6
                sFlap = cmbPocket6.Text
            Case 7
                sFlap = cmbPocket7.Text
            Case 8
                sFlap = cmbPocket8.Text
        End Select

        EnablePocketSettings()

        ' Flap defaults come from GetDefaultFlapSizes and go into the flap fields UFLapHeight and
        ' UFlapWidth, not the pocket ones.
        GetDefaultFlapSizes(sFlap, dHt, dWd)

        udtSetting.UFLapHeight = dHt
        udtSetting.UFlapWidth = dWd
        cmbPocketHeight(iTag).Text = (dHt * udtGlobal.dUnits).ToString
        cmbPocketWidth(iTag).Text = (dWd * udtGlobal.dUnits).ToString

        SetComboPocketSize()
        SetComboFlapSize()

        SetStyleOptions("AppliedPockets")

    End Sub

    Private Sub cmbPktHeight(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPktHeight3.SelectedIndexChanged, cmbPktHeight2.SelectedIndexChanged, cmbPktHeight1.SelectedIndexChanged, cmbPktHeight4.SelectedIndexChanged

        If bIsLoading Then Exit Sub

        ' The height combo's Tag must equal its position in cmbPocketHeight, because the text is
        ' read through that index rather than from sender.
        Dim i As Integer = CType(sender, ComboBoxEdit).Tag
        ' Every pocket height combo writes the same single UPocketHeight field. The last edited
        ' combo decides the stored value.
        udtSetting.UPocketHeight = CType(cmbPocketHeight(i).Text, Double) / udtGlobal.dUnits
        SetStyleOptions("PktSize")

    End Sub

    Private Sub cmbFlapHeight(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPktHeight5.SelectedIndexChanged, cmbPktHeight6.SelectedIndexChanged, cmbPktHeight7.SelectedIndexChanged, cmbPktHeight8.SelectedIndexChanged

        If bIsLoading Then Exit Sub

        Dim i As Integer = CType(sender, ComboBoxEdit).Tag
        ' Flap heights also share one field, UFLapHeight, and read through index 5 to 8.
        udtSetting.UFLapHeight = CType(cmbPocketHeight(i).Text, Double) / udtGlobal.dUnits
        SetStyleOptions("FlapSize")

    End Sub

    Private Sub cmbPktWidth(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPktWidth3.SelectedIndexChanged, cmbPktWidth2.SelectedIndexChanged, cmbPktWidth1.SelectedIndexChanged, cmbPktWidth4.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        Dim i As Integer = CType(sender, ComboBoxEdit).Tag

        udtSetting.UPocketWidth = CType(cmbPocketWidth(i).Text, Double) / udtGlobal.dUnits
        ' Width edits go to EnableSettingsByStyle with "PktSize", while height edits go to
        ' SetStyleOptions with the same key.
        EnableSettingsByStyle("PktSize")

    End Sub

    Private Sub cmbFlapWidth(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPktWidth5.SelectedIndexChanged, cmbPktWidth6.SelectedIndexChanged, cmbPktWidth7.SelectedIndexChanged, cmbPktWidth8.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        Dim i As Integer = CType(sender, ComboBoxEdit).Tag
        udtSetting.UFlapWidth = CType(cmbPocketWidth(i).Text, Double) / udtGlobal.dUnits
        ' Flap width follows the pocket width pattern with the key "FlapSize".
        EnableSettingsByStyle("FlapSize")

    End Sub

    Private Sub btnFArmReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFArmReset.Click

        If bIsLoading Then Exit Sub
        ' The stored offsets and the spin edits are both zeroed, so the controls and udtSetting
        ' agree after the reset.
        udtSetting.FChestLevel = 0
        udtSetting.FChestWidth = 0
        seFArmUpDown.Value = 0
        seFArmLeftRight.Value = 0
        ' gbArmholeFlag is shared by the front and back armhole controls. This front reset clears
        ' it even if back offsets remain non-zero.
        gbArmholeFlag = False
        EnableSettingsByStyle("")

    End Sub

    Private Sub btnBArmReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBArmReset.Click

        If bIsLoading Then Exit Sub
        udtSetting.BChestLevel = 0
        udtSetting.BChestWidth = 0
        seBArmUpDown.Value = 0
        seBArmLeftRight.Value = 0
        gbArmholeFlag = False
        EnableSettingsByStyle("")

    End Sub

    Private Sub seFArmUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seFArmUpDown.Click

        If bIsLoading Then Exit Sub
        ' Spin-edit values are stored as shown, without dividing by dUnits. Any edit marks the
        ' armhole as adjusted.
        udtSetting.FChestLevel = seFArmUpDown.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")

    End Sub

    Private Sub seFArmLeftRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seFArmLeftRight.Click

        If bIsLoading Then Exit Sub
        udtSetting.FChestWidth = seFArmLeftRight.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")

    End Sub

    Private Sub seBArmUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seBArmUpDown.Click

        If bIsLoading Then Exit Sub
        ' The back armhole spin edits mirror the front ones and set the same shared flag.
        udtSetting.BChestLevel = seBArmUpDown.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")

    End Sub

    Private Sub seBArmLeftRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seBArmLeftRight.Click

        If bIsLoading Then Exit Sub
        udtSetting.BChestWidth = seBArmLeftRight.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")

    End Sub

    Private Sub btnFNeckReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFNeckReset.Click

        If bIsLoading Then Exit Sub
        ' The neck reset zeroes the front height and width, then clears gbNeckFlag, which the back
        ' neck controls share.
        udtSetting.FNeckHeight = 0
        udtSetting.FNeckWidth = 0
        seFNeckUpDown.Value = 0
        seFNeckLeftRight.Value = 0
        gbNeckFlag = False
        EnableSettingsByStyle("")

    End Sub

    Private Sub btnBNeckReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBNeckReset.Click

        If bIsLoading Then Exit Sub
        udtSetting.BNeckHeight = 0
        udtSetting.BNeckWidth = 0
        seBNeckUpDown.Value = 0
        seBNeckLeftRight.Value = 0
        gbNeckFlag = False
        EnableSettingsByStyle("")

    End Sub

    Private Sub btnFNeckUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seFNeckUpDown.Click

        If bIsLoading Then Exit Sub
        ' Front and back neck edits each set gbNeckFlag. A later reset on either side clears it
        ' for both.
        udtSetting.FNeckHeight = seFNeckUpDown.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")

    End Sub

    Private Sub btnBNeckUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seBNeckUpDown.Click

        If bIsLoading Then Exit Sub
        udtSetting.BNeckHeight = seBNeckUpDown.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")

    End Sub

    Private Sub btnFNeckLeftRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seFNeckLeftRight.Click

        If bIsLoading Then Exit Sub
        udtSetting.FNeckWidth = seFNeckLeftRight.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")

    End Sub

    Private Sub btnBNeckLeftRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seBNeckLeftRight.Click

        If bIsLoading Then Exit Sub
        udtSetting.BNeckWidth = seBNeckLeftRight.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")

    End Sub

    Private Sub ToolbarButtons(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbZoomWin.ItemClick, tbZoomAll.ItemClick, tbSave.ItemClick, tbPrint.ItemClick,
            tbHome.ItemClick, tbHelp.ItemClick, tbGuideSheet.ItemClick, tbFullScreen.ItemClick, tbEase.ItemClick, tbDefaults.ItemClick, tbDecimal.ItemClick, tbCharts.ItemClick, tbSloper.ItemClick

        ' The toolbar item's Tag selects the action inside GarmentToolbars, so one handler serves
        ' every toolbar button listed.
        GarmentToolbars(e.Item.Tag)

    End Sub

    Private Sub mnuGarments_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnJumpsuits.ItemClick, btnDresses.ItemClick, btnBlouses.ItemClick, btnSkirts.ItemClick, btnPants.ItemClick, btnAccessories.ItemClick, btnFitGarments.ItemClick

        ' giGarmentType is overwritten before the check. Choosing the gtTop entry leaves it set
        ' but skips GarmentChanged.
        giGarmentType = e.Item.Tag
        If giGarmentType = gtTop Then Exit Sub
        GarmentChanged()

    End Sub

    ''' <summary>
    ''' The handler is named for SelectedIndexChanged but is wired to the list's Click event.
    ''' </summary>
    Private Sub lstMainStyles_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstMainStyles.Click

        If bIsLoading Then Exit Sub
        ' Pending window messages are processed first. gActiveCAD is then hidden while the style
        ' is changed and shown again at the end.
        Application.DoEvents()
        gActiveCAD.Visible = False

        udtStyleText.UStyle = lstMainStyles.Text
        ' The selected text and the garment type are passed with udtStyle.UStyle as the third
        ' argument before SetStyleOptions is called with "Style".
        GetMainStyleTag(udtStyle.sGarmentType, udtStyleText.UStyle, udtStyle.UStyle)
        SetStyleOptions("Style")

        ' The main form's status bar shows the chosen style's display text through the My.Forms
        ' default instance.
        My.Forms.frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.UStyle

        gActiveCAD.Visible = True

    End Sub



End Class
