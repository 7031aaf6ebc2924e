' Sets up the classic skirt form when it loads, keeps its three CAD views zoomed to fit, and
' passes tab and CAD selection changes on to shared module routines. Load points the global CAD
' references at CAD1, CAD2 and CAD3 and marks the garment type as skirt. It then fills the form's
' controls, resetting to stored defaults only when no saved style is being loaded. The tab handler
' keeps giComponentFlag and SetStyleOptions matched to the page that is showing. The load-time
' flags gbLoadStyle, gbHideForm and bIsLoading are all cleared when loading ends.
Imports ElraDor.modControlArrays
Imports ElraDor.modDefaultStructures
Imports ElraDor.modDesignDefaultsDBRecords
Imports ElraDor.modStartUp
Imports ElraDor.modClassicNavigation
Imports ElraDor.modFitDefaultsDBRecords
Imports ElraDor.modLoadListBoxes
Imports ElraDor.modSlopers
Imports ElraDor.modShowAllPatterns
Imports ElraDor.modLoadControlsWithSavedData
Imports ElraDor.modFormDescriptions
Imports ElraDor.modCreateMeasurementTable
Imports ElraDor.modComboBoxes
Imports ElraDor.modGlobals
Imports ElraDor.modStructures
Imports ElraDor.modErrorCodes
Imports ElraDor.modEnableGarmentTypes
Imports ElraDor.modMarkings
Imports ElraDor.modMiscellaneous
Imports ElraDor.modMain
Imports ElraDor.modSaveStructures
Imports ElraDor.modCADEvents
Imports ElraDor.modCountControls
Imports ElraDor.modGarmentImage
Imports ElraDor.modLoadStructuresandControls
Imports ElraDor.modPocket
Imports ElraDor.modReminders
Imports DevExpress.XtraTab
Imports CADEngineCameo.NET
Imports System.Drawing.Design
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraBars
Partial Public Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmSkirts_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' When gbHideForm is set, all setup is skipped, but the fit-defaults reminder and the
            ' overlay button state below still run.
            If gbHideForm = False Then
                bIsLoading = True
                LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1   'set to classic menu style
                gsFormFlag = Name
                gsHelpFlag = Name
                Text = "Skirts - Classic"
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                giGarmentType = gtSkirt
                ' The garment type string is set before LoadMainStylesListBox, which takes it as
                ' its argument.
                udtStyle.sGarmentType = GetGarmentTypeForSave(giGarmentType)
                'turn on flag for PageChanged event
                giComponentFlag = 5
                LoadSkirtControlArrays()
                LoadMainStylesListBox(udtStyle.sGarmentType)
                ' A saved style being loaded keeps its structures, so defaults are applied only
                ' for a new style.
                If gbLoadStyle = False Then
                    'this is a new style, so reset everything
                    udtDefault.GarmentType = gtSkirt
                    ResetStructures()
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                    LoadShellDefaultsRecord()
                    ' A finished length shorter than hip depth plus 3 falls back to knee depth.
                    ' For example, HipDepth 9 and FinLength 11 gives 11 < 12, so FinLength becomes
                    ' CInt(KneeDepth), and 22.4 becomes 22.
                    If udtSetting.FinLength < udtSetting.HipDepth + 3 Then udtSetting.FinLength = CInt(udtSetting.KneeDepth)
                End If
                LoadSkirtComboBoxes()
                LoadLowerEaseCombos()
                LoadDrawingSymbolFiles()
                SetStyleOptions("Style")
            End If
            ' The reminder is shown only when no fit-defaults record exists and the user still has
            ' that reminder switched on.
            If CheckforFitDefaultsRecord() = False And udtReminders.SetFitDefaults = True Then
                udtReminders.Reminder = 5
                iResponse = Reminders(1)
            End If
            ' The button shows the action a click would take, so "Show Overlay" appears while the
            ' overlay is hidden.
            If udtGlobal.ShowSloper = False Then
                tbSloper.Caption = "Show Overlay"
                tbSloper.Glyph = My.Resources.ShowSloper
            ElseIf udtGlobal.ShowSloper = True Then
                tbSloper.Caption = "Hide Overlay"
                tbSloper.Glyph = My.Resources.HideSloper
            End If
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Finally runs after an error too, so the cursors are restored and the CAD views still
            ' zoom.
            Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            ' Clearing these flags makes the next open of the form a normal, visible load of a new
            ' style unless a caller sets them again.
            gbLoadStyle = False
            gbHideForm = False
            bIsLoading = False
        End Try
    End Sub

    Private Sub frmSkirts_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        ' Lengths are read only while a save is in progress and gbWDFConvertFlag is off.
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then GetSelectedLengths()
    End Sub

    Private Sub CAD2_SelectObjectEvent() Handles CAD2.SelectObjectEvent
        GetFrontSymbolName()
    End Sub

    Private Sub CAD3_SelectObjectEvent() Handles CAD3.SelectObjectEvent
        GetBackSymbolName()
    End Sub

    ''' <summary>
    ''' The Pocket tab uses component flag 4, and every other tab uses 5. Each page passes its own
    ''' option name to SetStyleOptions, and a page beyond index 3 changes nothing.
    ''' </summary>
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        Try
            If e.Page Is tabAll.TabPages(0) Then
                giComponentFlag = 5
                SetStyleOptions("StyleTab")
            ElseIf e.Page Is tabAll.TabPages(1) Then
                giComponentFlag = 4
                SetStyleOptions("PocketTab")
            ElseIf e.Page Is tabAll.TabPages(2) Then
                giComponentFlag = 5
                SetStyleOptions("DetailsTab")
            ElseIf e.Page Is tabAll.TabPages(3) Then
                giComponentFlag = 5
                SetStyleOptions("SettingsTab")
            End If
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

End Class
