' Keeps the skirt form's style and setting records in step with its editors, and refreshes the
' preview tabs. When a tab is selected, the matching HTML builder runs and that tab's browser then
' loads the resulting file. Check boxes and option buttons write into udtStyle and udtStyleText
' and then call SetStyleOptions with a key. Combo boxes parse their text, divide it by
' udtGlobal.dUnits, store the result in udtSetting and then call EnableSettingsByStyle. Most combo
' and check box handlers do nothing while bIsLoading is True, so filling the controls does not
' write values back into the records.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Bar
Imports DevExpress.XtraTab
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit.API.Native
Imports System.IO
Imports System.Math
Imports System.Reflection

Partial Public Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the HTML for the newly selected tab page and shows it in that page's web browser.
    ''' Pages are matched by index, so reordering the tabs in the designer changes which builder
    ''' runs.
    ''' </summary>
    Private Sub tabPatterns_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged

        ' Holds the path of the file for the browser to load; it stays empty when the design page
        ' is selected.
        Dim PrintFile As String = ""

        ' Any exception from the builders or from navigation is caught here and passed to
        ' GeneralError, so a failed rebuild does not escape the tab event.
        Try

            ' Index 0 is the design page, which has no HTML view, so nothing happens for it.
            If e.Page Is tabPatterns.TabPages(0) Then                 'tabDesign

            ElseIf e.Page Is tabPatterns.TabPages(1) Then             'tabSummary
                ' The path is built from gsSystemPath, so that global must be set before any tab
                ' other than the first is selected.
                PrintFile = gsSystemPath & "\Contents\HTML\Summary.htm"
                ' The builder runs before the File.Exists check, so whatever it writes to that
                ' path is what the browser loads; if no file is there, the browser keeps its
                ' previous page.
                HTMLDesignSettings()
                If File.Exists(PrintFile) = True Then webSummary.Navigate(PrintFile)

            ElseIf e.Page Is tabPatterns.TabPages(2) Then             'tabDefaults
                PrintFile = gsSystemPath & "\Contents\HTML\PMDefaults.htm"
                ' The current giGarmentType is passed, so the defaults shown follow the garment
                ' type that is active when the tab opens.
                GarmentDefaultSettingsHTML(giGarmentType)
                If File.Exists(PrintFile) = True Then webFitDefaults.Navigate(PrintFile)

            ElseIf e.Page Is tabPatterns.TabPages(3) Then             'tabPatterns
                PrintFile = gsSystemPath & "\Contents\HTML\Dimensions.htm"
                GarmentMeasurementsHTML()
                If File.Exists(PrintFile) = True Then webDimensions.Navigate(PrintFile)

            End If

        Catch ex As Exception
            ' Reflection supplies this handler's name, which GeneralError receives together with
            ' the exception.
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Each check box handler follows the same order: store the Boolean in udtStyle, then call
    ''' SetStyleOptions with a key for that option. The bIsLoading test keeps form filling from
    ''' writing back into udtStyle.
    ''' </summary>
    Private Sub chkBKickPleat_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBKickPleat.CheckedChanged
        If bIsLoading = False Then
            udtStyle.BKickPleat = chkBKickPleat.Checked
            SetStyleOptions("BKickPleat")
        End If
    End Sub

    Private Sub chkFKickPleat_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFKickPleat.CheckedChanged
        If bIsLoading = False Then
            udtStyle.FKickPleat = chkFKickPleat.Checked
            SetStyleOptions("FKickPleat")
        End If
    End Sub

    Private Sub chkCbBoxPleat_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkCbBoxPleat.CheckedChanged
        If bIsLoading = False Then
            udtStyle.CbBoxPleat = chkCbBoxPleat.Checked
            ' The key passed here is "CbPleat", not the field name CbBoxPleat, so any code that
            ' branches on the key must use this spelling.
            SetStyleOptions("CbPleat")
        End If
    End Sub

    Private Sub chkCfBoxPleat_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkCfBoxPleat.CheckedChanged
        If bIsLoading = False Then
            udtStyle.CFBoxPleat = chkCfBoxPleat.Checked
            ' Here the key is "CfPleat" while the field is CFBoxPleat.
            SetStyleOptions("CfPleat")
        End If
    End Sub

    Private Sub chkSFPleat_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSFPleat.CheckedChanged
        If bIsLoading = False Then
            ' The check box is named chkSFPleat but writes SsBoxPleat and passes the key
            ' "SsPleat".
            udtStyle.SsBoxPleat = chkSFPleat.Checked
            SetStyleOptions("SsPleat")
        End If
    End Sub

    ''' <summary>
    ''' Each setting combo follows the same path: CDbl parses the shown text, the result is divided
    ''' by udtGlobal.dUnits and stored in udtSetting, and then EnableSettingsByStyle runs. For
    ''' example, text "3" with dUnits 2 stores 1.5. The text must be numeric, because CDbl throws on
    ''' anything else and these handlers have no Try block.
    ''' </summary>
    Private Sub cmbPleatWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPleatWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.PleatWidth = CDbl(cmbPleatWidth.Text) / udtGlobal.dUnits
            ' An empty key is passed, unlike the extension, drop and flare combos, which pass a
            ' name for the value that changed.
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbKickPleat_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbKickPleat.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.KickPleatHeight = CDbl(cmbKickPleat.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSkirtGathers_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSkirtGathers.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SkirtGathers = CDbl(cmbSkirtGathers.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbCbExtension_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCbExtension.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.CbExtension = CDbl(cmbCbExtension.Text) / udtGlobal.dUnits
            ' Passes "CbExtension" so EnableSettingsByStyle can tell which value changed.
            EnableSettingsByStyle("CbExtension")
        End If
    End Sub

    Private Sub cmbCfExtension_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCfExtension.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.CfExtension = CDbl(cmbCfExtension.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("CfExtension")
        End If
    End Sub

    Private Sub cmbFacings_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFacings.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.FacingWidth = CDbl(cmbFacings.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbFlareDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFlareDepth.SelectedIndexChanged
        If bIsLoading = False Then
            ' The text is converted with CInt before and after the division, so both steps round
            ' to whole numbers using banker's rounding. For example, "5" with dUnits 2 gives 2.5,
            ' which rounds to 2; "7" with dUnits 2 gives 3.5, which rounds to 4. A dUnits of zero
            ' makes the quotient infinite, and the outer CInt then throws.
            udtSetting.FlareDepth = CInt(CInt(cmbFlareDepth.Text) / udtGlobal.dUnits)
            EnableSettingsByStyle("FlareDepth")
        End If
    End Sub

    Private Sub cmbFLDartLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFLDartLength.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.LFDartLength = CDbl(cmbFLDartLength.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbBLDartLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbBLDartLength.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.LBDartLength = CDbl(cmbBLDartLength.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbWaistEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbWaistEase.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.WaistEase = CDbl(cmbWaistEase.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbHipEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbHipEase.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.HipEase = CDbl(cmbHipEase.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbFlare_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFlare.SelectedIndexChanged
        If bIsLoading = False Then
            ' Uses the same double CInt rounding as the flare depth, so HemFlare always holds a
            ' whole number after the division.
            udtSetting.HemFlare = CInt(CInt(cmbFlare.Text) / udtGlobal.dUnits)
            EnableSettingsByStyle("Flare")
        End If
    End Sub

    Private Sub cmbGodetHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbGodetHeight.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.GodetHeight = CDbl(cmbGodetHeight.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbGodetWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbGodetWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.GodetWidth = CDbl(cmbGodetWidth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbFHemDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFHemDepth.SelectedIndexChanged
        If bIsLoading = False Then
            ' FrontHemDepth is also rounded to a whole number, unlike HemWidth below, which keeps
            ' the fraction from CDbl.
            udtSetting.FrontHemDepth = CInt(CInt(cmbFHemDepth.Text) / udtGlobal.dUnits)
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbHem_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbHem.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.HemWidth = CDbl(cmbHem.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbHipDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbHipDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.HipDepth = CDbl(cmbHipDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    ''' <summary>
    ''' No value is stored here; only EnableSettingsByStyle is told, through the key "ComboLength",
    ''' that the length combo changed.
    ''' </summary>
    Private Sub cmbLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbLength.SelectedIndexChanged
        If bIsLoading = False Then
            EnableSettingsByStyle("ComboLength")
        End If
    End Sub

    Private Sub cmbButton_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbButton.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.ButtonWidth = CDbl(cmbButton.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbLPocketHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbLPocketHeight.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.LPocketHeight = CDbl(cmbLPocketHeight.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    ''' <summary>
    ''' Both ruffle values are re-read from their combos whichever one changed, so RuffleWidth and
    ''' RuffleGathers always reflect both controls. Both combos must therefore hold numeric text at
    ''' that moment.
    ''' </summary>
    Private Sub cmbRuffleGathers_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbRuffleGathers.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.RuffleWidth = CDbl(cmbRuffleWidth.Text) / udtGlobal.dUnits
            udtSetting.RuffleGathers = CDbl(cmbRuffleGathers.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbRuffleWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbRuffleWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.RuffleWidth = CDbl(cmbRuffleWidth.Text) / udtGlobal.dUnits
            udtSetting.RuffleGathers = CDbl(cmbRuffleGathers.Text) / udtGlobal.dUnits
            ' The ruffle width change passes the key "RuffleWidth", while the gathers change above
            ' passes an empty key.
            EnableSettingsByStyle("RuffleWidth")
        End If
    End Sub

    ''' <summary>
    ''' This handler has no bIsLoading test, so it also fires while the form is being filled. It
    ''' stores the parsed text without dividing by udtGlobal.dUnits, so SeamAll keeps the value as
    ''' displayed.
    ''' </summary>
    Private Sub cmbSeams_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSeams.SelectedIndexChanged
        udtSetting.SeamAll = CDbl(cmbSeams.Text)
        EnableSettingsByStyle("Seams")
    End Sub
    Private Sub cmbLYokeDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbLYokeDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.LYokeDepth = CDbl(cmbLYokeDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    ''' <summary>
    ''' Handles a group of option buttons. Each button's Tag must hold an integer code, which goes
    ''' into udtStyle, and its caption goes into udtStyleText, so the code and the text stay paired.
    ''' DirectCast requires the sender to be a CheckEdit. Click handlers have no bIsLoading test, so
    ''' they run whenever a button is clicked.
    ''' </summary>
    Private Sub optClosure(ByVal sender As Object, ByVal e As EventArgs) Handles optClosure0.Click, optClosure1.Click, optClosure2.Click, optClosure6.Click, optClosure15.Click, optClosure16.Click
        udtStyle.LClosure = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.LClosure = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("LClosure")
    End Sub
    Private Sub optGodetStyle(ByVal sender As Object, ByVal e As EventArgs) Handles optGodetStyle1.Click, optGodetStyle2.Click, optGodetStyle3.Click
        udtStyle.GodetStyle = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.GodetStyle = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("GodetStyle")
    End Sub
    ''' <summary>
    ''' The eleven hem buttons share this handler. The stored number comes from each button's Tag,
    ''' not from the digit in its name, so the Tag values set in the designer decide the code.
    ''' </summary>
    Private Sub optHem(ByVal sender As Object, ByVal e As EventArgs) Handles optHem4.Click, optHem1.Click, optHem2.Click, optHem3.Click, optHem5.Click, optHem6.Click, optHem7.Click, optHem8.Click, optHem9.Click, optHem10.Click, optHem0.Click
        udtStyle.HemlineTreatment = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.HemlineTreatment = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("HemTreatment")
    End Sub
    Private Sub optHemShape(ByVal sender As Object, ByVal e As EventArgs) Handles optHemShape9.Click, optHemShape1.Click, optHemShape2.Click, optHemShape3.Click, optHemShape4.Click, optHemShape5.Click, optHemShape6.Click, optHemShape7.Click, optHemShape8.Click
        udtStyle.HemShape = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.HemShape = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("HemShape")
    End Sub
    Private Sub optHemSweep(ByVal sender As Object, ByVal e As EventArgs) Handles optHemSweep1.Click, optHemSweep2.Click, optHemSweep3.Click
        udtStyle.HemlineSweep = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.HemlineSweep = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("HemSweep")
    End Sub
    Private Sub optLPocket(ByVal sender As Object, ByVal e As EventArgs) Handles optLPocket0.Click, optLPocket8.Click, optLPocket10.Click, optLPocket1.Click, optLPocket2.Click, optLPocket9.Click, optLPocket3.Click, optLPocket4.Click, optLPocket5.Click, optLPocket6.Click, optLPocket7.Click
        udtStyle.LPocket = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.LPocket = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("LPocket")
    End Sub
    ''' <summary>
    ''' Although it is named after the first yoke button, this handler serves six yoke buttons; the
    ''' Tag decides the value of LYoke.
    ''' </summary>
    Private Sub optSkirtYoke1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optSkirtYoke7.Click, optSkirtYoke6.Click, optSkirtYoke5.Click, optSkirtYoke3.Click, optSkirtYoke2.Click, optSkirtYoke1.Click
        udtStyle.LYoke = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.LYoke = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("SkirtYoke")
    End Sub
    ''' <summary>
    ''' udtStyle and udtStyleText are always updated, but SetStyleOptions runs only when gbLoadStyle
    ''' is False. While a style is being loaded, the length is recorded without triggering the
    ''' dependent updates.
    ''' </summary>
    Private Sub optSkirtLength1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optSkirtLength1.Click, optSkirtLength2.Click, optSkirtLength3.Click, optSkirtLength4.Click, optSkirtLength5.Click
        udtStyle.SkirtLenOption = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.SkirtLenOption = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        If gbLoadStyle = False Then SetStyleOptions("Length")
    End Sub
    ''' <summary>
    ''' Choosing a gore count sets both the front and the back waist dart counts to the same number.
    ''' For example, a Tag of 4 gives 4 gores, 4 front darts and 4 back darts.
    ''' </summary>
    Private Sub optGores1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optGores1.Click, optGores2.Click, optGores3.Click, optGores4.Click
        udtStyle.NumGores = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.NumGores = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        ' The dart counts are copied before SetStyleOptions runs, so that call already sees the
        ' matching values.
        udtStyle.NumFWaistDarts = udtStyle.NumGores
        udtStyle.NumBWaistDarts = udtStyle.NumGores
        SetStyleOptions("SkirtGores")
    End Sub
    Private Sub optInsetPleats1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optInsetPleats1.Click, optInsetPleats2.Click
        udtStyle.InsetPleats = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.InsetPleats = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("InsetPleats")
    End Sub
    Private Sub optTiers1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optTiers1.Click, optTiers2.Click, optTiers3.Click
        udtStyle.NumTiers = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.NumTiers = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("NumTiers")
    End Sub

    Private Sub cmbSsMove_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSsMove.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SSMove = CDbl(cmbSsMove.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbCfDrop_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCfDrop.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.CfDrop = CDbl(cmbCfDrop.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("CfDrop")
        End If
    End Sub
    Private Sub cmbCbDrop_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCbDrop.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.CbDrop = CDbl(cmbCbDrop.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("CbDrop")
        End If
    End Sub
    Private Sub cmbSsDrop_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSsDrop.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SsDrop = CDbl(cmbSsDrop.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("SsDrop")
        End If
    End Sub

    Private Sub cmbLowWaist_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbLowWaist.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.LowWaist = CDbl(cmbLowWaist.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbFDartPosition_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFDartPosition.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.FDartPosition = CDbl(cmbFDartPosition.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbBDartPosition_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbBDartPosition.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.BDartPosition = CDbl(cmbBDartPosition.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbWaistband_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbWaistband.SelectedIndexChanged
        udtSetting.WaistbandWidth = CDbl(cmbWaistband.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub


    Private Sub optWrapShape_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optWrapShape1.Click, optWrapShape2.Click, optWrapShape3.Click, optWrapShape4.Click, optWrapShape5.Click, optWrapShape6.Click
        udtStyle.SkirtWrapShape = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.SkirtWrapShape = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("SkirtWrapShape")
    End Sub

    ''' <summary>
    ''' Records the flounce choice and then applies one rule specific to a style before the general
    ''' update.
    ''' </summary>
    Private Sub optFlounce1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optFlounce1.Click, optFlounce4.Click, optFlounce2.Click, optFlounce5.Click
        udtStyle.SkirtFlounce = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.SkirtFlounce = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        ' The test compares the caption text in udtStyleText, so it depends on the exact strings
        ' "Cabana" and "Gathered" shown on the controls.
        Select Case udtStyleText.LStyle
            Case "Cabana"
                ' For the Cabana style, picking Gathered turns the ruffle gathers combo on. Other
                ' choices leave its Enabled state as it was, so turning it off again is left to
                ' later code.
                If udtStyleText.SkirtFlounce = "Gathered" Then cmbRuffleGathers.Enabled = True
            Case Else

        End Select
        ' SetStyleOptions runs after the Cabana rule, so it sees the combo already enabled.
        SetStyleOptions("SkirtFlounce")
    End Sub

    Private Sub cmbPktOpen_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPktOpen.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.PktOpen = CDbl(cmbPktOpen.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbPktDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPktDepth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.PktDepth = CDbl(cmbPktDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbPktBag_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPktBag.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.BagDepth = CDbl(cmbPktBag.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    ''' <summary>
    ''' The value goes into udtStyle.LWaist, but the caption is stored under
    ''' udtStyleText.LWaistline; the two field names differ.
    ''' </summary>
    Private Sub optWaistline(ByVal sender As Object, ByVal e As EventArgs) Handles optWaist1.Click, optWaist2.Click, optWaist3.Click, optWaist5.Click, optWaist6.Click, optWaist7.Click
        udtStyle.LWaist = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.LWaistline = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("SkirtWaist")
    End Sub

    Private Sub optWaistFit(ByVal sender As Object, ByVal e As EventArgs) Handles optWaistFit1.Click, optWaistFit2.Click, optWaistFit3.Click
        udtStyle.WaistFit = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.WaistFit = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("WaistFit")
    End Sub

    ''' <summary>
    ''' The panel width is also rounded twice by CInt, so the stored width is a whole number. For
    ''' example, "9" with dUnits 2 gives 4.5, which rounds to 4.
    ''' </summary>
    Private Sub cmbPanelWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPanelWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.PantPanelWidth = CInt(CInt(cmbPanelWidth.Text) / udtGlobal.dUnits)
            EnableSettingsByStyle("")
        End If
    End Sub

    ''' <summary>
    ''' Stores the selected position rather than a parsed number, so the order of the items in the
    ''' list sets the meaning of StretchType. SelectedIndex is -1 when no item is selected. The
    ''' visible text is stored separately as StretchFactor.
    ''' </summary>
    Private Sub cmbStretch_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbStretch.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.StretchType = cmbStretch.SelectedIndex
            udtStyleText.StretchFactor = cmbStretch.Text
            EnableSettingsByStyle("StretchType")
        End If
    End Sub

    Private Sub optTrain0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optTrain0.Click, optTrain1.Click, optTrain2.Click
        udtStyle.TrainStyle = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.TrainStyle = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("TrainStyle")
    End Sub

    ''' <summary>
    ''' Passes an empty key to SetStyleOptions, unlike the train style handler, which passes
    ''' "TrainStyle".
    ''' </summary>
    Private Sub optTrainHem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optTrainHem1.Click, optTrainHem2.Click, optTrainHem3.Click
        udtStyle.TrainHemline = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.TrainHemline = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("")
    End Sub

    Private Sub optTrainWaist_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optTrainWaist1.Click, optTrainWaist2.Click, optTrainWaist3.Click
        udtStyle.TrainWaist = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.TrainWaist = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("")
    End Sub


    ''' <summary>
    ''' The train length is rounded to a whole number in the same two CInt steps as the flare depth
    ''' and panel width.
    ''' </summary>
    Private Sub cmbTrainLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbTrainLength.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.TrainLength = CInt(CInt(cmbTrainLength.Text) / udtGlobal.dUnits)
            EnableSettingsByStyle("")
        End If
    End Sub


End Class
