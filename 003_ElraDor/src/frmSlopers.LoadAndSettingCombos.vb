Imports System.IO
Imports DevExpress.XtraTab

Partial Public Class frmSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Full setup runs only when gbHideForm is off; the fit defaults reminder check and the Finally
    ''' steps run either way.
    ''' </summary>
    Private Sub frmSlopers_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim lsMSG As String

        Try

            If Not gbHideForm Then

                ' Set before the combo boxes are filled, so the handlers that check this flag skip
                ' writing settings and redrawing while values are loaded.
                bIsLoading = True

                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

                udtGlobal.InterfaceStyle = 1

                ' Set this for the Help Messages
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name

                ' Define the form caption
                Me.Text = "Fit Garments - Classic"

                ' Initialize the active CAD Control
                gActiveCAD = CAD1

                ' This is used for the automatic window settings for Draw Back Collar, Bodice, Sleeve, Skirt
                ' Causes this Cad where each Window is associated with the CAD3 Window
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3

                'Setup the Interface & Form for the Garment Type Being Edited
                giGarmentType = gtSloper
                ' Derived from the garment type set just above and passed to the styles list
                ' below.
                udtStyle.sGarmentType = GetGarmentTypeForSave(giGarmentType)

                giComponentFlag = 1 ' SLOPER

                ' Loads the Control Variables into Control Arrays
                ' Must be done before CenterPatterns is Called
                LoadSloperControlArrays()

                ' Loads the Main Styles ListBox
                LoadMainStylesListBox(udtStyle.sGarmentType)

                ' If Loading the Style from the Database RecordedSelections will be Called in LoadStyleDBTables
                ' Do Not Recall Disables List Box Flag to Prevent ListBoxes from Disabling if Loading Style
                ' Also Do not Add Draw CAD3 These are Add During Initialization and Will thus Cause a
                ' Second Repult of the Object

                If Not gbLoadStyle Then

                    ' The defaults loaders below read this garment type. The whole block is
                    ' skipped when a style is being loaded.
                    udtDefault.GarmentType = gtSloper

                    ' Initialize all Global Variables to Defaults and Initializes Combo Box Index
                    ' Before the First "DrawCad1" is Done This was Moved from UpdateStyle
                    ' to Prevent Repeat Loading of this when Global Vars get Set for Style
                    ' Becase we already did it in Initialize
                    ResetStructures()

                    ' Updates the udtFitDefaults Structure Based on the Defaults Record
                    LoadFitDefaultsRecord(udtDefault.GarmentType)

                    ' Updates the udtGarmentDefaults Structure Based on the Defaults Record
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)

                    LoadShellDefaultsRecord()

                End If

                ' Runs on both paths, after any defaults are loaded, while bIsLoading is still
                ' set.
                LoadSloperComboBoxes()

                ' Load all the drawing symbol files needed for "Show All Patterns"
                LoadDrawingSymbolFiles()

                ' Set the Global Option to be the Style Options Page
                SetStyleOptions("Style")

            End If

            ' Runs even when the setup above was skipped. And does not short-circuit, so
            ' CheckforFitDefaultsRecord is always called, whatever the reminder setting.
            If CheckforFitDefaultsRecord() = False And udtReminders.SetFitDefaults = True Then

                udtReminders.Reminder = 5
                iResponse = Reminders(1)

            End If

        Catch ex As Exception
            ' Reports the failing method by its own name, here frmSlopers_Load.
            lsMSG = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(lsMSG, ex)
        Finally

            ' Cursors are reset in Finally so they return to default even when setup throws.
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default

            ' these are used so the Zoom All Command is not in effect when the first pattern is drawn
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)

            ' Clear Load/Hide Flag
            gbLoadStyle = False
            gbHideForm = False

            ' Cleared last; from here on each combo change writes its setting and redraws.
            bIsLoading = False

        End Try

    End Sub

    ''' <summary>
    ''' Each resize postpones Zoom All on all three drawing views by the same delay as on load.
    ''' </summary>
    Private Sub frmSlopers_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        ' these are used so the Zoom All Command is not in effect when the first pattern is drawn
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)

    End Sub

    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent

        ' Selected lengths are read only while the save flag is set and no WDF conversion is in
        ' progress.
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then
            GetSelectedLengths()
        End If

    End Sub

    Private Sub tabPatterns_SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged

        Dim lsFilePath As String = "", lsMSG As String = ""

        Try

            ' Pages are matched by position, so reordering the tabs changes which page each branch
            ' serves. The first page needs no refresh.
            If e.Page Is tabPatterns.TabPages(0) Then

                ' GUIDE SHEET PAGE

            ElseIf e.Page Is tabPatterns.TabPages(1) Then

                lsFilePath = gsSystemPath & "\Contents\HTML\Summary.htm"
                ' HTMLDesignSettings runs before the file check and Navigate, so the page is
                ' reloaded every time the tab is selected; if the file does not exist the browser
                ' is left as it was.
                HTMLDesignSettings()

                If File.Exists(lsFilePath) = True Then
                    webSummary.Navigate(lsFilePath)
                End If

            ElseIf e.Page Is tabPatterns.TabPages(2) Then

                lsFilePath = gsSystemPath & "\Contents\HTML\PMDefaults.htm"
                GarmentDefaultSettingsHTML(giGarmentType)

                If File.Exists(lsFilePath) = True Then
                    webFitDefaults.Navigate(lsFilePath)
                End If

            ElseIf e.Page Is tabPatterns.TabPages(3) Then

                lsFilePath = gsSystemPath & "\Contents\HTML\Dimensions.htm"
                GarmentMeasurementsHTML()

                If File.Exists(lsFilePath) = True Then
                    webDimensions.Navigate(lsFilePath)
                End If

            End If

        Catch ex As Exception
            lsMSG = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(lsMSG, ex)
        End Try

    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSeams.SelectedIndexChanged

        ' The seam setting keeps the combo text as it is, without the dUnits division used by the
        ' other combos.
        udtSetting.SeamAll = cmbSeams.Text
        EnableSettingsByStyle("Seams")

    End Sub

    Private Sub chkWildCut_CheckedChanged(sender As Object, e As EventArgs) Handles chkWildCut.CheckedChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtStyle.WildCut = chkWildCut.Checked
            UpdateStyle()
        End If

    End Sub

    Private Sub cmbChestEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChestEase.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            ' The combo text is converted to a number and divided by dUnits before it is stored;
            ' with text "10" and dUnits 2 the setting becomes 5. Text that is empty or not numeric
            ' throws here, and the exception leaves this handler.
            udtSetting.ChestEase = cmbChestEase.Text / udtGlobal.dUnits

            ' Changing chest ease or armhole drop zeroes these two values before the redraw.
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbWaistEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWaistEase.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.WaistEase = cmbWaistEase.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbHipEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipEase.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.HipEase = cmbHipEase.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbCrotchEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCrotchEase.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.CrotchEase = cmbCrotchEase.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbSideArmPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSideArmPoint.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.SideArmPoint = cmbSideArmPoint.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbSideHipPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSideHipPoint.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.SideHipPoint = cmbSideHipPoint.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbSideWaistPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSideWaistPoint.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.SideWaistPoint = cmbSideWaistPoint.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbBustPt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBustPt.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            ' This combo and the shoulder to bust combo write into the measurements structure, not
            ' the settings structure.
            udtMeas.BustPoint = cmbBustPt.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbShldBustPt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShldBustPt.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtMeas.BustDepth = cmbShldBustPt.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbArmhole_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbArmhole.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            ' After a user change, Armdrop and ArmDropSetting hold the same value.
            udtSetting.ArmDropSetting = cmbArmhole.Text / udtGlobal.dUnits
            udtSetting.Armdrop = udtSetting.ArmDropSetting

            gdBicepArmDrop = 0
            gdCapIncrement = 0

            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbSsMove_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSsMove.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.SSMove = cmbSsMove.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbCfDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCfDrop.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.CfDrop = cmbCfDrop.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbCbDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCbDrop.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.CbDrop = cmbCbDrop.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbSsDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSsDrop.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.SsDrop = cmbSsDrop.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbFCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFCrotchExt.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.FCrotchExt = cmbFCrotchExt.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbBCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBCrotchExt.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.BCrotchExt = cmbBCrotchExt.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbLowWaist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLowWaist.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.LowWaist = cmbLowWaist.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbHipShape_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipShape.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.HipShape = cmbHipShape.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbHipDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipDepth.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.HipDepth = cmbHipDepth.Text / udtGlobal.dUnits
            ' Finished length follows hip depth, so picking a hip depth replaces any earlier
            ' finished length.
            udtSetting.FinLength = udtSetting.HipDepth
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbFNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFNeckDepth.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.FNeckDepth = cmbFNeckDepth.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbBNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBNeckDepth.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.BNeckDepth = cmbBNeckDepth.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub cmbNeckWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckWidth.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.NeckWidth = cmbNeckWidth.Text / udtGlobal.dUnits
            ' Neck and shoulder handlers pass their own name to EnableSettingsByStyle; the ease
            ' and body point handlers pass an empty string.
            EnableSettingsByStyle("NeckWidth")
        End If

    End Sub

    Private Sub cmbNeckPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckPoint.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.NeckPoint = cmbNeckPoint.Text / udtGlobal.dUnits
            EnableSettingsByStyle("NeckPoint")
        End If

    End Sub

    Private Sub cmbShoulderLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderLength.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.ShoulderLength = cmbShoulderLength.Text / udtGlobal.dUnits
            EnableSettingsByStyle("ShoulderLength")
        End If

    End Sub

    Private Sub cmbShoulderPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderPoint.SelectedIndexChanged

        If bIsLoading Then
            ' Do Nothing
        Else
            udtSetting.ShoulderPoint = cmbShoulderPoint.Text / udtGlobal.dUnits
            EnableSettingsByStyle("ShoulderPoint")
        End If

    End Sub

End Class
