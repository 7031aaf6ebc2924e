Imports SysCAD.Protean
Imports SysCADUtils.Utils

Imports System.IO
Imports Microsoft.Win32

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTab
Imports DevExpress.XtraRichEdit

Partial Public Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

#Region " frmJumpsuits_Load"
    ''' <summary>
    ''' The combo handlers below exit while bIsLoading is True, so filling the combos here never
    ''' writes udtSetting or triggers EnableSettingsByStyle. The Finally block clears the flag even
    ''' when loading fails.
    ''' </summary>
    Private Sub frmJumpsuits_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Jumpsuit form load
        Try
            ' When gbHideForm is True, all setup is skipped. The reminder check, sloper caption,
            ' zoom and flag resets below still run.
            If gbHideForm = False Then

                ' This must be set before any combo is loaded, or every SelectedIndexChanged
                ' handler would act on partly loaded values.
                bIsLoading = True

                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1   'needed for HTML settings

                gsFormFlag = Me.Name    'used in help form
                gsHelpFlag = Me.Name    'used in help form
                Me.Text = "Jumpsuits - Classic"
                ' CAD1 is the active drawing, CAD2 the front and CAD3 the back. The select
                ' handlers further down rely on this mapping.
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3

                giGarmentType = enumGarmentType.gsJUMPSUITS
                ' LoadMainStylesListBox reads sGarmentType, so it has to be set first.
                udtStyle.sGarmentType = GetGarmentTypeForSave(giGarmentType)

                'Style nodes by default
                'The setting of the component flag will draw the active pattern in Draw_frmStyles in
                'the TreeView_AfterSelect routine initially.
                giComponentFlag = 1

                'Load listbox control arrays
                LoadJumpsuitControlArrays()
                'load listboxes for main style library selection on left side
                LoadMainStylesListBox(udtStyle.sGarmentType)

                'Only reset and reload default structures and defaults 
                'only if load a style has not been selected since the defaults
                'would be part of the style from the database
                If gbLoadStyle = False Then
                    'Set garment type for defaults from style
                    udtDefault.GarmentType = enumGarmentType.gsJUMPSUITS

                    'reset structures so components can be properly enabled
                    'when style loaded from database
                    ResetStructures()

                    'load and enable components based on defaults
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                    LoadShellDefaultsRecord()
                    SetComboShoulderLength()

                    'use comboboxes on panel instead of measurement setting
                    GetPantLength()
                    ' A zero ULength goes with the "No Waistline" text. Keep the number and its
                    ' text in step.
                    udtStyle.ULength = 0
                    udtStyleText.ULength = "No Waistline"

                End If

                'Load comboboxes for shirt style panels: general, sleeve,collar and facings
                LoadJumpsuitComboBoxes()
                LoadSleeveComboBoxes()
                LoadCollarComboBoxes()

                LoadEaseComboBoxes()
                AllFormSettings.EnableNeckShape() 'show neckline shapes if round only

                'Load List for all pattern templates and symbols
                LoadDrawingSymbolFiles()

                'Set Style Category and List
                SetStyleOptions("Style")
            End If

            'Check Fit Defaults
            If CheckforFitDefaultsRecord() = False And udtReminders.SetFitDefaults = True Then
                ' The condition uses And, not AndAlso, so CheckforFitDefaultsRecord is called even
                ' when the fit-defaults reminder is off.
                udtReminders.Reminder = enumReminder.gsGarFitDefaults
                iResponse = Reminders(1)
            End If

            'slopers are not visible initially
            If udtGlobal.ShowSloper = False Then
                ' The caption and glyph name the action the button will take, which is the
                ' opposite of the current ShowSloper state.
                tbSloper.Caption = "Show Overlay"
                tbSloper.Glyph = My.Resources.ShowSloper
            ElseIf udtGlobal.ShowSloper = True Then
                tbSloper.Caption = "Hide Overlay"
                tbSloper.Glyph = My.Resources.HideSloper
            End If

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            'Set mouse pointer back to default
            Me.Cursor = Cursors.Default
            ' This runs whether or not the load succeeded.
            frmMain.Cursor = Cursors.Default

            'Zoom on CAD and Form Location

            CAD1.DelayZoomAllTool(50)
            ' Each drawing is zoomed to fit after load, even when the form was hidden or the load
            ' failed.
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)

            'reset form load variables
            gbLoadStyle = False
            ' Both flags apply to one load only. Clearing them here means the next open loads the
            ' defaults again unless a caller sets gbLoadStyle first.
            gbHideForm = False
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' A resize re-fits all three drawings, in the same way as the end of the load.
    ''' </summary>
    Private Sub frmJumpsuits_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

