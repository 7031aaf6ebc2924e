' Event handlers for the pants form take user changes from tabs, option buttons, check boxes and
' combo boxes and write them into the shared udtStyle, udtStyleText and udtSetting structures.
' Style choices go to SetStyleOptions, and numeric settings go to EnableSettingsByStyle. Each call
' passes a key string naming what changed, and an empty key where no specific case applies.
' Numeric combo text is divided by udtGlobal.dUnits before it is stored, and pocket defaults are
' multiplied by it for display, so stored and shown values stay inverse to each other. Most
' handlers do nothing while bIsLoading is set, so filling the controls in code does not write
' partial values back.
Imports DevExpress.XtraBars.FluentDesignSystem
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.IO

Partial Public Class frmPants
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Style"
    ''' <summary>
    ''' Maps the selected top-level tab to a giComponentFlag value and a SetStyleOptions key. Pages
    ''' beyond index 2 fall through and change nothing.
    ''' </summary>
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        Try
            ' Pages are compared by reference against TabPages by index, so reordering the tab
            ' collection changes which branch a page takes.
            If e.Page Is tabAll.TabPages(0) Then
                ' The flag is assigned before SetStyleOptions runs, so anything that reads it
                ' during that call sees the value for the new page. Pages 0 and 2 share the value
                ' 5.
                giComponentFlag = 5
                SetStyleOptions("StyleTab")
            ElseIf e.Page Is tabAll.TabPages(1) Then
                giComponentFlag = 4
                SetStyleOptions("PocketTab")
            ElseIf e.Page Is tabAll.TabPages(2) Then
                giComponentFlag = 5
                SetStyleOptions("SettingsTab")
            End If
        Catch ex As Exception
            ' The method name is read by reflection, so the error report names this handler
            ' without a hard-coded string.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region

#Region "Patterns"
    ''' <summary>
    ''' Rebuilds and shows an HTML report for the selected pattern sub-tab. All three reports live
    ''' under gsSystemPath\Contents\HTML, each with its own browser control.
    ''' </summary>
    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        Dim sHTMLFile As String = ""

        Try
            ' The first page has no report, so selecting it only leaves sHTMLFile empty.
            If e.Page Is tabPatterns.TabPages(0) Then
            ElseIf e.Page Is tabPatterns.TabPages(1) Then
                sHTMLFile = gsSystemPath & "\Contents\HTML\Summary.htm"
                ' The builder runs before the File.Exists check, so whatever it writes to
                ' Summary.htm is already there when the path is tested. If the file is still
                ' absent, the browser keeps its previous page and no error is raised.
                HTMLDesignSettings()
                If File.Exists(sHTMLFile) Then webSummary.Navigate(sHTMLFile)
            ElseIf e.Page Is tabPatterns.TabPages(2) Then
                sHTMLFile = gsSystemPath & "\Contents\HTML\PMDefaults.htm"
                ' The defaults report depends on the current giGarmentType, so it is rebuilt on
                ' every visit rather than cached.
                GarmentDefaultSettingsHTML(giGarmentType)
                If File.Exists(sHTMLFile) Then webFitDefaults.Navigate(sHTMLFile)
            ElseIf e.Page Is tabPatterns.TabPages(3) Then
                sHTMLFile = gsSystemPath & "\Contents\HTML\Dimensions.htm"
                GarmentMeasurementsHTML()
                If File.Exists(sHTMLFile) Then webDimensions.Navigate(sHTMLFile)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region

