' Sets up and runs the editing form for classic tops, jackets and sheaths, which shows one pattern
' in three CAD views. The load handler sets the shared globals, the garment type and the component
' flag, and fills the style list. For a new pattern it also loads defaults from the database, and
' then it fills the combo boxes. While that happens, bIsLoading is True, so each combo handler
' returns before it writes a setting. The Finally block clears the flag after loading. Tab
' handlers pass the chosen page to SetStyleOptions or rebuild an HTML report. Each combo handler
' divides the value shown by udtGlobal.dUnits, stores the result and calls EnableSettingsByStyle.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports DevExpress.LookAndFeel

Partial Public Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmBlouses_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' When gbHideForm is True, the whole setup block is skipped and only the reminder
            ' check and the overlay button update run. Finally sets the flag back to False, so the
            ' next load does the full setup.
            If gbHideForm = False Then
                'Set loading flag to true so settings don't get written when
                'combo boxes are loading values for listing or getting stored
                'values from udtStyle structure
                bIsLoading = True

                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1

                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name

                Me.Text = "Tops, Jackets, and Sheaths - Classic"

                'Set App.hWND for wrapper functions here, so turning it on is not necessary
                'if a message box comes up in the middle of the loading of a pattern
                'Exisiting functions will be set from the wrapper class
                gActiveCAD = CAD1
                ' CAD2 and CAD3 become the front and back drawing globals, and their
                ' SelectObjectEvent handlers below read symbol names from them.
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3

                'Sets flags to control window processing
                giGarmentType = gtTop

                'Set style name to correct garment type to change save style and save look
                udtStyle.sGarmentType = GetGarmentTypeForSave(giGarmentType)

                'Set component flag for the garment type
                giComponentFlag = 1

                'Load control arrays for screen label and control array
                modControlArrays.LoadBlouseControlArrays()

                'Load listboxes for style names for garment
                LoadMainStylesListBox(udtStyle.sGarmentType)

                ' A False gbLoadStyle means a new pattern, so defaults are loaded. When it is
                ' True, the style already in the structures is kept. Finally resets gbLoadStyle to
                ' False, so the next opening starts a new pattern unless the caller sets it again.
                If gbLoadStyle = False Then
                    'Initializes structures for new pattern
                    udtDefault.GarmentType = gtTop
                    ' ResetStructures runs first so that the fit, design and shell default records
                    ' load into freshly initialised structures.
                    ResetStructures()                                       'Initializes all structures for new style
                    LoadFitDefaultsRecord(udtDefault.GarmentType)           'Loads enabled flags, IsModified flags, and defaults structures from database
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)        'Loads enabled flags, IsModified flags, and defaults structures from database
                    LoadShellDefaultsRecord()
                    SetComboShoulderLength()                                'Sets the udtStyle.ShoulderLength variable to calculated value before showing dialog
                End If

                ' A box pleat needs FinLength to be at least HipDepth + 2. For example, HipDepth 8
                ' with FinLength 9.5 is under 10, so the box is disabled, unchecked and SsBoxPleat
                ' is cleared. FinLength 10 enables it but leaves its checked state as it was.
                If udtSetting.FinLength < udtSetting.HipDepth + 2 Then
                    chkSfBoxPleat.Enabled = False
                    chkSfBoxPleat.Checked = False
                    udtStyle.SsBoxPleat = False
                Else
                    chkSfBoxPleat.Enabled = True
                End If

                'Initialize combo boxes
                LoadBlouseComboBoxes()      'In modComboBox - initialized combo boxes for this form
                LoadSleeveComboBoxes()
                LoadCollarComboBoxes()
                LoadEaseComboBoxes()

                'Disable controls based on Haute Couture Properties
                EnableNeckShape()

                'Load symbol file names
                LoadDrawingSymbolFiles()

                SetStyleOptions("Style")
            End If

            ' This check runs even when the setup block was skipped. Reminder index 5 is set on
            ' udtReminders before Reminders(1) is called.
            If CheckforFitDefaultsRecord() = False And udtReminders.SetFitDefaults = True Then
                udtReminders.Reminder = 5
                iResponse = Reminders(1)
            End If

            ' The caption and glyph name the action the button will take, so a hidden overlay
            ' shows "Show Overlay".
            If udtGlobal.ShowSloper = False Then
                tbSloper.Caption = "Show Overlay"
                tbSloper.Glyph = My.Resources.ShowSloper
            ElseIf udtGlobal.ShowSloper = True Then
                tbSloper.Caption = "Hide Overlay"
                tbSloper.Glyph = My.Resources.HideSloper
            End If

        Catch ex As Exception
            ' The error report is tagged with this procedure's name, taken through reflection.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            'Reset screen cursor
            Cursor = Cursors.Default

            frmMain.Cursor = Cursors.Default

            ' Each of the three views gets a delayed zoom-all with argument 50, here and in the
            ' resize handler.
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)

            'Set form flag to hide
            gbLoadStyle = False
            ' Resetting the flags in Finally means they are cleared even after an exception.
            ' bIsLoading is cleared last, so the combo handlers start writing settings only after
            ' the load has finished.
            gbHideForm = False
            bIsLoading = False

        End Try
    End Sub

    Private Sub frmBlouses_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)

    End Sub

    ''' <summary>
    ''' Selected lengths are read only when gbSaveClickedFlag is set and gbWDFConvertFlag is not.
    ''' Other selections in CAD1 do nothing.
    ''' </summary>
    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then
            GetSelectedLengths()
        End If
    End Sub

    Private Sub CAD2_SelectObjectEvent() Handles CAD2.SelectObjectEvent
        GetFrontSymbolName()
    End Sub

    Private Sub CAD3_SelectObjectEvent() Handles CAD3.SelectObjectEvent
        GetBackSymbolName()
    End Sub

    ''' <summary>
    ''' Pages are matched by index, so reordering the tabs changes the mapping. Pages 0, 1, 5 and 6
    ''' set component flag 1, Collars sets 2, Sleeves sets 3 and Pockets sets 4. The page name then
    ''' goes to SetStyleOptions.
    ''' </summary>
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        Try
            If e.Page Is tabAll.TabPages(0) Then 'Style Information
                giComponentFlag = 1
                SetStyleOptions("StyleTab")
            ElseIf e.Page Is tabAll.TabPages(1) Then 'Darts
                giComponentFlag = 1
                SetStyleOptions("DartsTab")
            ElseIf e.Page Is tabAll.TabPages(2) Then 'Sleeves
                giComponentFlag = 3
                SetStyleOptions("SleeveTab")
            ElseIf e.Page Is tabAll.TabPages(3) Then 'Collars
                giComponentFlag = 2
                SetStyleOptions("CollarTab")
            ElseIf e.Page Is tabAll.TabPages(4) Then 'Pockets
                giComponentFlag = 4
                SetStyleOptions("PocketTab")
            ElseIf e.Page Is tabAll.TabPages(5) Then 'Details
                giComponentFlag = 1
                SetStyleOptions("DetailsTab")
            ElseIf e.Page Is tabAll.TabPages(6) Then 'Settings
                giComponentFlag = 1
                SetStyleOptions("SettingsTab")
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Page 0 does nothing. Each other page first rebuilds its HTML file through the matching
    ''' generator and then navigates to it only if the file exists, so a failed write leaves the
    ''' browser as it was.
    ''' </summary>
    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged

        Dim sHtmFile As String = ""

        Try
            If e.Page Is tabPatterns.TabPages(0) Then 'Dimensions
            ElseIf e.Page Is tabPatterns.TabPages(1) Then 'Summary
                sHtmFile = gsSystemPath & "\Contents\HTML\Summary.htm"
                HTMLDesignSettings()
                If IO.File.Exists(sHtmFile) = True Then
                    webSummary.Navigate(sHtmFile)
                End If

            ElseIf e.Page Is tabPatterns.TabPages(2) Then ' Fit Defaults
                sHtmFile = gsSystemPath & "\Contents\HTML\PMDefaults.htm"
                GarmentDefaultSettingsHTML(giGarmentType)
                If IO.File.Exists(sHtmFile) = True Then
                    webFitDefaults.Navigate(sHtmFile)
                End If

            ElseIf e.Page Is tabPatterns.TabPages(3) Then ' Dimensions
                sHtmFile = gsSystemPath & "\Contents\HTML\Dimensions.htm"
                GarmentMeasurementsHTML()
                If IO.File.Exists(sHtmFile) = True Then
                    webDimensions.Navigate(sHtmFile)
                End If

            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' All combo handlers follow one pattern. They return while loading, convert the text with
    ''' CDbl, divide by udtGlobal.dUnits and store the result. For example, with dUnits 2 and the
    ''' text "3", 1.5 is stored. Text that is empty or not numeric makes CDbl throw, and no handler
    ''' here catches it.
    ''' </summary>
    Private Sub cmbArmhole_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbArmhole.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' Both ArmDropSetting and Armdrop take the new value. gdBicepArmDrop and gdCapIncrement
        ' are zeroed so that they are worked out again from the new arm drop.
        udtSetting.ArmDropSetting = CDbl(cmbArmhole.Text) / udtGlobal.dUnits
        udtSetting.Armdrop = udtSetting.ArmDropSetting
        'Initialize the bicep arm drop incase it has changed
        gdBicepArmDrop = 0
        gdCapIncrement = 0

        ' An empty key is passed when no setting-specific handling is requested. The extension,
        ' flare and shoulder handlers pass their own names instead.
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBustPt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBustPt.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' This value goes into the measurement structure udtMeas, not udtSetting like the other
        ' combos.
        udtMeas.BustPoint = CDbl(cmbBustPt.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCbExtension_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCbExtension.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.CbExtension = CDbl(cmbCbExtension.Text) / udtGlobal.dUnits
        ' This handler passes "CbExtension" so that EnableSettingsByStyle can respond to this
        ' setting in particular.
        EnableSettingsByStyle("CbExtension")
    End Sub

    Private Sub cmbCfExtension_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCfExtension.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.CfExtension = CDbl(cmbCfExtension.Text) / udtGlobal.dUnits

        EnableSettingsByStyle("CfExtension")
    End Sub

    Private Sub cmbFacings_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFacings.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        udtSetting.FacingWidth = CDbl(cmbFacings.Text) / udtGlobal.dUnits

        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFlareDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFlareDepth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        ' CInt rounds the text to a whole number before dividing, using banker's rounding. For
        ' example, "2.5" becomes 2 and "3.5" becomes 4, so fractional entries do not pass through.
        udtSetting.FlareDepth = CInt(cmbFlareDepth.Text) / udtGlobal.dUnits

        EnableSettingsByStyle("FlareDepth")
    End Sub

    Private Sub cmbFUDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFUDartLength.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.UFDartLength = CDbl(cmbFUDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFLDartLength.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.LFDartLength = CDbl(cmbFLDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBUDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBUDartLength.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.UBDartLength = CDbl(cmbBUDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")

    End Sub

    Private Sub cmbBLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBLDartLength.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.LBDartLength = CDbl(cmbBLDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbDartOverride_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDartOverride.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.DartOverride = CDbl(cmbDartOverride.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbShoulderLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderLength.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' The shoulder length chosen here replaces the computed value that SetComboShoulderLength
        ' placed there during load.
        udtSetting.ShoulderLength = CDbl(cmbShoulderLength.Text) / udtGlobal.dUnits

        EnableSettingsByStyle("ShoulderLength")
    End Sub

    Private Sub cmbShoulderPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderPoint.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.ShoulderPoint = CDbl(cmbShoulderPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderPoint")
    End Sub

    Private Sub cmbChestEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChestEase.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.ChestEase = CDbl(cmbChestEase.Text) / udtGlobal.dUnits

        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbWaistEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWaistEase.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.WaistEase = CDbl(cmbWaistEase.Text) / udtGlobal.dUnits

        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHipEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipEase.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtSetting.HipEase = CDbl(cmbHipEase.Text) / udtGlobal.dUnits

        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFlare_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFlare.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' HemFlare is also rounded by CInt before the unit division, the same as FlareDepth, and
        ' the handler passes "Flare" as the key.
        udtSetting.HemFlare = CInt(cmbFlare.Text) / udtGlobal.dUnits

        EnableSettingsByStyle("Flare")
    End Sub

End Class