#End Region

    'All Cad Events
#Region "    All Cad Events"
#Region " CAD1_SelectObjectEvent"
    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent

        ' Lengths are collected from a selection only while a save is in progress and no WDF
        ' conversion is running.
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then GetSelectedLengths()

    End Sub
#End Region

#Region " CAD2_SelectObjectEvent"
    Private Sub CAD2_SelectObjectEvent() Handles CAD2.SelectObjectEvent
        ' CAD2 holds the front drawing, so selections there look up front symbols. CAD3 below does
        ' the same for the back.
        GetFrontSymbolName()
    End Sub
#End Region

#Region " CAD3_SelectObjectEvent"
    Private Sub CAD3_SelectObjectEvent() Handles CAD3.SelectObjectEvent
        GetBackSymbolName()
    End Sub
#End Region
#End Region

#Region " Tab Events"
    Private Sub tabAll_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        Try
            ' Pages are matched by index, so reordering tabAll changes which component flag and
            ' option set each page gets. The settings page at index 6 uses the body flag.
            If e.Page Is Me.tabAll.TabPages(0) Then
                giComponentFlag = enumComponentFlag.gsBODY
                SetStyleOptions("StyleTab")
            ElseIf e.Page Is Me.tabAll.TabPages(1) Then
                giComponentFlag = enumComponentFlag.gsBODY
                SetStyleOptions("DartsTab")
            ElseIf e.Page Is Me.tabAll.TabPages(2) Then
                giComponentFlag = enumComponentFlag.gsSLEEVE
                SetStyleOptions("SleeveTab")
            ElseIf e.Page Is Me.tabAll.TabPages(3) Then
                giComponentFlag = enumComponentFlag.gsCOLLAR
                SetStyleOptions("CollarTab")
            ElseIf e.Page Is Me.tabAll.TabPages(4) Then
                giComponentFlag = enumComponentFlag.gsPOCKET
                SetStyleOptions("PocketTab")
            ElseIf e.Page Is Me.tabAll.TabPages(5) Then
                giComponentFlag = enumComponentFlag.gsPANT
                SetStyleOptions("PantsTab")
            ElseIf e.Page Is Me.tabAll.TabPages(6) Then
                giComponentFlag = enumComponentFlag.gsBODY
                SetStyleOptions("SettingsTab")
            End If

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    Private Sub tabPatterns_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        Dim strHTMLFile As String = ""

        Try

            ' Page 0 needs no action. The drawings stay as they are.
            If e.Page Is Me.tabPatterns.TabPages(0) Then      'style tab

            ElseIf e.Page Is Me.tabPatterns.TabPages(1) Then  'fit defaults tab
                ' The HTML generator runs before Navigate, so each visit shows current settings.
                ' If the file is missing, the browser keeps its old page.
                strHTMLFile = gsSystemPath + "\Contents\HTML\Summary.htm"
                HTMLDesignSettings()
                If File.Exists(strHTMLFile) Then
                    Me.webSummary.Navigate(strHTMLFile)
                End If

            ElseIf e.Page Is Me.tabPatterns.TabPages(2) Then  'design Defaults tab
                strHTMLFile = gsSystemPath + "\Contents\HTML\PMDefaults.htm"
                GarmentDefaultSettingsHTML(giGarmentType)
                If File.Exists(strHTMLFile) Then
                    Me.webFitDefaults.Navigate(strHTMLFile)
                End If

            ElseIf e.Page Is Me.tabPatterns.TabPages(3) Then   'settings tab
                strHTMLFile = gsSystemPath + "\Contents\HTML\Dimensions.htm"
                GarmentMeasurementsHTML()
                If File.Exists(strHTMLFile) Then
                    Me.webDimensions.Navigate(strHTMLFile)
                End If

            End If

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub


#End Region

#Region " Ease Combo Boxes"

