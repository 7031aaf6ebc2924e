' Event handlers that copy the user's garment choices from the form's controls into three shared
' records. udtStyle holds the chosen codes and flags, udtStyleText holds the matching display
' labels, and udtSetting holds measurements converted out of display units through
' udtGlobal.dUnits. After each change, the handler calls SetStyleOptions or EnableSettingsByStyle
' with a key string so the form and pattern can update for that change. Most checkbox, combo and
' spinner handlers test bIsLoading first, so filling the controls during loading does not write
' back into the records. Toolbar and menu items are routed by their Tag values to GarmentToolbars
' or GarmentChanged.
#Region " Imports "

Imports DevExpress.Drawing
Imports DevExpress.Drawing.Printing
Imports DevExpress.Pdf
Imports DevExpress.Printing.Core.PdfExport
Imports DevExpress.Utils.PropertyGridTools
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports System.Drawing.Imaging
Imports System.Resources

Imports System.Data.SqlServerCe
Imports System.Data.SqlTypes

#End Region

Partial Public Class frmDresses
	Inherits DevExpress.XtraEditors.XtraForm

#Region " Style Options "
	''' <summary>
	''' Shared by both gore options: the clicked CheckEdit's Tag is the numeric gore count and its
	''' Text is the label kept for display. Every option group below follows the same pattern of Tag
	''' to udtStyle, Text to udtStyleText, then a refresh keyed to the group.
	''' </summary>
	Private Sub optGores1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optGores2.Click, optGores1.Click
		If True Then
			udtStyle.NumGores = CInt(CType(eventSender, CheckEdit).Tag)
			udtStyleText.NumGores = CType(eventSender, CheckEdit).Text
			' The front and back waist dart counts follow the gore count, so choosing gores
			' overwrites any earlier dart counts. For example, a Tag of 4 sets NumGores,
			' NumFWaistDarts and NumBWaistDarts all to 4.
			udtStyle.NumFWaistDarts = udtStyle.NumGores
			udtStyle.NumBWaistDarts = udtStyle.NumGores
			SetStyleOptions("SkirtGores")
		End If
	End Sub
	Private Sub optInsetPleats1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optInsetPleats2.Click, optInsetPleats1.Click
		If True Then
			udtStyle.InsetPleats = CInt(CType(eventSender, CheckEdit).Tag)
			udtStyleText.InsetPleats = CType(eventSender, CheckEdit).Text
			SetStyleOptions("InsetPleats")
		End If
	End Sub
	''' <summary>
	''' The three tier options share this handler, and the chosen CheckEdit's Tag decides NumTiers.
	''' </summary>
	Private Sub optTiers1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optTiers3.Click, optTiers2.Click, optTiers1.Click
		If True Then
			udtStyle.NumTiers = CInt(CType(eventSender, CheckEdit).Tag)
			udtStyleText.NumTiers = CType(eventSender, CheckEdit).Text
			SetStyleOptions("NumTiers")
		End If
	End Sub
	''' <summary>
	''' Checkbox handlers store the Checked state directly as a Boolean. They return early while
	''' bIsLoading is set, so programmatic loading of the checkbox does not trigger a refresh.
	''' </summary>
	Private Sub chkFWaistPleats_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkFWaistPleats.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.FWaistPleats = chkFWaistPleats.Checked
		SetStyleOptions("FWaistPleats")
	End Sub
	Private Sub chkBWaistPleats_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkBWaistPleats.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.BWaistPleats = chkBWaistPleats.Checked
		SetStyleOptions("BWaistPleats")
	End Sub
	Private Sub cmbBTorsoDartPosition_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbBTorsoDartPos.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		' The combo shows the value in display units, and dividing by udtGlobal.dUnits stores it
		' in the units udtSetting uses. With dUnits = 2, choosing "3" stores 1.5. The
		' String-to-number conversion is implicit, so text that is not numeric raises a cast
		' exception.
		udtSetting.BTorsoDartPosition = cmbBTorsoDartPos.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub
	Private Sub cmbPktOpen_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbPktOpen.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.PktOpen = cmbPktOpen.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	Private Sub cmbPktDepth_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbPktDepth.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.PktDepth = cmbPktDepth.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub
	Private Sub cmbPktBag_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbPktBag.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.BagDepth = cmbPktBag.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub
	''' <summary>
	''' The centre-front and centre-back waist depth combos use the same display-to-stored unit
	''' conversion as the other size combos.
	''' </summary>
	Private Sub cmbCfWaistDepth_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbCfWaistDepth.SelectedIndexChanged
		udtSetting.CfWaistDepth = cmbCfWaistDepth.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub
	Private Sub cmbCbWaistDepth_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbCbWaistDepth.SelectedIndexChanged
		udtSetting.CbWaistDepth = cmbCbWaistDepth.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub
	''' <summary>
	''' The collar band width and height combos are only editable while a collar band is selected.
	''' They are enabled or disabled before the refresh, so the refresh sees the new state.
	''' </summary>
	Private Sub chkCollarBand_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkCollarBand.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.CollarBand = chkCollarBand.Checked
		cmbCollarBandWidth.Enabled = udtStyle.CollarBand
		cmbCollarBandHeight.Enabled = udtStyle.CollarBand
		SetStyleOptions("")
	End Sub
	Private Sub cmbCollarBandWidth_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbCollarBandWidth.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.CollarBandWidth = cmbCollarBandWidth.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub
	Private Sub chkFrontYoke_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkFYoke.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.FYoke = chkFYoke.Checked
		SetStyleOptions("FYokes")
	End Sub
	Private Sub chkBackYoke_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkBYoke.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.BYoke = chkBYoke.Checked
		SetStyleOptions("BYokes")
	End Sub
	''' <summary>
	''' All five yoke seam options route here through Click, and the clicked control's Tag becomes
	''' the YokeSeam code.
	''' </summary>
	Private Sub optYokeSeam_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optYokeSeam5.Click, optYokeSeam4.Click, optYokeSeam3.Click, optYokeSeam2.Click, optYokeSeam1.Click
		If True Then
			udtStyle.YokeSeam = CInt(CType(eventSender, CheckEdit).Tag)
			udtStyleText.YokeSeam = CType(eventSender, CheckEdit).Text
			SetStyleOptions("YokeSeams")
		End If
	End Sub
	Private Sub optYokeStyle1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optYokeStyle4.Click, optYokeStyle3.Click, optYokeStyle2.Click, optYokeStyle1.Click
		If True Then
			udtStyle.YokeStyle = CInt(CType(eventSender, CheckEdit).Tag)
			udtStyleText.YokeStyle = CType(eventSender, CheckEdit).Text
			SetStyleOptions("YokeSeamStyles")
		End If
	End Sub
	Private Sub optWrapShape_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optWrapShape6.Click, optWrapShape5.Click, optWrapShape4.Click, optWrapShape3.Click, optWrapShape2.Click, optWrapShape1.Click
		If True Then
			udtStyle.SkirtWrapShape = CInt(CType(eventSender, CheckEdit).Tag)
			udtStyleText.SkirtWrapShape = CType(eventSender, CheckEdit).Text
			SetStyleOptions("SkirtWrapShape")
		End If
	End Sub
	Private Sub optFlounce1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optFlounce5.Click, optFlounce4.Click, optFlounce3.Click, optFlounce2.Click, optFlounce1.Click
		If True Then
			udtStyle.SkirtFlounce = CInt(CType(eventSender, CheckEdit).Tag)
			udtStyleText.SkirtFlounce = CType(eventSender, CheckEdit).Text
			SetStyleOptions("SkirtFlounce")
		End If
	End Sub
	Private Sub optMidriffStyle1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optMidriffStyle4.Click, optMidriffStyle3.Click, optMidriffStyle2.Click, optMidriffStyle1.Click
		If True Then
			udtStyle.MidriffStyle = CInt(CType(eventSender, CheckEdit).Tag)
			udtStyleText.MidriffStyle = CType(eventSender, CheckEdit).Text
			SetStyleOptions("MidriffStyle")
		End If
	End Sub

	''' <summary>
	''' The front waist style options are handled on Click, and this handler has no bIsLoading test.
	''' The Tag and Text are stored exactly as in the other option groups.
	''' </summary>
	Private Sub optFWaistStyle1_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optFWaistStyle3.Click, optFWaistStyle2.Click, optFWaistStyle1.Click
		udtStyle.FWaistStyle = CInt(CType(eventSender, CheckEdit).Tag)
		udtStyleText.FWaistStyle = CType(eventSender, CheckEdit).Text

		SetStyleOptions("FWaistStyle")
	End Sub
	Private Sub optBWaistStyle1_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optBWaistStyle3.Click, optBWaistStyle2.Click, optBWaistStyle1.Click
		udtStyle.BWaistStyle = CInt(CType(eventSender, CheckEdit).Tag)
		udtStyleText.BWaistStyle = CType(eventSender, CheckEdit).Text
		SetStyleOptions("BWaistStyle")
	End Sub
	Private Sub optInset(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optInset2.Click, optInset1.Click
		If True Then
			udtStyle.InsetPanel = CInt(CType(eventSender, CheckEdit).Tag)
			udtStyleText.InsetPanel = CType(eventSender, CheckEdit).Text
			SetStyleOptions("InsetPanel")
		End If
	End Sub

	''' <summary>
	''' Ruching only triggers EnableSettingsByStyle, not SetStyleOptions, unlike the other style
	''' checkboxes.
	''' </summary>
	Private Sub chkRuching_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkRuching.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.Ruching = chkRuching.Checked
		EnableSettingsByStyle("")
	End Sub

	Private Sub cmbYokeGathers_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbYokeGathers.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.YokeGathers = cmbYokeGathers.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	''' <summary>
	''' The stretch type is stored as the combo's zero-based SelectedIndex, not as a converted
	''' measurement. The visible text is kept separately as the label in udtStyleText.StretchFactor.
	''' </summary>
	Private Sub cmbStretch_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbStretch.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.StretchType = cmbStretch.SelectedIndex
		udtStyleText.StretchFactor = cmbStretch.Text
		EnableSettingsByStyle("StretchType")
	End Sub

	Private Sub optWaistFit(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optWaistFit3.Click, optWaistFit2.Click, optWaistFit1.Click
		If True Then
			udtStyle.WaistFit = CInt(CType(eventSender, CheckEdit).Tag)
			udtStyleText.WaistFit = CType(eventSender, CheckEdit).Text
			SetStyleOptions("WaistFit")
		End If
	End Sub
	''' <summary>
	''' The bra size text is converted with CDbl and stored unchanged, with no division by dUnits,
	''' unlike the measurement combos.
	''' </summary>
	Private Sub cmbBraSize_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbBraSize.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.BustCupAdj = CDbl(cmbBraSize.Text)
		EnableSettingsByStyle("")
	End Sub
	Private Sub cmbLYokeDepth_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbLYokeDepth.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.LYokeDepth = cmbLYokeDepth.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub
	Private Sub optTrain0_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optTrain2.Click, optTrain1.Click, optTrain0.Click
		If True Then
			udtStyle.TrainStyle = CInt(CType(eventSender, CheckEdit).Tag)
			udtStyleText.TrainStyle = CType(eventSender, CheckEdit).Text
			SetStyleOptions("TrainStyle")
		End If
	End Sub
    Private Sub optTrainHem_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optTrainHem3.Click, optTrainHem2.Click, optTrainHem1.Click
        If True Then
            udtStyle.TrainHemline = CInt(CType(eventSender, CheckEdit).Tag)
            udtStyleText.TrainHemline = CType(eventSender, CheckEdit).Text
            ' Train hem and train waist choices refresh with an empty key rather than a named
            ' option group.
            SetStyleOptions("")
        End If
    End Sub
    Private Sub optTrainWaist_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optTrainWaist3.Click, optTrainWaist2.Click, optTrainWaist1.Click
        If True Then
            udtStyle.TrainWaist = CInt(CType(eventSender, CheckEdit).Tag)
            udtStyleText.TrainWaist = CType(eventSender, CheckEdit).Text
            SetStyleOptions("")
        End If
    End Sub
	Private Sub cmbTrainLength_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbTrainLength.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		' The text is converted to Integer, divided by dUnits, and then rounded to Integer again,
		' so TrainLength never holds a fraction. With dUnits = 2, "45" gives 22.5, and CInt's
		' banker's rounding turns that into 22.
		udtSetting.TrainLength = CInt(CInt(cmbTrainLength.Text) / udtGlobal.dUnits)
		EnableSettingsByStyle("")
	End Sub
    ''' <summary>
    ''' The three panel options share this handler, and the clicked control's Tag becomes
    ''' PanelStyle.
    ''' </summary>
    Private Sub PanelBtns(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optPanel1.Click, optPanel2.Click, optPanel0.Click
        If True Then
            udtStyle.PanelStyle = CInt(CType(eventSender, CheckEdit).Tag)
            udtStyleText.PanelStyle = CType(eventSender, CheckEdit).Text
            SetStyleOptions("PanelStyle")
        End If
    End Sub
	Private Sub chkSleeveGusset_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkSleeveGusset.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.SleeveGusset = chkSleeveGusset.Checked
		SetStyleOptions("")
	End Sub
	Private Sub chkDetachable_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkDetachable.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.SleeveDetachable = chkDetachable.Checked
		' Detachable sleeves refresh under the "SleeveConvertible" key, while gusset and shoulder
		' placket changes use an empty key.
		SetStyleOptions("SleeveConvertible")
	End Sub
	Private Sub chkShoulderPlacket_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkShoulderPlacket.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.ShoulderPlacket = chkShoulderPlacket.Checked
		SetStyleOptions("")
	End Sub
	Private Sub cmbCollarBandHeight_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbCollarBandHeight.SelectedIndexChanged
		If bIsLoading Then Exit Sub
		udtSetting.CollarBandHeight = cmbCollarBandHeight.Text / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub
	Private Sub chkBKickPleat_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkBKickPleat.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.BKickPleat = chkBKickPleat.Checked
		SetStyleOptions("BKickPleat")
	End Sub
	Private Sub chkFKickPleat_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkFKickPleat.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.FKickPleat = chkFKickPleat.Checked
		SetStyleOptions("FKickPleat")
	End Sub
	Private Sub chkCbBoxPleat_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkCbBoxPleat.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.CbBoxPleat = chkCbBoxPleat.Checked
		' Each box or kick pleat checkbox refreshes under its own key, so SetStyleOptions can
		' update just that pleat.
		SetStyleOptions("CbPleat")
	End Sub
	Private Sub chkCfBoxPleat_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkCfBoxPleat.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.CFBoxPleat = chkCfBoxPleat.Checked
		SetStyleOptions("CfPleat")
	End Sub
	Private Sub chkSFPleat_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkSFPleat.CheckedChanged
		If bIsLoading Then Exit Sub
		udtStyle.SsBoxPleat = chkSFPleat.Checked
		SetStyleOptions("SsPleat")
	End Sub
    ''' <summary>
    ''' Shared by the four applied-pocket combos. Each combo's Tag gives its slot number, 1 to 4,
    ''' which is also the index into the cmbPocketHeight and cmbPocketWidth collections used below.
    ''' </summary>
    Private Sub cmbPocket1_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbPocket1.SelectedIndexChanged, cmbPocket2.SelectedIndexChanged, cmbPocket3.SelectedIndexChanged, cmbPocket4.SelectedIndexChanged
        Dim strPocketName As String = ""
        Dim h As Double = 0.0
        Dim w As Double = 0.0
        If bIsLoading Then Exit Sub
        ' The Tag must be a whole number between 1 and 4 for the Select Case to find a pocket
        ' name. Any other value leaves strPocketName empty.
        Dim Index As Integer = CInt(CType(eventSender, ComboBoxEdit).Tag)

        ' All four slots are re-read on every change, not just the one that fired, so udtStyle and
        ' udtStyleText always match all four combos.
        udtStyle.Pocket1 = cmbPocket1.SelectedIndex
        udtStyleText.Pocket1 = cmbPocket1.Text

        udtStyle.Pocket2 = cmbPocket2.SelectedIndex
        udtStyleText.Pocket2 = cmbPocket2.Text

        udtStyle.Pocket3 = cmbPocket3.SelectedIndex
        udtStyleText.Pocket3 = cmbPocket3.Text

        udtStyle.Pocket4 = cmbPocket4.SelectedIndex
        udtStyleText.Pocket4 = cmbPocket4.Text

        Select Case Index
            Case 1 : strPocketName = cmbPocket1.Text
            Case 2 : strPocketName = cmbPocket2.Text
            Case 3 : strPocketName = cmbPocket3.Text
            Case 4 : strPocketName = cmbPocket4.Text
        End Select
        ' EnablePocketSettings runs before the default sizes are looked up and written into the
        ' size combos.
        EnablePocketSettings()

        ' h and w start at zero, and whatever GetDefaultPocketSizes leaves in them becomes the new
        ' pocket size in stored units.
        GetDefaultPocketSizes(strPocketName, h, w)

        ' udtSetting holds a single pocket height and width, not one per slot, so picking a style
        ' in any slot replaces the size for all applied pockets.
        udtSetting.UPocketHeight = h
        udtSetting.UPocketWidth = w
        ' The stored size is multiplied back by dUnits for display in the changed slot's own size
        ' combos. With h = 6 and dUnits = 2, the height combo shows "12".
        cmbPocketHeight(Index).Text = (h * udtGlobal.dUnits).ToString()
        cmbPocketWidth(Index).Text = (w * udtGlobal.dUnits).ToString()

        ' The pocket and flap size lists are rebuilt before the final refresh under the
        ' "AppliedPockets" key.
        SetComboPocketSize()
        SetComboFlapSize()

        SetStyleOptions("AppliedPockets")
    End Sub
    ''' <summary>
    ''' This mirrors the pocket handler for flap slots 5 to 8. Tags must be 5 to 8 to pick a name,
    ''' and sizes come from GetDefaultFlapSizes.
    ''' </summary>
    Private Sub cmbFlap_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbPocket5.SelectedIndexChanged, cmbPocket6.SelectedIndexChanged, cmbPocket7.SelectedIndexChanged, cmbPocket8.SelectedIndexChanged
        Dim strPocketName As String = ""
        Dim h As Double = 0.0
        Dim w As Double = 0.0
        If bIsLoading Then Exit Sub
        Dim Index As Integer = CInt(CType(eventSender, ComboBoxEdit).Tag)

        udtStyle.Pocket5 = cmbPocket5.SelectedIndex
        udtStyleText.Pocket5 = cmbPocket5.Text

        udtStyle.Pocket6 = cmbPocket6.SelectedIndex
        udtStyleText.Pocket6 = cmbPocket6.Text

        udtStyle.Pocket7 = cmbPocket7.SelectedIndex
        udtStyleText.Pocket7 = cmbPocket7.Text

        udtStyle.Pocket8 = cmbPocket8.SelectedIndex
        udtStyleText.Pocket8 = cmbPocket8.Text

        Select Case Index
            Case 5 : strPocketName = cmbPocket5.Text
            Case 6 : strPocketName = cmbPocket6.Text
            Case 7 : strPocketName = cmbPocket7.Text
            Case 8 : strPocketName = cmbPocket8.Text
        End Select
        EnablePocketSettings()

        GetDefaultFlapSizes(strPocketName, h, w)

        ' Flap sizes go into their own UFLapHeight and UFlapWidth fields but appear in the same
        ' indexed size combos as the pockets, in slots 5 to 8.
        udtSetting.UFLapHeight = h
        udtSetting.UFlapWidth = w
        cmbPocketHeight(Index).Text = (h * udtGlobal.dUnits).ToString()
        cmbPocketWidth(Index).Text = (w * udtGlobal.dUnits).ToString()

        SetComboPocketSize()
        SetComboFlapSize()

        SetStyleOptions("AppliedPockets")
    End Sub
    ''' <summary>
    ''' The value is read from cmbPocketHeight(Index) rather than from eventSender, so each combo's
    ''' Tag must match its position in that collection.
    ''' </summary>
    Private Sub cmbPktHeight(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbPktHeight1.SelectedIndexChanged, cmbPktHeight2.SelectedIndexChanged, cmbPktHeight3.SelectedIndexChanged, cmbPktHeight4.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        Dim Index As Integer = CInt(CType(eventSender, ComboBoxEdit).Tag)

        ' Every height combo writes to the same single UPocketHeight, so the most recent edit from
        ' any slot wins.
        udtSetting.UPocketHeight = cmbPocketHeight(Index).Text / udtGlobal.dUnits

        SetStyleOptions("PktSize")

    End Sub
    ''' <summary>
    ''' The flap height combos, slots 5 to 8, share this handler and write to the single UFLapHeight
    ''' field, refreshing under "FlapSize".
    ''' </summary>
    Private Sub cmbFlapHeight(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbPktHeight8.SelectedIndexChanged, cmbPktHeight7.SelectedIndexChanged, cmbPktHeight6.SelectedIndexChanged, cmbPktHeight5.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        Dim Index As Integer = CInt(CType(eventSender, ComboBoxEdit).Tag)

        udtSetting.UFLapHeight = cmbPocketHeight(Index).Text / udtGlobal.dUnits
        SetStyleOptions("FlapSize")

    End Sub
    ''' <summary>
    ''' The width combos refresh through EnableSettingsByStyle with "PktSize", while the height
    ''' combos use SetStyleOptions.
    ''' </summary>
    Private Sub cmbPktWidth(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbPktWidth1.SelectedIndexChanged, cmbPktWidth2.SelectedIndexChanged, cmbPktWidth3.SelectedIndexChanged, cmbPktWidth4.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        Dim Index As Integer = CInt(CType(eventSender, ComboBoxEdit).Tag)

        udtSetting.UPocketWidth = cmbPocketWidth(Index).Text / udtGlobal.dUnits
        EnableSettingsByStyle("PktSize")
    End Sub
    Private Sub cmbFlapWidth(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbPktWidth8.SelectedIndexChanged, cmbPktWidth7.SelectedIndexChanged, cmbPktWidth5.SelectedIndexChanged, cmbPktWidth6.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        Dim Index As Integer = CInt(CType(eventSender, ComboBoxEdit).Tag)

        ' Flap widths write to the single UFlapWidth field, and the combo is found in the shared
        ' width collection by its Tag.
        udtSetting.UFlapWidth = cmbPocketWidth(Index).Text / udtGlobal.dUnits
        EnableSettingsByStyle("FlapSize")
    End Sub
#End Region


#Region " Special Lifting "
    ''' <summary>
    ''' Puts the front armhole lift back to neutral by zeroing both stored offsets and both
    ''' spinners, then clearing the armhole flag.
    ''' </summary>
    Private Sub btnFArmReset_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles btnFArmReset.Click

        If bIsLoading Then Exit Sub

        udtSetting.FChestLevel = 0.0#
        udtSetting.FChestWidth = 0.0#

        ' The spinners are zeroed after udtSetting. These spinners' handlers are tied to Click,
        ' not to value changes, so this reset does not re-set the flag.
        seFArmUpDown.Value = 0
        seFArmLeftRight.Value = 0
        ' gbArmholeFlag is one flag shared by the front and back armhole controls. Resetting
        ' either side clears it, even if the other side still has non-zero offsets.
        gbArmholeFlag = False
        EnableSettingsByStyle("")
    End Sub
    Private Sub btnBArmReset_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles btnBArmReset.Click
        If bIsLoading Then Exit Sub


        udtSetting.BChestLevel = 0.0#
        udtSetting.BChestWidth = 0.0#

        seBArmUpDown.Value = 0
        seBArmLeftRight.Value = 0
        gbArmholeFlag = False
        EnableSettingsByStyle("")

    End Sub
    ''' <summary>
    ''' Spinner handlers copy the spinner's value straight into udtSetting with no dUnits
    ''' conversion. They also set the shared flag to mark that the armhole has been adjusted.
    ''' </summary>
    Private Sub seFArmUpDown_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles seFArmUpDown.Click
        If bIsLoading Then Exit Sub

        udtSetting.FChestLevel = seFArmUpDown.Value

        gbArmholeFlag = True

        EnableSettingsByStyle("")
    End Sub
    Private Sub seFArmLeftRight_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles seFArmLeftRight.Click
        If bIsLoading Then Exit Sub


        udtSetting.FChestWidth = seFArmLeftRight.Value

        gbArmholeFlag = True

        EnableSettingsByStyle("")
    End Sub
    ''' <summary>
    ''' The back armhole spinners mirror the front ones, writing BChestLevel and BChestWidth and
    ''' setting the same gbArmholeFlag.
    ''' </summary>
    Private Sub seBArmUpDown_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles seBArmUpDown.Click
        If bIsLoading Then Exit Sub

        udtSetting.BChestLevel = seBArmUpDown.Value

        gbArmholeFlag = True

        EnableSettingsByStyle("")
    End Sub
    Private Sub seBArmLeftRight_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles seBArmLeftRight.Click
        If bIsLoading Then Exit Sub


        udtSetting.BChestWidth = seBArmLeftRight.Value

        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub
    ''' <summary>
    ''' The neck reset works like the armhole reset, but for the front neck height and width, and it
    ''' clears gbNeckFlag, which the front and back neck controls share.
    ''' </summary>
    Private Sub btnFNeckReset_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles btnFNeckReset.Click

        If bIsLoading Then Exit Sub


        udtSetting.FNeckHeight = 0.0#
        udtSetting.FNeckWidth = 0.0#

        seFNeckUpDown.Value = 0
        seFNeckLeftRight.Value = 0
        gbNeckFlag = False
        EnableSettingsByStyle("")
    End Sub
    Private Sub btnBNeckReset_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles btnBNeckReset.Click

        If bIsLoading Then Exit Sub


        udtSetting.BNeckHeight = 0.0#
        udtSetting.BNeckWidth = 0.0#

        seBNeckUpDown.Value = 0
        seBNeckLeftRight.Value = 0
        gbNeckFlag = False
        EnableSettingsByStyle("")
    End Sub
    ''' <summary>
    ''' The neck spinners store their raw values and set gbNeckFlag, following the same pattern as
    ''' the armhole spinners.
    ''' </summary>
    Private Sub btnFNeckUpDown_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles seFNeckUpDown.Click
        If bIsLoading Then Exit Sub


        udtSetting.FNeckHeight = seFNeckUpDown.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub
    Private Sub btnBNeckUpDown_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles seBNeckUpDown.Click

        If bIsLoading Then Exit Sub

        udtSetting.BNeckHeight = seBNeckUpDown.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub
    Private Sub btnFNeckLeftRight_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles seFNeckLeftRight.Click
        If bIsLoading Then Exit Sub

        udtSetting.FNeckWidth = seFNeckLeftRight.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")


    End Sub
    Private Sub btnBNeckLeftRight_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles seBNeckLeftRight.Click
        If bIsLoading Then Exit Sub


        udtSetting.BNeckWidth = seBNeckLeftRight.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")

    End Sub
#End Region

#Region " Toolbar Buttons "
	''' <summary>
	''' Every listed toolbar item shares this handler, and each item's Tag string tells
	''' GarmentToolbars which action to run.
	''' </summary>
	Private Sub ToolbarButtons(ByVal eventSender As System.Object, ByVal eventArgs As DevExpress.XtraBars.ItemClickEventArgs) Handles tbDefaults.ItemClick, tbSloper.ItemClick, tbZoomWin.ItemClick, tbZoomAll.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbSave.ItemClick, tbPrint.ItemClick, tbHelp.ItemClick, tbCharts.ItemClick, tbHome.ItemClick, tbGuideSheet.ItemClick
		GarmentToolbars(CStr(eventArgs.Item.Tag))
	End Sub
#End Region

#Region " Main Menu Options "

	''' <summary>
	''' Each garment menu item's Tag holds its garment-type number.
	''' </summary>
	Private Sub mnuGarments_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFitGarments.ItemClick, btnBlouses.ItemClick, btnDresses.ItemClick, btnJumpsuits.ItemClick, btnPants.ItemClick, btnSkirts.ItemClick, btnAccessories.ItemClick
		Dim nIndex As Integer
		nIndex = CInt(e.Item.Tag)

		' The global garment type is updated before the check, so it also changes when the chosen
		' type is the dress type.
		giGarmentType = nIndex
		' Choosing the dress type again returns without calling GarmentChanged, while any other
		' type calls it to switch garments.
		If giGarmentType = gtDress Then Exit Sub
		GarmentChanged()

	End Sub

#End Region

End Class
