Imports DevExpress.XtraEditors.Controls

Partial Public Class frmSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    'this boolean variable will be used to prevent code in the 
    'changed event procedures from firing during the form's Load procedure

    '================================================================
    'this procedure resets the waist fit easing for [Classics]
    '================================================================
    Friend Sub ChangeEaseComboBoxes()
        ' The counter is a Double because every loop below steps by a fraction. An integer counter
        ' could not hold 0.25 or 0.625 steps.
        Dim iCounter As Double

        ' Only styles 1 to 4 rebuild the list. Any other UStyle leaves the ease items and text
        ' exactly as they were.
        Select Case udtStyle.UStyle
            Case 1, 2
                'clear the existing items
                [cmbWaistEase].Properties.Items.Clear()

                ' The list is already cleared at this point. An iUnits value other than 0 or 1
                ' therefore leaves it empty with no text set.
                Select Case udtGlobal.iUnits
                    Case 0 'inches
                        ' 0.25 and 0.625 are exact in binary floating point, so these loops land
                        ' exactly on their end values with no drift. Inches gives 0.25, 0.5, 0.75
                        ' and 1, four items.
                        For iCounter = 0.25 To 1 Step 0.25
                            [cmbWaistEase].Properties.Items.Add(iCounter)
                        Next iCounter
                        'update the control with the current setting
                        [cmbWaistEase].Text = udtSetting.WaistEase.ToString()
                    Case 1 'millimeters
                        ' Millimetres also gives four items: 0.625, 1.25, 1.875 and 2.5. Each is
                        ' rounded to udtGlobal.RoundUnits places before it is listed.
                        For iCounter = 0.625 To 2.5 Step 0.625
                            [cmbWaistEase].Properties.Items.Add(Math.Round(iCounter, udtGlobal.RoundUnits))
                        Next iCounter
                        'update the control with the current setting
                        [cmbWaistEase].Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            Case 3, 4
                'clear the existing items
                [cmbWaistEase].Properties.Items.Clear()

                Select Case udtGlobal.iUnits
                    Case 0 'inches
                        ' This runs from -4 to 1 in quarters, 21 items in all, so negative ease
                        ' can be chosen for these styles.
                        For iCounter = -4 To 1 Step 0.25
                            [cmbWaistEase].Properties.Items.Add(iCounter)
                        Next iCounter
                        'update the control with the current setting
                        [cmbWaistEase].Text = udtSetting.WaistEase.ToString()
                    Case 1 'millimeters
                        ' This runs from -10 to 2.5 in steps of 0.625, also 21 items, matching the
                        ' inch list one for one.
                        For iCounter = -10 To 2.5 Step 0.625
                            [cmbWaistEase].Properties.Items.Add(Math.Round(iCounter, udtGlobal.RoundUnits))
                        Next iCounter
                        'update the control with the current setting
                        [cmbWaistEase].Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
        End Select
    End Sub

    '================================================================
    'this procedure updates the udtSetting.StretchType value when
    'the user selects a new value from the cmbStretch combobox
    '================================================================
    Private Sub cmbStretch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStretch.SelectedIndexChanged

        ' Changes made while the form is loading are ignored, so filling the combo boxes does not
        ' overwrite udtSetting or redraw.
        If bIsLoading = False Then
            'update the udtSetting.StretchType setting with the value selected into cmbStretch
            udtSetting.StretchType = [cmbStretch].SelectedIndex
            'update the style text
            udtStyleText.StretchFactor = [cmbStretch].Text

            EnableSettingsByStyle("StretchType")
        End If
    End Sub

    '================================================================
    'this procedure updates the waist fit style option when one of
    'the waist fit option buttons is clicked
    '================================================================
    Private Sub optWaistFit(ByVal sender As Object, ByVal e As System.EventArgs) Handles optWaistFit2.Click, optWaistFit1.Click, optWaistFit3.Click
        ' Tag carries the numeric waist fit code and Text carries the label. Both are read from
        ' the same sender, so the code and its text stay in step. A sender that is not a
        ' CheckEdit, or a Tag that is not numeric, throws.
        udtStyle.WaistFit = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.WaistFit = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text

        ' The WaistFit section name tells SetStyleOptions which style option changed.
        SetStyleOptions("WaistFit")
    End Sub

    '================================================================
    'this procedure updates the front darts style option when one of
    'the front darts option buttons is clicked
    '================================================================
    Private Sub optFDarts(ByVal sender As Object, ByVal e As System.EventArgs) Handles optFDarts1.Click, optFDarts0.Click
        ' Tag must convert to 0 or 1. Any other value stores the code but leaves the three dart
        ' combo boxes enabled or disabled as they were.
        udtStyle.FDarts = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.FDarts = DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Text

        Select Case udtStyle.FDarts
            Case 0 'no darts
                ' With no darts, the bust point, shoulder-to-bust and dart override boxes are
                ' disabled so they cannot be changed.
                [cmbBustPt].Enabled = False
                [cmbShldBustPt].Enabled = False
                [cmbDartOverride].Enabled = False
            Case 1 'darts
                [cmbBustPt].Enabled = True
                [cmbShldBustPt].Enabled = True
                [cmbDartOverride].Enabled = True
        End Select

        ' An empty name is passed here, unlike the WaistFit handler.
        SetStyleOptions("")
    End Sub

    '================================================================
    'this procedure updates the udtSetting.DartOverride value when
    'the user selects a new value from the cmbDartOverride combobox
    '================================================================
    Private Sub cmbDartOverride_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDartOverride.SelectedIndexChanged
        If bIsLoading = False Then
            'update the dart override setting with the value selected into cmbDartOverride
            udtSetting.DartOverride = CDbl([cmbDartOverride].Text) / udtGlobal.dUnits

            'the style text is not represented
            'so we do not need to change the text in this case

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.ShoulderHeight value when
    'the user selects a new value from the cmbShoulderHeight combobox
    '================================================================
    Private Sub cmbShoulderHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShoulderHeight.SelectedIndexChanged
        If bIsLoading = False Then
            'update the shoulder height setting with the value selected into cmbShoulderHeight
            udtSetting.ShoulderHeight = CDbl([cmbShoulderHeight].Text) / udtGlobal.dUnits

            'change the drawing based on a update setting
            EnableSettingsByStyle("ShoulderHeight")
        End If
    End Sub


    '================================================================
    'this procedure updates the udtSetting.BustCupAdj value when
    'the user selects a new value from the cmbBraSize combobox
    '================================================================
    Private Sub cmbBraSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBraSize.SelectedIndexChanged
        If bIsLoading = False Then
            'update the bust cup setting with the value selected into cmbBraSize
            udtSetting.BustCupAdj = CDbl([cmbBraSize].Text) / udtGlobal.dUnits

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.TummyAdj value when
    'the user selects a new value from the cmbTummyAdj combobox
    '================================================================
    Private Sub cmbTummyAdj_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTummyAdj.SelectedIndexChanged
        If bIsLoading = False Then
            'update the tummy adjustment setting with the value selected into cmbTummyAdj
            udtSetting.TummyAdj = CDbl([cmbTummyAdj].Text) / udtGlobal.dUnits

            'change the drawing based on a update setting
            EnableSettingsByStyle("TummyAdjustment")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.PantHemMove value when
    'the user selects a new value from the cmbPantHemMove combobox
    '================================================================
    Private Sub cmbPantHemMove_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPantHemMove.SelectedIndexChanged
        'update the pant hem setting with the value selected into cmbPantHemMove
        udtSetting.PantHemMove = CDbl([cmbPantHemMove].Text) / udtGlobal.dUnits

        'change the drawing based on a update setting
        EnableSettingsByStyle("")
    End Sub

    '================================================================
    'this procedure resets the udtSetting.FCrotchHeight value and the
    'udtSetting.FCrotchWidth when the user clicks on the btnFPantReset
    'button, which is the front reset button on the front crotch
    'panel of the Information Panel
    '================================================================
    Private Sub btnFPantReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFPantReset.Click
        If bIsLoading = False Then
            ' Zero means no offset from the basic pattern for the front crotch point.
            udtSetting.FCrotchHeight = 0
            udtSetting.FCrotchWidth = 0

            ' The spin edits are handled on Click, so setting Value here runs none of their
            ' handlers. The settings were already zeroed directly above.
            [seFPantUpDown].Value = 0
            [seFPantLeftRight].Value = 0

            'set so that we do not read settings back into the
            'style's text box
            gbCrotchToolFlag = False

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure resets the udtSetting.BCrotchHeight value and the
    'udtSetting.BCrotchWidth when the user clicks on the btnBPantReset
    'button, which is the back reset button on the back crotch
    'panel of the Information Panel
    '================================================================
    Private Sub btnBPantReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBPantReset.Click
        If bIsLoading = False Then
            ' Zero means no offset for the back crotch point.
            udtSetting.BCrotchHeight = 0
            udtSetting.BCrotchWidth = 0

            ' The back spins are cleared the same way. gbCrotchToolFlag is shared by front and
            ' back, so either reset clears it for both.
            [seBPantUpDown].Value = 0
            [seBPantLeftRight].Value = 0

            'set so that we do not read settings back into the
            'style's text box
            gbCrotchToolFlag = False

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.FCrotchHeight value when
    'the user clicks on the seFPantUpDown button, which is the front 
    'up down button on the front crotch panel of the Information Panel
    '================================================================
    Private Sub btnFPantUpDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seFPantUpDown.Click
        If bIsLoading = False Then
            'get the height difference from the spin edit
            udtSetting.FCrotchHeight = Convert.ToDouble([seFPantUpDown].Value)

            'this flag will enable us to put data into the style's 
            'text box since the crotch tool has been visited
            gbCrotchToolFlag = True

            'change the drawing based on an update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.BCrotchHeight value when
    'the user clicks on the seBPantUpDown button, which 
    'is the back up down button on the back crotch panel of the 
    'Information Panel
    '================================================================
    Private Sub btnBPantUpDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seBPantUpDown.Click
        If bIsLoading = False Then

            'get the height difference from the spin edit
            udtSetting.BCrotchHeight = Convert.ToDouble([seBPantUpDown].Value)

            'this flag will enable us to put data into the style's 
            'text box since the crotch tool has been visited
            gbCrotchToolFlag = True

            'change the drawing based on an update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.FCrotchWidth value when
    'the user clicks on the seFPantLeftRight
    'button, which is the front left right button on the front crotch 
    'panel of the Information Panel
    '================================================================
    Private Sub btnFPantLeftRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seFPantLeftRight.Click
        If bIsLoading = False Then
            'get the width difference from the spin edit
            udtSetting.FCrotchWidth = Convert.ToDouble([seFPantLeftRight].Value)

            'this flag will enable us to put data into the style's 
            'text box since the crotch tool has been visited
            gbCrotchToolFlag = True

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.BCrotchWidth value when
    'the user clicks on the seBPantLeftRight button, which is the 
    'back left right button on the back crotch 
    'panel of the Information Panel
    '================================================================
    Private Sub btnBPantLeftRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seBPantLeftRight.Click
        If bIsLoading = False Then
            'get the width difference from the spin edit
            udtSetting.BCrotchWidth = Convert.ToDouble([seBPantLeftRight].Value)

            'this flag will enable us to put data into the style's 
            'text box since the crotch tool has been visited
            gbCrotchToolFlag = True

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure resets the udtSetting.FChestLevel value and the
    'udtSetting.FChestWidth when the user clicks on the btnFArmReset 
    'button, which is the front ReSet button on the front arm panel 
    'of the Information Panel
    '================================================================
    Private Sub btnFArmReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFArmReset.Click
        If bIsLoading = False Then
            'reset the chest level and width
            udtSetting.FChestLevel = 0
            ' Both front chest values return to zero together, so the armhole point goes back to
            ' its drafted position.
            udtSetting.FChestWidth = 0

            ' Resetting Value raises no Click, so gbArmholeFlag is changed only by the explicit
            ' assignment below.
            [seFArmUpDown].Value = 0
            [seFArmLeftRight].Value = 0

            'set so that we do not read settings back into the
            'style's text box
            gbArmholeFlag = False

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure resets the udtSetting.BChestLevel value and the
    'udtSetting.BChestWidth when the user clicks on the btnBArmReset 
    'button, which is the back ReSet button on the back arm panel of 
    'the Information Panel
    '================================================================
    Private Sub btnBArmReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBArmReset.Click
        If bIsLoading = False Then
            'reset the chest level and width
            udtSetting.BChestLevel = 0
            ' Both back chest values return to zero together, matching the front reset.
            udtSetting.BChestWidth = 0

            [seBArmUpDown].Value = 0
            [seBArmLeftRight].Value = 0

            'set so that we do not read settings back into the
            'style's text box
            gbArmholeFlag = False

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.FChestLevel value when
    'the user clicks on the seFArmUpDown button, which is the front 
    'up down button on the front arm panel of the Information Panel
    '================================================================
    Private Sub seFArmUpDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seFArmUpDown.Click
        If bIsLoading = False Then
            'get the height difference from the spin edit
            udtSetting.FChestLevel = Convert.ToDouble([seFArmUpDown].Value)

            'we need to set the flag to indicate that we have 
            'travelled into the chest level tool. We will use this
            'to place the results into the setting
            gbArmholeFlag = True

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.FChestWidth value when
    'the user clicks on the seFArmLeftRight button, which is the
    'front left right on the front arm panel of the Information Panel
    '================================================================
    Private Sub seFArmLeftRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seFArmLeftRight.Click
        If bIsLoading = False Then
            'get the width difference from the spin edit
            udtSetting.FChestWidth = Convert.ToDouble([seFArmLeftRight].Value)

            'we need to set the flag to indicate that we have 
            'travelled into the chest width tool. We will use this
            'to place the results into the setting
            gbArmholeFlag = True

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.BChestLevel value when
    'the user clicks on the seBArmUpDown button, which is the back 
    'up down button on the back arm panel of the Information Panel
    '================================================================
    Private Sub seBArmUpDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seBArmUpDown.Click
        If bIsLoading = False Then
            'get the height difference from the spin edit
            udtSetting.BChestLevel = Convert.ToDouble([seBArmUpDown].Value)

            'we need to set the flag to indicate that we have 
            'travelled into the chest level tool. We will use this
            'to place the results into the setting
            gbArmholeFlag = True

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.BChestWidth value when
    'the user clicks on the seBArmLeftRight button, which is the
    'back left right on the back arm panel of the Information Panel
    '================================================================
    Private Sub seBArmLeftRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seBArmLeftRight.Click
        If bIsLoading = False Then
            'get the width difference from the spin edit
            udtSetting.BChestWidth = Convert.ToDouble([seBArmLeftRight].Value)

            'we need to set the flag to indicate that we have 
            'travelled into the chest width tool. We will use this
            'to place the results into the setting
            gbArmholeFlag = True

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure resets the udtSetting.FNeckHeight value and the
    'udtSetting.FNeckWidth when the user clicks on the btnFNeckReset 
    'button, which is the front ReSet button on the front neck panel 
    'of the Information Panel
    '================================================================
    Private Sub btnFNeckReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFNeckReset.Click
        If bIsLoading = False Then
            'reset the neck height and width
            udtSetting.FNeckHeight = 0
            ' Front neck height and width return to zero together.
            udtSetting.FNeckWidth = 0

            ' Resetting Value raises no Click, so gbNeckFlag is changed only by the explicit
            ' assignment below.
            [seFNeckUpDown].Value = 0
            [seFNeckLeftRight].Value = 0

            'set so that we do not read settings back into the
            'style's text box
            gbNeckFlag = False

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure resets the udtSetting.BNeckHeight value and the
    'udtSetting.BNeckWidth when the user clicks on the btnBNeckReset 
    'button, which is the back ReSet button on the back neck panel of 
    'the Information Panel
    '================================================================
    Private Sub btnBNeckReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBNeckReset.Click
        If bIsLoading = False Then
            'reset the neck height and width
            udtSetting.BNeckHeight = 0
            ' Back neck height and width return to zero together.
            udtSetting.BNeckWidth = 0

            [seBNeckUpDown].Value = 0
            [seBNeckLeftRight].Value = 0

            'set so that we do not read settings back into the
            'style's text box
            gbNeckFlag = False

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.FNeckHeight value when
    'the user clicks on the seFNeckUpDown button, which is the front 
    'up down button on the front neck panel of the Information Panel
    '================================================================
    Private Sub btnFNeckUpDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seFNeckUpDown.Click
        If bIsLoading = False Then

            'get the height difference from the spin edit
            udtSetting.FNeckHeight = Convert.ToDouble([seFNeckUpDown].Value)

            'set the tool flag so that upon exit we can display the
            'results in the settings
            gbNeckFlag = True

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.BNeckHeight value when
    'the user clicks on the seBNeckUpDown button, which is the back 
    'up down button on the back neck panel of the Information Panel
    '================================================================
    Private Sub btnBNeckUpDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seBNeckUpDown.Click
        If bIsLoading = False Then

            'get the height difference from the spin edit
            udtSetting.BNeckHeight = Convert.ToDouble([seBNeckUpDown].Value)

            'set the tool flag so that upon exit we can display the
            'results in the settings
            gbNeckFlag = True

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.FNeckWidth value when
    'the user clicks on the seFNeckLeftRight
    'button, which is the front left right button on the front neck 
    'panel of the Information Panel
    '================================================================
    Private Sub btnFNeckLeftRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seFNeckLeftRight.Click
        If bIsLoading = False Then

            'get the Width difference from the spin edit
            udtSetting.FNeckWidth = Convert.ToDouble([seFNeckLeftRight].Value)

            'set the tool flag so that upon exit we can display the
            'results in the settings
            gbNeckFlag = True

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure updates the udtSetting.BNeckWidth value when
    'the user clicks on the seBNeckLeftRight button, which is the 
    'back left right button on the back neck panel of the 
    'Information Panel
    '================================================================
    Private Sub btnBNeckLeftRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seBNeckLeftRight.Click
        If bIsLoading = False Then

            'get the Width difference from the spin edit
            udtSetting.BNeckWidth = Convert.ToDouble([seBNeckLeftRight].Value)

            'set the tool flag so that upon exit we can display the
            'results in the settings
            gbNeckFlag = True

            'change the drawing based on a update setting
            EnableSettingsByStyle("")
        End If
    End Sub

    '================================================================
    'this procedure handles the toolbar buttons
    '================================================================
    Private Sub ToolbarButtons(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbSloper.ItemClick, tbGuideSheet.ItemClick, tbDefaults.ItemClick, tbCharts.ItemClick, tbHome.ItemClick, tbSave.ItemClick, tbEase.ItemClick, tbDecimal.ItemClick, tbFullScreen.ItemClick, tbZoomWin.ItemClick, tbZoomAll.ItemClick, tbHelp.ItemClick, tbPrint.ItemClick
        ' The item's Tag is the key that GarmentToolbars uses to choose the action. Every toolbar
        ' item listed in Handles needs a Tag it recognises.
        GarmentToolbars(CStr(e.Item.Tag))
    End Sub

    '================================================================
    'when the items are changed from within the menu system,
    'this procedure handles picking of the correct menu item
    '================================================================
    Private Sub mnuGarments_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFitGarments.ItemClick, btnPants.ItemClick, btnJumpsuits.ItemClick, btnSkirts.ItemClick, btnAccessories.ItemClick, btnDresses.ItemClick, btnBlouses.ItemClick
        'get the giGarmentType
        giGarmentType = CInt(e.Item.Tag)

        ' Type 1 is accessories, which has no menu or image list update here.
        If giGarmentType = gtSloper Then
            'accessories: do nothing
        Else
            'update the menu and image list controls
            Call GarmentChanged()
        End If
    End Sub


    '================================================================
    'this procedure updates the main styles window if the list box
    'has been changed
    '================================================================
    Private Sub lstMainStyles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMainStyles.Click
        ' This is wired to Click, so it also runs when the already-selected style is clicked
        ' again. Keyboard changes of selection do not reach it.
        If bIsLoading = False Then
            'we need to give control back to the mainform so it can
            'flag change of selected garment png image
            Application.DoEvents()
            'make it not show so we do not get flickering
            gActiveCAD.Visible = False

            'get the text of the main style
            udtStyleText.UStyle = lstMainStyles.Text

            'get the tag of the selected item and 
            'place this into the udtStyle.UStyle value
            Call GetMainStyleTag(udtStyle.sGarmentType, udtStyleText.UStyle, udtStyle.UStyle)

            'Changes all the easing for common classic sizes and
            'updates the user defined configuration settings
            Call ChangeEaseComboBoxes()

            'we need to set the style specific options at 
            'create time.  This procedure does this
            Call ResetSloperStyles()

            'enable the sloper options on the information panel 
            'based on the style selected
            Call EnableSloperControls()

            'set the style options on the style panel in the information panel
            Call SetStyleOptions("Style")

            'update the main style name on the status bar
            frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.UStyle

            'update the css cad to show the garment picture png image
            gActiveCAD.Visible = True
        End If
    End Sub

    '================================================================
    'this procedure monitors the check state of the chkSort Box
    'and updates the sorting of the sloper styles
    '================================================================
    Private Sub chkSort_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkSort.ItemClick
        ' Sort changes made while the form loads are ignored, and the list is not reloaded.
        If bIsLoading = False Then
            'toggle the alphabetical sort flag
            gbSortAlphabet = chkSort.Checked

            'reload the list main box
            Call LoadMainStylesListBox(udtStyle.sGarmentType)
        End If
    End Sub

End Class