#Region "  cmbArmhole_SelectedIndexChanged"
    ''' <summary>
    ''' All these combo handlers divide the on-screen value by udtGlobal.dUnits before storing it.
    ''' CDbl throws on empty or non-numeric text, and none of these handlers has a Try block.
    ''' </summary>
    Private Sub cmbArmhole_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbArmhole.SelectedIndexChanged
        'See cmbBust_SelectedIndexChanged for details
        If bIsLoading = True Then Exit Sub

        'UDT setting - Armhole drop setting is inches
        'Armhole Method used is radio button set to ArmDropSetting
        udtSetting.ArmDropSetting = (CDbl(Me.cmbArmhole.Text) / udtGlobal.dUnits)
        'The Armhole is returned as a distance not an inches value
        'The Armhole Drop value is always inches only and used for calculation only
        udtSetting.Armdrop = udtSetting.ArmDropSetting

        'zero bicep and cap increment for changes
        gdBicepArmDrop = 0
        ' After a new armhole drop, the bicep and cap increments are zeroed so they are worked out
        ' again from the new value. Chest ease does the same. Waist ease does not.
        gdCapIncrement = 0

        'Now enable components based on changes that will now be correct
        EnableSettingsByStyle("")
    End Sub
#End Region

#Region " cmbBlousing_SelectedIndexChanged"
    ''' <summary>
    ''' Both CInt calls round to a whole number, so fractions are lost twice: once in the on-screen
    ''' text and again in the stored value. For example, text "5" with a dUnits of 2.54 gives 1.97,
    ''' which is stored as 2. CInt rounds halves to even, so text "2.5" becomes 2.
    ''' </summary>
    Private Sub cmbBlousing_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbBlousing.SelectedIndexChanged
        'See comments cmbBust_SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        'UDT settings - Ease is entered as a value in inches on-screen
        'Difference Method used is Ease Setting 
        udtSetting.Blousing = CInt(CInt(cmbBlousing.Text) / udtGlobal.dUnits)

        'Now enable components based on changes that will now be correct
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' BustPoint is written into udtMeas, not udtSetting, so this combo changes the measurement
    ''' itself rather than an ease setting.
    ''' </summary>
    Private Sub cmbBustPt_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbBustPt.SelectedIndexChanged
        'See comments cmbBust_SelectedIndexChanged since this function uses the same process 
        'except for measurement
        If bIsLoading = True Then Exit Sub

        'UDT Settings - Since BustPt Point is a measurement, but the difference method is Difference
        'The BustPt is populated with the difference raw value which is a distance
        udtMeas.BustPoint = CDbl(cmbBustPt.Text) / udtGlobal.dUnits

        'Now enable components based on changes that will now be correct
        EnableSettingsByStyle("")
    End Sub

#End Region

#Region " Facings and Tunnels "
    ''' <summary>
    ''' Like the other settings, the facing width is stored after dividing by dUnits.
    ''' </summary>
    Private Sub cmbFacings_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbFacings.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        'vertical width of fitted shell front and back
        udtSetting.FacingWidth = CDbl(cmbFacings.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub
#End Region


#End Region

#Region " Front and Back Dart Lengths"
    ''' <summary>
    ''' Each of the four dart combos sets only its own field: upper or lower, front or back.
    ''' </summary>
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

#End Region

#Region "Waistline Points"
    ''' <summary>
    ''' Both waistline values are divided by dUnits before they are stored.
    ''' </summary>
    Private Sub cmbDartOverride_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDartOverride.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        udtSetting.DartOverride = CDbl(cmbDartOverride.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbRaiseWaistline_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRaiseWaistline.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        udtSetting.RaiseWaist = CDbl(cmbRaiseWaistline.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub
#End Region


#Region " Shoulders"
    ''' <summary>
    ''' The shoulder handlers pass their own setting name to EnableSettingsByStyle. The other
    ''' handlers pass an empty string.
    ''' </summary>
    Private Sub cmbShoulderLength_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbShoulderLength.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        udtSetting.ShoulderLength = CDbl(cmbShoulderLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderLength")
    End Sub

    Private Sub cmbShoulderPoint_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbShoulderPoint.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        udtSetting.ShoulderPoint = CDbl(cmbShoulderPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderPoint")
    End Sub
#End Region

#Region " Chest, Waist and Hip Ease"

    ''' <summary>
    ''' A chest ease change clears the same bicep and cap increments as an armhole change.
    ''' </summary>
    Private Sub cmbChestEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbChestEase.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        udtSetting.ChestEase = CDbl(cmbChestEase.Text) / udtGlobal.dUnits
        'zero bicep and cap increment for changes
        gdBicepArmDrop = 0
        gdCapIncrement = 0

        'Now enable components based on changes that will now be correct
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Waist ease leaves gdBicepArmDrop and gdCapIncrement unchanged.
    ''' </summary>
    Private Sub cmbWaistEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbWaistEase.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        udtSetting.WaistEase = CDbl(cmbWaistEase.Text) / udtGlobal.dUnits

        'Now enable components based on changes that will now be correct
        EnableSettingsByStyle("")
    End Sub

#End Region

End Class
