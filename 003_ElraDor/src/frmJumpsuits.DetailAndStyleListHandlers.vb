' Event handlers that copy each detail, pocket, armhole, neckline and style-list choice on the
' jumpsuit form into the shared udtSetting, udtStyle and udtStyleText records. Each handler then
' hands control to SetStyleOptions or EnableSettingsByStyle with a key naming what changed.
' Measurement combos are read in display units and divided by udtGlobal.dUnits before they are
' stored, and the pocket handlers multiply by the same factor when they write defaults back, so
' the two steps undo each other. Each group of option buttons shares one handler, which takes the
' stored value from the clicked CheckEdit's Tag and, in most groups, its label from Text. Pocket
' and flap combos are told apart by a Tag that also serves as the index into cmbPocketHeight and
' cmbPocketWidth.
Imports CADEngineCameo.NET

Partial Public Class frmJumpsuits
	Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Converts the knee width shown in display units to the stored value. Text is converted to
	''' Double and divided by dUnits, so with dUnits 2 a shown "10" is stored as 5. Text that cannot
	''' be converted to a number throws at the division. The same read, divide and refresh pattern
	''' repeats in the measurement combos below.
	''' </summary>
	Private Sub cmbKneeWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbKneeWidth.SelectedIndexChanged
		' Returning while bIsLoading is set keeps controls that code fills during load from
		' writing intermediate values into udtSetting.
		If bIsLoading Then Exit Sub
		udtSetting.KneeCir = cmbKneeWidth.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	Private Sub cmbKneeDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbKneeDepth.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.KneeDepth = cmbKneeDepth.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	Private Sub cmbCuffWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbCuffWidth.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.PantCuffWidth = cmbCuffWidth.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	''' <summary>
	''' Handles cmbFlounceWidth even though the method name says ruffle. The value goes to
	''' RuffleWidth, and the refresh key is "RuffleWidth" rather than the blank key most combos
	''' pass.
	''' </summary>
	Private Sub cmbRuffleWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbFlounceWidth.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.RuffleWidth = cmbFlounceWidth.Text / udtGlobal.dUnits
		EnableSettingsByStyle("RuffleWidth")
	End Sub

	Private Sub cmbCrotchEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbCrotchEase.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.CrotchEase = cmbCrotchEase.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	''' <summary>
	''' Checkbox handlers store Checked directly as a Boolean, with no unit conversion, and pass
	''' SetStyleOptions the key of the option that changed.
	''' </summary>
	Private Sub chkFWaistPleats_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		chkFWaistPleats.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.FWaistPleats = chkFWaistPleats.Checked
		SetStyleOptions("FWaistPleats")
	End Sub

	Private Sub chkBWaistPleats_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		chkBWaistPleats.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.BWaistPleats = chkBWaistPleats.Checked
		SetStyleOptions("BWaistPleats")
	End Sub

	Private Sub cmbBTorsoDartPosition_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbBTorsoDartPos.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.BTorsoDartPosition = cmbBTorsoDartPos.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	''' <summary>
	''' One handler serves all five front dart buttons. Each CheckEdit's Tag carries the dart count
	''' to store, converted implicitly from Object, so the stored count comes from the Tag, not from
	''' the button's name.
	''' </summary>
	Private Sub optFTorsoDartsBtns(ByVal sender As Object, ByVal e As EventArgs) Handles optFTorsoDarts4.Click, _
		optFTorsoDarts3.Click, optFTorsoDarts2.Click, optFTorsoDarts1.Click, optFTorsoDarts0.Click
		udtStyle.NumFTorsoDarts = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag
		SetStyleOptions("NumFTorsoDarts")
	End Sub

	''' <summary>
	''' Mirrors the front-dart handler for the back torso and writes NumBTorsoDarts.
	''' </summary>
	Private Sub optBackTorsoDartBtns(ByVal sender As Object, ByVal e As EventArgs) Handles optBTorsoDarts4.Click, _
		optBTorsoDarts3.Click, optBTorsoDarts2.Click, optBTorsoDarts1.Click, optBTorsoDarts0.Click
		udtStyle.NumBTorsoDarts = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag
		SetStyleOptions("NumBTorsoDarts")
	End Sub

	Private Sub cmbPktOpen_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbPktOpen.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.PktOpen = cmbPktOpen.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub


	Private Sub cmbPktDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbPktDepth.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.PktDepth = cmbPktDepth.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	Private Sub cmbPktBag_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbPktBag.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.BagDepth = cmbPktBag.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	''' <summary>
	''' Stores both the code from Tag and the visible label from Text. Both are read from the same
	''' clicked button, so udtStyle and udtStyleText stay matched. optHemCasing10 belongs to this
	''' group, so its Tag sets the hemline value the same way as the others.
	''' </summary>
	Private Sub optHem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optHem8.Click, _
		optHem7.Click, optHem6.Click, optHem5.Click, optHem4.Click, optHem3.Click, optHem2.Click, optHem1.Click, _
		optHemCasing10.Click, optHem0.Click
		udtStyle.PantsHemline = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag
		udtStyleText.PantsHemline = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
		SetStyleOptions("HemTreatment")
	End Sub

	Private Sub optPantCut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optCrotchCut3.Click, _
		optCrotchCut2.Click, optCrotchCut1.Click
		udtStyle.CrotchCut = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag
		udtStyleText.CrotchCut = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
		SetStyleOptions("PantCrotchCut")
	End Sub

	Private Sub optMidriffStyle1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optMidriffStyle4.Click, _
		optMidriffStyle3.Click, optMidriffStyle2.Click, optMidriffStyle1.Click
		udtStyle.MidriffStyle = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag
		udtStyleText.MidriffStyle = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
		SetStyleOptions("MidriffStyle")
	End Sub

	''' <summary>
	''' Besides storing the flag, this enables the band width and height combos only while a collar
	''' band is on.
	''' </summary>
	Private Sub chkCollarBand_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		chkCollarBand.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.CollarBand = chkCollarBand.Checked
		cmbCollarBandWidth.Enabled = udtStyle.CollarBand
		cmbCollarBandHeight.Enabled = udtStyle.CollarBand
		SetStyleOptions("")
	End Sub

	Private Sub cmbCollarBandWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbCollarBandWidth.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.CollarBandWidth = cmbCollarBandWidth.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	Private Sub chkFrontYoke_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		chkFYoke.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.FYoke = chkFYoke.Checked
		SetStyleOptions("FYokes")
	End Sub

	Private Sub chkBackYoke_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		chkBYoke.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.BYoke = chkBYoke.Checked
		SetStyleOptions("BYokes")
	End Sub

	Private Sub optYokeSeam_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optYokeSeam5.Click, _
		optYokeSeam4.Click, optYokeSeam3.Click, optYokeSeam2.Click, optYokeSeam1.Click
		udtStyle.YokeSeam = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag
		udtStyleText.YokeSeam = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
		SetStyleOptions("YokeSeams")
	End Sub

	Private Sub optYokeStyle1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optYokeStyle4.Click, _
		optYokeStyle3.Click, optYokeStyle2.Click, optYokeStyle1.Click
		udtStyle.YokeStyle = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag
		udtStyleText.YokeStyle = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
		SetStyleOptions("YokeSeamStyles")
	End Sub

	''' <summary>
	''' The two inset buttons follow the Tag-and-Text pattern and refresh with the "InsetPanel" key.
	''' </summary>
	Private Sub optInset(ByVal sender As Object, ByVal e As EventArgs) Handles optInset1.Click, optInset2.Click
		udtStyle.InsetPanel = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag
		udtStyleText.InsetPanel = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
		SetStyleOptions("InsetPanel")
	End Sub

	Private Sub chkRuching_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		chkRuching.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.Ruching = chkRuching.Checked
		EnableSettingsByStyle("")
	End Sub

	Private Sub cmbYokeGathers_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbYokeGathers.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.YokeGathers = cmbYokeGathers.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	''' <summary>
	''' Stores SelectedIndex, which is a list position rather than a measurement, so there is no
	''' dUnits division. The index is -1 when nothing is selected. The text goes to
	''' udtStyleText.StretchFactor.
	''' </summary>
	Private Sub cmbStretch_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbStretch.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.StretchType = cmbStretch.SelectedIndex
		udtStyleText.StretchFactor = cmbStretch.Text
		EnableSettingsByStyle("StretchType")
	End Sub

	Private Sub optWaistFit(ByVal sender As Object, ByVal e As EventArgs) Handles optWaistFit3.Click, _
		optWaistFit2.Click, optWaistFit1.Click
		udtStyle.WaistFit = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag
		udtStyleText.WaistFit = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
		SetStyleOptions("WaistFit")
	End Sub

	''' <summary>
	''' Bra size text is stored in BustCupAdj as shown, without the dUnits division the measurement
	''' combos apply.
	''' </summary>
	Private Sub cmbBraSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbBraSize.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.BustCupAdj = cmbBraSize.Text
		EnableSettingsByStyle("")
	End Sub

	Private Sub PanelBtns(ByVal sender As Object, ByVal e As EventArgs) Handles optPanel2.Click, optPanel1.Click, _
		optPanel0.Click
		udtStyle.PanelStyle = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag
		udtStyleText.PanelStyle = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
		SetStyleOptions("PanelStyle")
	End Sub

	''' <summary>
	''' Gusset and placket checkboxes refresh with the blank key.
	''' </summary>
	Private Sub chkPantGusset_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		chkPantGusset.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.PantGusset = chkPantGusset.Checked
		SetStyleOptions("")
	End Sub

	Private Sub chkSleeveGusset_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		chkSleeveGusset.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.SleeveGusset = chkSleeveGusset.Checked
		SetStyleOptions("")
	End Sub

	''' <summary>
	''' Stores SleeveDetachable but refreshes with the "SleeveConvertible" key.
	''' </summary>
	Private Sub chkDetachable_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		chkDetachable.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.SleeveDetachable = chkDetachable.Checked
		SetStyleOptions("SleeveConvertible")
	End Sub

	Private Sub chkShoulderPlacket_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		chkShoulderPlacket.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.ShoulderPlacket = chkShoulderPlacket.Checked
		SetStyleOptions("")
	End Sub

	Private Sub cmbCollarBandHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbCollarBandHeight.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.CollarBandHeight = cmbCollarBandHeight.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	Private Sub cmbPantHemMove_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		cmbPantHemMove.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.PantHemMove = cmbPantHemMove.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub


	''' <summary>
	''' Shared by the four pocket combos. On every change all four selections are copied into
	''' udtStyle and udtStyleText, not just the sender's, so the records match every combo. The
	''' sender's Tag, expected to be 1 to 4, chooses which pocket's name is looked up for default
	''' sizes and which size combos receive them.
	''' </summary>
	Private Sub cmbPocket1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPocket4.SelectedIndexChanged, _
		cmbPocket3.SelectedIndexChanged, cmbPocket2.SelectedIndexChanged, cmbPocket1.SelectedIndexChanged
		Dim I As Integer
		Dim sPocket As String = ""


		Dim dHeight As Double = 0
		Dim dWidth As Double = 0

		If bIsLoading Then Exit Sub
		' Tag is converted implicitly to Integer. It must equal the combo's number, because it
		' drives the Select Case and is also the index into cmbPocketHeight and cmbPocketWidth.
		I = DirectCast(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag()
		udtStyle.Pocket1 = cmbPocket1.SelectedIndex
		udtStyleText.Pocket1 = cmbPocket1.Text
		udtStyle.Pocket2 = cmbPocket2.SelectedIndex
		udtStyleText.Pocket2 = cmbPocket2.Text
		udtStyle.Pocket3 = cmbPocket3.SelectedIndex
		udtStyleText.Pocket3 = cmbPocket3.Text
		udtStyle.Pocket4 = cmbPocket4.SelectedIndex
		udtStyleText.Pocket4 = cmbPocket4.Text

		Select Case I
			Case 1
				sPocket = cmbPocket1.Text
			Case 2
				sPocket = cmbPocket2.Text
			Case 3
				sPocket = cmbPocket3.Text
			Case 4
				sPocket = cmbPocket4.Text
		End Select


		' EnablePocketSettings runs before the defaults are fetched and written into the size
		' combos.
		EnablePocketSettings()
		' dHeight and dWidth start at 0 and are read after this call, so the stored and displayed
		' defaults are whatever values it leaves in them.
		GetDefaultPocketSizes(sPocket, dHeight, dWidth)
		' Worked example: a default height of 3 with dUnits 2 is stored as 3 and shown as "6".
		' cmbPktHeight later reads "6" back and divides it to 3 again.
		udtSetting.UPocketHeight = dHeight
		udtSetting.UPocketWidth = dWidth
		' The combo for the pocket that changed shows the default size times dUnits, the factor
		' used when reading it back.
		cmbPocketHeight(I).Text = (dHeight * udtGlobal.dUnits).ToString
		cmbPocketWidth(I).Text = (dWidth * udtGlobal.dUnits).ToString
		' The size combos are refreshed only after the chosen pocket's defaults are in place. The
		' style is then rebuilt with the "AppliedPockets" key.
		SetComboPocketSize()
		SetComboFlapSize()

		SetStyleOptions("AppliedPockets")

	End Sub

	''' <summary>
	''' Same pattern as the pocket handler, for combos 5 to 8. Defaults come from
	''' GetDefaultFlapSizes and go into UFLapHeight and UFlapWidth, and the size combos at indexes 5
	''' to 8 show them in display units.
	''' </summary>
	Private Sub cmbFlap_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPocket8.SelectedIndexChanged, _
		cmbPocket7.SelectedIndexChanged, cmbPocket6.SelectedIndexChanged, cmbPocket5.SelectedIndexChanged
		Dim I As Integer
		Dim sPocket As String = ""

		Dim dHeight As Double = 0
		Dim dWidth As Double = 0


		If bIsLoading Then Exit Sub
		I = DirectCast(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag()
		udtStyle.Pocket5 = cmbPocket5.SelectedIndex
		udtStyleText.Pocket5 = cmbPocket5.Text
		udtStyle.Pocket6 = cmbPocket6.SelectedIndex
		udtStyleText.Pocket6 = cmbPocket6.Text
		udtStyle.Pocket7 = cmbPocket7.SelectedIndex
		udtStyleText.Pocket7 = cmbPocket7.Text
		udtStyle.Pocket8 = cmbPocket8.SelectedIndex
		udtStyleText.Pocket8 = cmbPocket8.Text

		Select Case I
			Case 5
				sPocket = cmbPocket5.Text
			Case 6
				sPocket = cmbPocket6.Text
			Case 7
				sPocket = cmbPocket7.Text
			Case 8
				sPocket = cmbPocket8.Text
		End Select


		EnablePocketSettings()
		GetDefaultFlapSizes(sPocket, dHeight, dWidth)
		udtSetting.UFLapHeight = dHeight
		udtSetting.UFlapWidth = dWidth
		cmbPocketHeight(I).Text = (dHeight * udtGlobal.dUnits).ToString
		cmbPocketWidth(I).Text = (dWidth * udtGlobal.dUnits).ToString
		SetComboPocketSize()
		SetComboFlapSize()


		SetStyleOptions("AppliedPockets")


	End Sub

	''' <summary>
	''' The sender's Tag picks the matching entry of cmbPocketHeight, whose text is divided by
	''' dUnits into UPocketHeight. Only this one height field exists, so it holds the height of
	''' whichever pocket was edited last.
	''' </summary>
	Private Sub cmbPktHeight(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPktHeight1.SelectedIndexChanged, _
		cmbPktHeight2.SelectedIndexChanged, cmbPktHeight3.SelectedIndexChanged, cmbPktHeight4.SelectedIndexChanged
		Dim I As Integer
		If bIsLoading Then Exit Sub
		I = DirectCast(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag()
		udtSetting.UPocketHeight = cmbPocketHeight(I).Text / udtGlobal.dUnits
		SetStyleOptions("PktSize")

	End Sub

	''' <summary>
	''' Flap heights use indexes 5 to 8 and store into the single UFLapHeight field.
	''' </summary>
	Private Sub cmbFlapHeight(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPktHeight8.SelectedIndexChanged, _
		cmbPktHeight7.SelectedIndexChanged, cmbPktHeight6.SelectedIndexChanged, cmbPktHeight5.SelectedIndexChanged
		Dim I As Integer
		If bIsLoading Then Exit Sub
		I = DirectCast(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag()
		udtSetting.UFLapHeight = cmbPocketHeight(I).Text / udtGlobal.dUnits
		SetStyleOptions("FlapSize")
	End Sub

	''' <summary>
	''' Width changes refresh through EnableSettingsByStyle with the "PktSize" key, while height
	''' changes go through SetStyleOptions with the same key.
	''' </summary>
	Private Sub cmbPktWidth(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPktWidth1.SelectedIndexChanged, _
		cmbPktWidth2.SelectedIndexChanged, cmbPktWidth3.SelectedIndexChanged, cmbPktWidth4.SelectedIndexChanged

		Dim I As Integer
		If bIsLoading Then Exit Sub
		I = DirectCast(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag()
		udtSetting.UPocketWidth = cmbPocketWidth(I).Text / udtGlobal.dUnits
		EnableSettingsByStyle("PktSize")

	End Sub

	''' <summary>
	''' Flap widths use indexes 5 to 8 and store into UFlapWidth.
	''' </summary>
	Private Sub cmbFlapWidth(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPktWidth8.SelectedIndexChanged, _
		cmbPktWidth7.SelectedIndexChanged, cmbPktWidth6.SelectedIndexChanged, cmbPktWidth5.SelectedIndexChanged
		Dim I As Integer
		If bIsLoading Then Exit Sub
		I = DirectCast(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag()
		udtSetting.UFlapWidth = cmbPocketWidth(I).Text / udtGlobal.dUnits
		EnableSettingsByStyle("FlapSize")
	End Sub

	''' <summary>
	''' Zeroes both front chest adjustments and their spin edits together, so the stored values and
	''' the controls agree. The spin edits' handlers listen to Click, so setting Value here does not
	''' re-enter them.
	''' </summary>
	Private Sub btnFArmReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFArmReset.Click
		If bIsLoading Then Exit Sub
		udtSetting.FChestLevel = 0
		udtSetting.FChestWidth = 0
		seFArmUpDown.Value = 0
		seFArmLeftRight.Value = 0
		' gbArmholeFlag is one flag shared by the front and back armholes, and either reset sets
		' it False.
		gbArmholeFlag = False
		EnableSettingsByStyle("")
	End Sub

	Private Sub btnBArmReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBArmReset.Click
		If bIsLoading Then Exit Sub
		udtSetting.BChestLevel = 0
		udtSetting.BChestWidth = 0
		seBArmUpDown.Value = 0
		seBArmLeftRight.Value = 0
		gbArmholeFlag = False
		EnableSettingsByStyle("")
	End Sub

	''' <summary>
	''' Spin edit values are copied as they are, without dUnits conversion. Any click marks the
	''' armhole as adjusted through gbArmholeFlag.
	''' </summary>
	Private Sub seFArmUpDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles seFArmUpDown.Click
		If bIsLoading Then Exit Sub

		udtSetting.FChestLevel = seFArmUpDown.Value
		gbArmholeFlag = True
		EnableSettingsByStyle("")

	End Sub

	Private Sub seFArmLeftRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles seFArmLeftRight.Click
		If bIsLoading Then Exit Sub
		udtSetting.FChestWidth = seFArmLeftRight.Value
		gbArmholeFlag = True
		EnableSettingsByStyle("")
	End Sub

	Private Sub seBArmUpDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles seBArmUpDown.Click
		If bIsLoading Then Exit Sub
		udtSetting.BChestLevel = seBArmUpDown.Value
		gbArmholeFlag = True
		EnableSettingsByStyle("")

	End Sub

	Private Sub seBArmLeftRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles seBArmLeftRight.Click
		If bIsLoading Then Exit Sub
		udtSetting.BChestWidth = seBArmLeftRight.Value
		gbArmholeFlag = True
		EnableSettingsByStyle("")
	End Sub

	''' <summary>
	''' Neck resets work like the armhole resets: stored offsets and spin edits go to zero, and the
	''' shared gbNeckFlag is cleared.
	''' </summary>
	Private Sub btnFNeckReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFNeckReset.Click
		If bIsLoading Then Exit Sub
		udtSetting.FNeckHeight = 0
		udtSetting.FNeckWidth = 0
		seFNeckUpDown.Value = 0
		seFNeckLeftRight.Value = 0
		gbNeckFlag = False
		EnableSettingsByStyle("")

	End Sub

	Private Sub btnBNeckReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBNeckReset.Click
		If bIsLoading Then Exit Sub
		udtSetting.BNeckHeight = 0
		udtSetting.BNeckWidth = 0
		seBNeckUpDown.Value = 0
		seBNeckLeftRight.Value = 0
		gbNeckFlag = False
		EnableSettingsByStyle("")
	End Sub

	''' <summary>
	''' Each neck spin edit click copies its value unchanged and sets gbNeckFlag.
	''' </summary>
	Private Sub btnFNeckUpDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles seFNeckUpDown.Click
		If bIsLoading Then Exit Sub
		udtSetting.FNeckHeight = seFNeckUpDown.Value
		gbNeckFlag = True
		EnableSettingsByStyle("")
	End Sub

	Private Sub btnBNeckUpDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles seBNeckUpDown.Click
		If bIsLoading Then Exit Sub
		udtSetting.BNeckHeight = seBNeckUpDown.Value
		gbNeckFlag = True
		EnableSettingsByStyle("")
	End Sub

	Private Sub btnFNeckLeftRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles seFNeckLeftRight.Click
		If bIsLoading Then Exit Sub
		udtSetting.FNeckWidth = seFNeckLeftRight.Value
		gbNeckFlag = True
		EnableSettingsByStyle("")
	End Sub

	Private Sub btnBNeckLeftRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles seBNeckLeftRight.Click
		If bIsLoading Then Exit Sub
		udtSetting.BNeckWidth = seBNeckLeftRight.Value
		gbNeckFlag = True
		EnableSettingsByStyle("")

	End Sub


	''' <summary>
	''' Every toolbar item goes through this one handler, and the item's Tag selects the action in
	''' GarmentToolbars.
	''' </summary>
	Private Sub ToolbarButtons(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles _
		tbHome.ItemClick, tbCharts.ItemClick, tbDefaults.ItemClick, tbGuideSheet.ItemClick, tbSloper.ItemClick, _
		tbZoomAll.ItemClick, tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, _
		tbSave.ItemClick, tbPrint.ItemClick, tbHelp.ItemClick
		GarmentToolbars(e.Item.Tag)
	End Sub

	''' <summary>
	''' The clicked item's Tag becomes the global garment type. GarmentChanged runs only when that
	''' type is not gtJumpsuit, so choosing Jumpsuits here only sets giGarmentType.
	''' </summary>
	Private Sub mnuGarments_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
		Handles btnFitGarments.ItemClick, btnBlouses.ItemClick, btnDresses.ItemClick, btnJumpsuits.ItemClick, btnSkirts.ItemClick, btnPants.ItemClick, btnAccessories.ItemClick

		giGarmentType = e.Item.Tag
		If giGarmentType <> gtJumpsuit Then
			GarmentChanged()
		End If
	End Sub

	''' <summary>
	''' Runs on Click of the main style list. The CAD view is hidden while the style is looked up
	''' and rebuilt, then shown again, and DoEvents first lets queued UI messages finish.
	''' GetMainStyleTag receives the garment type, the chosen text and udtStyle.UStyle, and it runs
	''' before SetStyleOptions with the "Style" key.
	''' </summary>
	Private Sub lstMainStyles_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		lstMainStyles.Click

		If bIsLoading Then Exit Sub
		Application.DoEvents()
		gActiveCAD.Visible = False
		udtStyleText.UStyle = lstMainStyles.Text
		GetMainStyleTag(udtStyle.sGarmentType, udtStyleText.UStyle, udtStyle.UStyle)
		SetStyleOptions("Style")
		' The status bar on frmMain shows the chosen style name.
		frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.UStyle
		gActiveCAD.Visible = True

	End Sub

	''' <summary>
	''' bDoSort is True, so the Select Case sorts the four lists ascending when chkSort is checked
	''' and sets them unsorted otherwise. gbSortAlphabet keeps the choice globally.
	''' </summary>
	Private Sub chkSort_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
		Handles chkSort.ItemClick
		Const bDoSort As Boolean = True
		If bIsLoading Then Exit Sub
		gbSortAlphabet = chkSort.Checked
		Select Case gbSortAlphabet
			Case bDoSort
				lstFNeckStyles.SortOrder = SortOrder.Ascending
				lstCollarStyles.SortOrder = SortOrder.Ascending
				lstSleeveStyles.SortOrder = SortOrder.Ascending
				lstSleeveCuffs.SortOrder = SortOrder.Ascending
			Case Else
				lstFNeckStyles.SortOrder = SortOrder.None
				lstCollarStyles.SortOrder = SortOrder.None
				lstSleeveStyles.SortOrder = SortOrder.None
				lstSleeveCuffs.SortOrder = SortOrder.None
		End Select

		' Every style list is reloaded after the sort change, including the main and back-neckline
		' lists whose SortOrder is not set here. The cuff list is reloaded with its current
		' Enabled state.
		LoadMainStylesListBox(udtStyle.sGarmentType)
		LoadFrontNecklinesListBox()
		LoadBackNecklinesListBox()
		LoadCollarsListBox()
		LoadSleevesListBox()
		LoadSleeveCuffsListBox(lstSleeveCuffs.Enabled)

	End Sub

	''' <summary>
	''' Stores the clicked front neckline text. GetFrontNeckTag, called with no arguments, runs
	''' before SetStyleOptions with the "FNeck" key.
	''' </summary>
	Private Sub lstFNeckStyles_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		lstFNeckStyles.Click

		If bIsLoading Then Exit Sub
		udtStyleText.FNeckline = lstFNeckStyles.Text
		GetFrontNeckTag()
		SetStyleOptions("FNeck")


	End Sub

	''' <summary>
	''' Back neckline counterpart, using GetBackNeckTag and the "BNeck" key.
	''' </summary>
	Private Sub lstBackNecklines_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		lstBNeckStyles.Click

		If bIsLoading Then Exit Sub
		udtStyleText.BNeckline = lstBNeckStyles.Text
		GetBackNeckTag()
		SetStyleOptions("BNeck")

	End Sub


	''' <summary>
	''' Stores the sleeve text and looks up its tag before rebuilding with the "SleeveStyle" key.
	''' </summary>
	Private Sub lstSleeveStyles_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		lstSleeveStyles.Click

		If bIsLoading Then Exit Sub
		udtStyleText.SleeveStyle = lstSleeveStyles.Text
		GetSleeveTag()
		SetStyleOptions("SleeveStyle")
		' gdCapDiff is read after SetStyleOptions, so the label shows its value as it stands after
		' the rebuild, rounded to one decimal. Math.Round rounds halves to even by default, so
		' 0.25 shows as 0.2 and 0.75 as 0.8.
		lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString

	End Sub

	''' <summary>
	''' Cuff counterpart, using GetSleeveCuffTag and the "SleeveCuffs" key.
	''' </summary>
	Private Sub lstSleeveCuffs_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
		lstSleeveCuffs.Click

		If bIsLoading Then Exit Sub
		udtStyleText.SleeveCuff = lstSleeveCuffs.Text
		GetSleeveCuffTag()
		SetStyleOptions("SleeveCuffs")

	End Sub

End Class
