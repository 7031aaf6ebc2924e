' Sets up the classic dress editing form and copies its combo box choices into shared global
' setting structures. On load, unless gbHideForm is set, it points the global CAD references at
' the form's three drawing controls, fixes the garment type, loads styles and defaults, then fills
' the combos while bIsLoading is True. The Finally block clears the one-shot flags and bIsLoading.
' Each combo handler does nothing while bIsLoading is True. Otherwise it divides the displayed
' text by udtGlobal.dUnits, stores the result in udtSetting or udtMeas, and calls
' EnableSettingsByStyle. Tab handlers set giComponentFlag or rebuild and show HTML reports.
Imports DevExpress.XtraTab

Partial Public Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmDresses_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' When gbHideForm is True, this whole setup block is skipped, but the fit-defaults
            ' reminder and overlay button code below still run.
            If gbHideForm = False Then
                ' Raised first so that combo SelectedIndexChanged events fired while the lists are
                ' filled below are ignored and cannot overwrite the settings being loaded.
                Me.bIsLoading = True

                'Set The Form SkinStyle And LookandFeel
                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1

                ' Both global flags record this form's name as the active form.
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name

                Me.Text = "Dresses - Classic"

                ' These globals are set before any loading call below, so anything those calls do
                ' through the global CAD references targets this form's three drawing controls.
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                giGarmentType = gtDress
                ' The converted garment type is stored in udtStyle and also used as the filter for
                ' the style list loaded next.
                udtStyle.sGarmentType = GetGarmentTypeForSave(giGarmentType)

                'Set Main Components Flag
                giComponentFlag = 1

                'Load The Control Arrays
                LoadDressControlArrays()

                'Load The Styles Style Dataset And Fill The ImageListbox
                LoadMainStylesListBox(udtStyle.sGarmentType)

                ' When a style is being loaded, the reset and default loading are skipped, so the
                ' structures keep the values already in them.
                If gbLoadStyle = True Then
                    'Do Nothing
                Else
                    'Add The Default Garment
                    udtDefault.GarmentType = gtDress
                    'Clear The Dynamic Structures
                    ResetStructures()
                    ' ResetStructures must run before these calls, because the defaults records
                    ' are loaded into the cleared structures.
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                    LoadShellDefaultsRecord()
                    ' Called after the defaults load, so the shoulder length combo reflects the
                    ' newly loaded values.
                    SetComboShoulderLength()
                End If

                'Load The Control Combo Boxes
                LoadDressComboBoxes()
                LoadSleeveComboBoxes()
                LoadCollarComboBoxes()
                LoadEaseComboBoxes()

                AllFormSettings.EnableNeckShape()

                'Draw Pattern Symbols
                LoadDrawingSymbolFiles()

                SetStyleOptions("Style")
            End If

            ' VB's And evaluates both sides, so CheckforFitDefaultsRecord always runs. The
            ' reminder shows only when no fit-defaults record exists and that reminder is enabled.
            If CheckforFitDefaultsRecord() = False And udtReminders.SetFitDefaults = True Then
                udtReminders.Reminder = 5
                iResponse = Reminders(1)
            End If

            'Set Garment Information After Settings are Loaded
            If udtGlobal.ShowSloper = False Then
                tbSloper.Caption = "Show Overlay"
                tbSloper.Glyph = My.Resources.ShowSloper
            ElseIf udtGlobal.ShowSloper = True Then
                tbSloper.Caption = "Hide Overlay"
                tbSloper.Glyph = My.Resources.HideSloper
            End If

        Catch ex As Exception
            ' The current method's name is passed so the error report identifies this handler.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            ' The Finally block runs after success or an exception, so the cursors and views are
            ' always restored.
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            ' Clearing gbLoadStyle and gbHideForm here makes both one-shot flags that apply to a
            ' single load only. bIsLoading is cleared last so that combo changes take effect from
            ' then on.
            gbLoadStyle = False
            gbHideForm = False
            Me.bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same zoom call as the end of loading, so all three views are refit after every
    ''' resize.
    ''' </summary>
    Private Sub frmDresses_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        ' Selected lengths are gathered only during a save and never during a WDF conversion.
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then
            GetSelectedLengths()
        End If
    End Sub

    ''' <summary>
    ''' Selecting in the front view (CAD2) reads the front symbol name, and selecting in the back
    ''' view (CAD3) reads the back symbol name.
    ''' </summary>
    Private Sub CAD2_SelectObjectEvent() Handles CAD2.SelectObjectEvent
        GetFrontSymbolName()
    End Sub

    Private Sub CAD3_SelectObjectEvent() Handles CAD3.SelectObjectEvent
        GetBackSymbolName()
    End Sub

    ''' <summary>
    ''' The mapping depends on tab position, not tab name, so reordering tabAll pages changes which
    ''' flag and option set apply. Pages 0, 1 and 7 share flag 1, and pages 5 and 6 share flag 5.
    ''' The flag is set before SetStyleOptions runs.
    ''' </summary>
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        Try
            'Set The Components Setting Type
            If e.Page Is tabAll.TabPages.Item(0) Then
                giComponentFlag = 1
                Call SetStyleOptions("StyleTab")
            ElseIf e.Page Is tabAll.TabPages.Item(1) Then
                giComponentFlag = 1
                Call SetStyleOptions("DartsTab")
            ElseIf e.Page Is tabAll.TabPages.Item(2) Then
                giComponentFlag = 3
                Call SetStyleOptions("SleeveTab")
            ElseIf e.Page Is tabAll.TabPages.Item(3) Then
                giComponentFlag = 2
                Call SetStyleOptions("CollarTab")
            ElseIf e.Page Is tabAll.TabPages.Item(4) Then
                giComponentFlag = 4
                Call SetStyleOptions("PocketTab")
            ElseIf e.Page Is tabAll.TabPages.Item(5) Then
                giComponentFlag = 5
                Call SetStyleOptions("SkirtsTab")
            ElseIf e.Page Is tabAll.TabPages.Item(6) Then
                giComponentFlag = 5
                Call SetStyleOptions("DetailsTab")
            ElseIf e.Page Is tabAll.TabPages.Item(7) Then
                giComponentFlag = 1
                Call SetStyleOptions("SettingsTab")
            End If

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Page 0 does nothing. Pages 1 to 3 each regenerate their HTML file first and then navigate
    ''' only if the file exists, so a failed generation leaves the browser showing its previous
    ''' page.
    ''' </summary>
    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        Dim sFileName As String = ""
        Try
            If e.Page Is tabPatterns.TabPages.Item(0) Then
            ElseIf e.Page Is tabPatterns.TabPages.Item(1) Then
                sFileName = gsSystemPath & "\Contents\HTML\Summary.htm"
                HTMLDesignSettings()
                If IO.File.Exists(sFileName) Then
                    webSummary.Navigate(sFileName)
                End If
            ElseIf e.Page Is tabPatterns.TabPages.Item(2) Then
                sFileName = gsSystemPath & "\Contents\HTML\PMDefaults.htm"
                GarmentDefaultSettingsHTML(giGarmentType)
                If IO.File.Exists(sFileName) Then
                    webFitDefaults.Navigate(sFileName)
                End If
            ElseIf e.Page Is tabPatterns.TabPages.Item(3) Then
                sFileName = gsSystemPath & "\Contents\HTML\Dimensions.htm"
                GarmentMeasurementsHTML()
                If IO.File.Exists(sFileName) Then
                    webDimensions.Navigate(sFileName)
                End If
            End If

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub cmbBlousing_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBlousing.SelectedIndexChanged
        If bIsLoading = False Then
            ' The text is converted to an integer, divided, and converted again with CInt, which
            ' uses banker's rounding. For example, text "3" with dUnits 2 gives 1.5, which rounds
            ' to 2, while "5" gives 2.5, which rounds to 2.
            udtSetting.Blousing = CInt(CInt(cmbBlousing.Text) / udtGlobal.dUnits)
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbKickPleat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKickPleat.SelectedIndexChanged
        If bIsLoading = False Then
            ' No CInt is applied here, so the text is converted implicitly and the quotient is
            ' handed to the field as a Double.
            udtSetting.KickPleatHeight = cmbKickPleat.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbPleatWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPleatWidth.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.PleatWidth = cmbPleatWidth.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbRaiseWaistline_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRaiseWaistline.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.RaiseWaist = cmbRaiseWaistline.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSkirtGathers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSkirtGathers.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.SkirtGathers = cmbSkirtGathers.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbArmhole_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbArmhole.SelectedIndexChanged
        If bIsLoading = False Then
            ' Armdrop mirrors the new setting. gdBicepArmDrop and gdCapIncrement are zeroed, as
            ' they are in the chest ease handler.
            udtSetting.ArmDropSetting = cmbArmhole.Text / udtGlobal.dUnits
            udtSetting.Armdrop = udtSetting.ArmDropSetting
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbBustPt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBustPt.SelectedIndexChanged
        If bIsLoading = False Then
            ' This handler writes to the measurements structure rather than to udtSetting.
            udtMeas.BustPoint = cmbBustPt.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbCbExtension_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCbExtension.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.CbExtension = cmbCbExtension.Text / udtGlobal.dUnits
            ' Unlike most handlers, this one passes the setting's name, letting
            ' EnableSettingsByStyle react to the specific change. The same applies to CfExtension,
            ' ShoulderLength, ShoulderPoint and Flare.
            Call EnableSettingsByStyle("CbExtension")
        End If
    End Sub

    Private Sub cmbCfExtension_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCfExtension.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.CfExtension = cmbCfExtension.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("CfExtension")
        End If
    End Sub

    Private Sub cmbFacings_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFacings.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.FacingWidth = cmbFacings.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbFlareDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFlareDepth.SelectedIndexChanged
        If bIsLoading = False Then
            ' Rounded with the same double CInt as blousing before the limit check below.
            udtSetting.FlareDepth = CInt(CInt(cmbFlareDepth.Text) / udtGlobal.dUnits)
            ' The depth is clamped to FinLength minus 3. For example, with FinLength 30 the limit
            ' is 27: a depth of 28 shows the message, is set to 27, and the combo shows CInt(27 *
            ' dUnits).
            If udtSetting.FlareDepth > udtSetting.FinLength - 3 Then
                sMsg = "Flare depth cannot be lower than skirt length."
                iResponse = CustomBox(sMsg, 1)
                udtSetting.FlareDepth = udtSetting.FinLength - 3
                cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
            End If
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbFUDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFUDartLength.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.UFDartLength = cmbFUDartLength.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbFLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFLDartLength.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.LFDartLength = cmbFLDartLength.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbBUDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBUDartLength.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.UBDartLength = cmbBUDartLength.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbBLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBLDartLength.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.LBDartLength = cmbBLDartLength.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbDartOverride_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDartOverride.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.DartOverride = cmbDartOverride.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbShoulderLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderLength.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.ShoulderLength = cmbShoulderLength.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("ShoulderLength")
        End If
    End Sub

    Private Sub cmbShoulderPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderPoint.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.ShoulderPoint = cmbShoulderPoint.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("ShoulderPoint")
        End If
    End Sub

    Private Sub cmbChestEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChestEase.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.ChestEase = cmbChestEase.Text / udtGlobal.dUnits
            ' Zeroed for the same reason as in the armhole handler whenever chest ease changes.
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbWaistEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWaistEase.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.WaistEase = cmbWaistEase.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbHipEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipEase.SelectedIndexChanged
        If bIsLoading = False Then
            udtSetting.HipEase = cmbHipEase.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbFlare_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFlare.SelectedIndexChanged
        If bIsLoading = False Then
            ' Stored with banker's rounding as an integer, then reported to EnableSettingsByStyle
            ' by the name "Flare".
            udtSetting.HemFlare = CInt(CInt(cmbFlare.Text) / udtGlobal.dUnits)
            Call EnableSettingsByStyle("Flare")
        End If
    End Sub

    ''' <summary>
    ''' The Handles clause binds this handler to cmbShoulderDartPos, whatever the handler's own name
    ''' says.
    ''' </summary>
    Private Sub cmbFShoulderDart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderDartPos.SelectedIndexChanged
        If bIsLoading = False Then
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
            ' Uses the same double CInt rounding as blousing, flare and flare depth, so the front
            ' hem depth is kept as a whole number of base units.
            udtSetting.FrontHemDepth = CInt(CInt(cmbFHemDepth.Text) / udtGlobal.dUnits)
            Call EnableSettingsByStyle("")
        End If
    End Sub
End Class