#Region "Settings"
    ''' <summary>
    ''' Pattern shared by the numeric combos below: convert the shown text to internal units, store
    ''' it in udtSetting, then let EnableSettingsByStyle react. For example, with dUnits = 2 a combo
    ''' showing "3" stores 1.5.
    ''' </summary>
    Private Sub cmbFacings_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFacings.SelectedIndexChanged
        ' Populating combos in code raises SelectedIndexChanged. The guard stops those events from
        ' overwriting udtSetting with intermediate values while the form loads.
        If Not bIsLoading Then
            ' The string is divided by a Double through implicit conversion. Text that is not
            ' numeric throws at this point, and there is no Try in these handlers to catch it.
            udtSetting.FacingWidth = cmbFacings.Text / udtGlobal.dUnits
            ' The empty key asks EnableSettingsByStyle for its general refresh, not a case tied to
            ' this setting.
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbFLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFLDartLength.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.LFDartLength = cmbFLDartLength.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbBLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBLDartLength.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.LBDartLength = cmbBLDartLength.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbWaistEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWaistEase.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.WaistEase = cmbWaistEase.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbHipEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipEase.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.HipEase = cmbHipEase.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbFlare_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFlare.SelectedIndexChanged
        If Not bIsLoading Then
            ' CInt rounds before the division, using round-half-to-even: "2.5" becomes 2 and "7.5"
            ' becomes 8. Fractional flare values are therefore lost. With dUnits = 2, "7.5" stores
            ' 4.
            udtSetting.PantFlare = CInt(cmbFlare.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbGodetHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGodetHeight.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.GodetHeight = cmbGodetHeight.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbGodetWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGodetWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.GodetWidth = cmbGodetWidth.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbHem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHem.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.HemWidth = cmbHem.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbHipDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipDepth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.HipDepth = cmbHipDepth.Text / udtGlobal.dUnits
            ' Unlike most settings, hip depth passes its own key, so EnableSettingsByStyle can
            ' respond to this value specifically.
            EnableSettingsByStyle("HipDepth")
        End If
    End Sub
    ''' <summary>
    ''' The length value itself is not stored here. EnableSettingsByStyle receives "ComboLength" and
    ''' handles the combo's value itself.
    ''' </summary>
    Private Sub cmbLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLength.SelectedIndexChanged
        If Not bIsLoading Then
            EnableSettingsByStyle("ComboLength")
        End If
    End Sub
    ''' <summary>
    ''' Both ruffle values are written together, so RuffleWidth is refreshed from cmbRuffleWidth
    ''' whenever the gathers change.
    ''' </summary>
    Private Sub cmbRuffleGathers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRuffleGathers.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.RuffleWidth = cmbRuffleWidth.Text / udtGlobal.dUnits
            udtSetting.RuffleGathers = cmbRuffleGathers.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    ''' <summary>
    ''' Wired to cmbFlounceWidth, not cmbRuffleWidth. The flounce combo's value is stored in
    ''' RuffleWidth and passed on with the "RuffleWidth" key.
    ''' </summary>
    Private Sub cmbRuffleWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFlounceWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.RuffleWidth = cmbFlounceWidth.Text / udtGlobal.dUnits
            EnableSettingsByStyle("RuffleWidth")
        End If
    End Sub
    ''' <summary>
    ''' With no bIsLoading guard, this runs during loading as well. SeamAll takes the combo text
    ''' directly, with no division by dUnits.
    ''' </summary>
    Private Sub cmbSeams_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSeams.SelectedIndexChanged
        udtSetting.SeamAll = cmbSeams.Text
        EnableSettingsByStyle("Seams")
    End Sub
    Private Sub cmbLPocketHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLPocketHeight.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.LPocketHeight = cmbLPocketHeight.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbLYokeDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLYokeDepth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.LYokeDepth = cmbLYokeDepth.Text / udtGlobal.dUnits
            EnableSettingsByStyle("PantYokeDepth")
        End If
    End Sub
#End Region

#Region "Style Options"
    ''' <summary>
    ''' Pattern shared by the option-button handlers: the clicked CheckEdit's Tag supplies the
    ''' stored style code and its Text the display label. Both are written, so udtStyle and
    ''' udtStyleText stay in step. They are wired to Click, so setting Checked in code does not run
    ''' them.
    ''' </summary>
    Private Sub optClosure(sender As Object, e As EventArgs) Handles optClosure16.Click, optClosure15.Click, optClosure1.Click, optClosure0.Click, optClosure2.Click, optClosure6.Click
        ' Tag is an Object, converted implicitly to the field's type. A button with a non-numeric
        ' or missing Tag fails or stores a default here.
        udtStyle.LClosure = CType(sender, CheckEdit).Tag
        udtStyleText.LClosure = CType(sender, CheckEdit).Text
        SetStyleOptions("LClosure")
    End Sub
    Private Sub optGodetStyle(sender As Object, e As EventArgs) Handles optGodetStyle3.Click, optGodetStyle2.Click, optGodetStyle1.Click
        udtStyle.GodetStyle = CType(sender, CheckEdit).Tag
        udtStyleText.GodetStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("GodetStyle")
    End Sub
    Private Sub optLPocket(sender As Object, e As EventArgs) Handles optLPocket9.Click, optLPocket10.Click, optLPocket1.Click, optLPocket8.Click, optLPocket3.Click, optLPocket2.Click, optLPocket0.Click, optLPocket5.Click, optLPocket4.Click, optLPocket6.Click, optLPocket7.Click
        udtStyle.LPocket = CType(sender, CheckEdit).Tag
        udtStyleText.LPocket = CType(sender, CheckEdit).Text
        SetStyleOptions("LPocket")
    End Sub
    Private Sub optLegCut_Click(sender As Object, e As EventArgs) Handles optLegCut1.Click, optLegCut2.Click, optLegCut3.Click, optLegCut4.Click, optLegCut5.Click
        udtStyle.PantLegStyle = CType(sender, CheckEdit).Tag
        udtStyleText.PantLegStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("PantLegStyle")
    End Sub
    Private Sub optPantLength_Click(sender As Object, e As EventArgs) Handles optPantLength1.Click, optPantLength2.Click, optPantLength3.Click, optPantLength4.Click, optPantLength5.Click
        udtStyle.PantLenOption = CType(sender, CheckEdit).Tag
        udtStyleText.PantLenOption = CType(sender, CheckEdit).Text
        ' The key is "Length", which differs from the "ComboLength" key that the length combo
        ' sends to EnableSettingsByStyle.
        SetStyleOptions("Length")
    End Sub
    Private Sub cmbFCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFCrotchExt.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.FCrotchExt = cmbFCrotchExt.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbBCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBCrotchExt.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.BCrotchExt = cmbBCrotchExt.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbHipShape_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipShape.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.HipShape = cmbHipShape.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbHemCir_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHemCir.SelectedIndexChanged
        If Not bIsLoading Then
            ' As with flare, CInt rounds the hem circumference to a whole number before the unit
            ' division.
            udtSetting.PantHemCir = CInt(cmbHemCir.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbKneeWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKneeWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.KneeCir = cmbKneeWidth.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbKneeDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKneeDepth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.KneeDepth = cmbKneeDepth.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbCuffWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCuffWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.PantCuffWidth = cmbCuffWidth.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbCrotchEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCrotchEase.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CrotchEase = cmbCrotchEase.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbSsMove_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSsMove.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.SSMove = cmbSsMove.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbCfDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCfDrop.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CfDrop = cmbCfDrop.Text / udtGlobal.dUnits
            ' The front, back and side-seam drops each pass a named key, so EnableSettingsByStyle
            ' can adjust dependent settings for that drop.
            EnableSettingsByStyle("CfDrop")
        End If
    End Sub
    Private Sub cmbCbDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCbDrop.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CbDrop = cmbCbDrop.Text / udtGlobal.dUnits
            EnableSettingsByStyle("CbDrop")
        End If
    End Sub
    Private Sub cmbSsDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSsDrop.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.SsDrop = cmbSsDrop.Text / udtGlobal.dUnits
            EnableSettingsByStyle("SsDrop")
        End If
    End Sub
    Private Sub cmbLowWaist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLowWaist.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.LowWaist = cmbLowWaist.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbFDartPosition_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFDartPosition.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.FDartPosition = cmbFDartPosition.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbBDartPosition_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBDartPosition.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.BDartPosition = cmbBDartPosition.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbPanelWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPanelWidth.SelectedIndexChanged
        If Not bIsLoading Then
            ' Panel width is also rounded by CInt before conversion, so "10.5" becomes 10 and then
            ' 10 / dUnits.
            udtSetting.PantPanelWidth = CInt(cmbPanelWidth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbPleatWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPleatWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.PleatWidth = cmbPleatWidth.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    ''' <summary>
    ''' Like cmbSeams, this has no loading guard, so filling the combo during load also stores
    ''' WaistbandWidth.
    ''' </summary>
    Private Sub cmbWaistband_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWaistband.SelectedIndexChanged
        udtSetting.WaistbandWidth = cmbWaistband.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub
    ''' <summary>
    ''' Turning wild cut on while the waist code is 15 forces the waist back to code 1 with the
    ''' label "Waistband". Turning it off leaves the waist unchanged.
    ''' </summary>
    Private Sub chkWildCut_CheckedChanged(sender As Object, e As EventArgs) Handles chkWildCut.CheckedChanged
        If Not bIsLoading Then
            udtStyle.WildCut = chkWildCut.Checked
            If udtStyle.WildCut Then
                ' Only the code 15 is replaced. Any other waist choice is kept as is.
                If udtStyle.LWaist = 15 Then
                    udtStyle.LWaist = 1
                    udtStyleText.LWaistline = "Waistband"
                    ' The matching button is checked so the screen agrees with the forced value.
                    ' WaistBtns is indexed by the waist code, so its positions must match the
                    ' buttons' Tag values.
                    WaistBtns(udtStyle.LWaist).Checked = True
                End If
            End If
            ' Settings are refreshed whether or not the waist was changed.
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbPktOpen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPktOpen.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.PktOpen = cmbPktOpen.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbPktDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPktDepth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.PktDepth = cmbPktDepth.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbPktBag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPktBag.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.BagDepth = cmbPktBag.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    ''' <summary>
    ''' The hem buttons share one handler. Any hem button that is not listed here does not update
    ''' PantsHemline.
    ''' </summary>
    Private Sub optHem_Click(sender As Object, e As EventArgs) Handles optHem0.Click, optHem1.Click, optHem2.Click, optHem3.Click, optHem4.Click, optHem5.Click, optHem6.Click, optHem8.Click, optHem7.Click, optHem10.Click
        udtStyle.PantsHemline = CType(sender, CheckEdit).Tag
        udtStyleText.PantsHemline = CType(sender, CheckEdit).Text
        SetStyleOptions("HemTreatment")
    End Sub
    ''' <summary>
    ''' Despite the name, this is wired to Click on the listed waist buttons, not to CheckedChanged.
    ''' </summary>
    Private Sub optWaist1_CheckedChanged(sender As Object, e As EventArgs) Handles optWaist1.Click, optWaist2.Click, optWaist3.Click, optWaist5.Click, optWaist6.Click, optWaist7.Click, optWaist10.Click, optWaist12.Click
        udtStyle.LWaist = CType(sender, CheckEdit).Tag
        udtStyleText.LWaistline = CType(sender, CheckEdit).Text
        SetStyleOptions("PantWaist")
    End Sub
    Private Sub optPantCut_Click(sender As Object, e As EventArgs) Handles optCrotchCut1.Click, optCrotchCut2.Click, optCrotchCut3.Click
        udtStyle.CrotchCut = CType(sender, CheckEdit).Tag
        udtStyleText.CrotchCut = CType(sender, CheckEdit).Text
        SetStyleOptions("PantCrotchCut")
    End Sub
    Private Sub optWaistFit(sender As Object, e As EventArgs) Handles optWaistFit1.Click, optWaistFit2.Click, optWaistFit3.Click
        udtStyle.WaistFit = CType(sender, CheckEdit).Tag
        udtStyleText.WaistFit = CType(sender, CheckEdit).Text
        SetStyleOptions("WaistFit")
    End Sub
    ''' <summary>
    ''' The stretch choice is stored by position, so StretchType depends on the item order in
    ''' cmbStretch. It is -1 if nothing is selected.
    ''' </summary>
    Private Sub cmbStretch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStretch.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.StretchType = cmbStretch.SelectedIndex
            udtStyleText.StretchFactor = cmbStretch.Text
            EnableSettingsByStyle("StretchType")
        End If
    End Sub
    ''' <summary>
    ''' The gusset flag uses SetStyleOptions with an empty key, while the skort flag sends "Skort".
    ''' </summary>
    Private Sub chkPantGusset_CheckedChanged(sender As Object, e As EventArgs) Handles chkPantGusset.CheckedChanged
        If Not bIsLoading Then
            udtStyle.PantGusset = chkPantGusset.Checked
            SetStyleOptions("")
        End If
    End Sub
    Private Sub chkSkort_CheckedChanged(sender As Object, e As EventArgs) Handles chkSkort.CheckedChanged
        If Not bIsLoading Then
            udtStyle.SkortPanel = chkSkort.Checked
            SetStyleOptions("Skort")
        End If
    End Sub
    Private Sub optWrapShape_Click(sender As Object, e As EventArgs) Handles optWrapShape1.Click, optWrapShape2.Click, optWrapShape3.Click, optWrapShape4.Click, optWrapShape5.Click, optWrapShape6.Click
        udtStyle.SkirtWrapShape = CType(sender, CheckEdit).Tag
        udtStyleText.SkirtWrapShape = CType(sender, CheckEdit).Text
        SetStyleOptions("WrapShape")
    End Sub
    Private Sub cmbPantHemMove_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPantHemMove.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.PantHemMove = cmbPantHemMove.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
#End Region

#Region "Pockets"
    ''' <summary>
    ''' Shared by the four applied-pocket combos. Each combo's Tag (1 to 4) identifies it and is the
    ''' index into the pocket size combo arrays.
    ''' </summary>
    Private Sub cmbPocket1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPocket1.SelectedIndexChanged, cmbPocket2.SelectedIndexChanged, cmbPocket3.SelectedIndexChanged, cmbPocket4.SelectedIndexChanged
        Dim sPktStyle As String = ""
        Dim dHt As Double = 0.0
        Dim dWd As Double = 0.0

        If Not bIsLoading Then
            Dim iPkt As Integer = CType(sender, ComboBoxEdit).Tag
            ' All four pocket selections are re-read on every change, so udtStyle and udtStyleText
            ' match the combos whichever one fired.
            udtStyle.Pocket1 = cmbPocket1.SelectedIndex : udtStyleText.Pocket1 = cmbPocket1.Text
            udtStyle.Pocket2 = cmbPocket2.SelectedIndex : udtStyleText.Pocket2 = cmbPocket2.Text
            udtStyle.Pocket3 = cmbPocket3.SelectedIndex : udtStyleText.Pocket3 = cmbPocket3.Text
            udtStyle.Pocket4 = cmbPocket4.SelectedIndex : udtStyleText.Pocket4 = cmbPocket4.Text
            ' Only the combo that fired supplies the style name for the default-size lookup. A Tag
            ' outside 1 to 4 leaves sPktStyle empty.
            Select Case iPkt
                Case 1 : sPktStyle = cmbPocket1.Text
                Case 2 : sPktStyle = cmbPocket2.Text
                Case 3 : sPktStyle = cmbPocket3.Text
                Case 4 : sPktStyle = cmbPocket4.Text
            End Select
            EnablePocketSettings()
            ' dHt and dWd start at 0.0, and whatever they hold after the lookup is stored and
            ' displayed.
            GetDefaultPocketSizes(sPktStyle, dHt, dWd)
            ' All applied pockets share one UPocketHeight and UPocketWidth, so the most recently
            ' changed pocket's defaults replace the others.
            udtSetting.UPocketHeight = dHt : udtSetting.UPocketWidth = dWd
            ' Multiplying by dUnits reverses the division used on input. For example, a default
            ' height of 6 with dUnits = 2 shows as "12".
            cmbPocketHeight(iPkt).Text = (dHt * udtGlobal.dUnits).ToString
            cmbPocketWidth(iPkt).Text = (dWd * udtGlobal.dUnits).ToString
            ' Both size combos are refreshed after the new defaults are written, and the pocket
            ' layout is redrawn last so it uses them.
            SetComboPocketSize()
            SetComboFlapSize()
            SetStyleOptions("AppliedPockets")
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the pocket handler, for the four flap combos. Their Tags 5 to 8 index the same
    ''' cmbPocketHeight and cmbPocketWidth arrays, so those arrays need entries up to index 8.
    ''' </summary>
    Private Sub cmbFlap_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPocket5.SelectedIndexChanged, cmbPocket6.SelectedIndexChanged, cmbPocket7.SelectedIndexChanged, cmbPocket8.SelectedIndexChanged
        Dim sPktStyle As String = ""
        Dim dHt As Double = 0.0
        Dim dWd As Double = 0.0

        If Not bIsLoading Then
            Dim iFlp As Integer = CType(sender, ComboBoxEdit).Tag
            udtStyle.Pocket5 = cmbPocket5.SelectedIndex : udtStyleText.Pocket5 = cmbPocket5.Text
            udtStyle.Pocket6 = cmbPocket6.SelectedIndex : udtStyleText.Pocket6 = cmbPocket6.Text
            udtStyle.Pocket7 = cmbPocket7.SelectedIndex : udtStyleText.Pocket7 = cmbPocket7.Text
            udtStyle.Pocket8 = cmbPocket8.SelectedIndex : udtStyleText.Pocket8 = cmbPocket8.Text
            Select Case iFlp
                Case 5 : sPktStyle = cmbPocket5.Text
                Case 6 : sPktStyle = cmbPocket6.Text
                Case 7 : sPktStyle = cmbPocket7.Text
                Case 8 : sPktStyle = cmbPocket8.Text
            End Select
            EnablePocketSettings()
            GetDefaultFlapSizes(sPktStyle, dHt, dWd)
            ' Flap defaults go to the separate flap fields, so choosing a flap does not replace
            ' the pocket size stored above.
            udtSetting.UFLapHeight = dHt : udtSetting.UFlapWidth = dWd
            cmbPocketHeight(iFlp).Text = (dHt * udtGlobal.dUnits).ToString
            cmbPocketWidth(iFlp).Text = (dWd * udtGlobal.dUnits).ToString
            SetComboPocketSize()
            SetComboFlapSize()
            SetStyleOptions("AppliedPockets")
        End If
    End Sub
    ''' <summary>
    ''' The new height is read from the cmbPocketHeight entry at the sender's Tag, converted to
    ''' internal units and stored. Width is not touched by this handler.
    ''' </summary>
    Private Sub cmbPktHeight(sender As Object, e As EventArgs) Handles cmbPktHeight3.SelectedIndexChanged, cmbPktHeight1.SelectedIndexChanged, cmbPktHeight2.SelectedIndexChanged, cmbPktHeight4.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        Dim iIndex As Integer = CType(sender, ComboBoxEdit).Tag

        ' As with the pockets above, one shared UPocketHeight is written, so the last height
        ' changed applies to all of them.
        udtSetting.UPocketHeight = cmbPocketHeight(iIndex).Text / udtGlobal.dUnits
        SetStyleOptions("PktSize")
    End Sub
#End Region

End Class
