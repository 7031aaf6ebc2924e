' Stores pocket, flap and crotch adjustments, zipper type, style choice and sort order from the
' pants form into the shared udtSetting, udtStyle and udtStyleText records and global flags. Each
' setting handler then calls EnableSettingsByStyle or SetStyleOptions with a key naming what
' changed. Nearly every handler exits while bIsLoading is True, so filling controls in code does
' not write back into the settings. The toolbar and garment-menu handlers skip that check and hand
' the clicked item's Tag to GarmentToolbars or GarmentChanged.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit

Partial Public Class frmPants
    Inherits DevExpress.XtraEditors.XtraForm

    '**********************************************************************
    'POCKET/FLAP SIZE
    '**********************************************************************
    Private Sub cmbFlapHeight(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPktHeight5.SelectedIndexChanged, cmbPktHeight6.SelectedIndexChanged, cmbPktHeight7.SelectedIndexChanged, cmbPktHeight8.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        ' The sender's Tag must hold the row index into the cmbPocketHeight array, so the Tag and
        ' the array position have to agree; a Tag that is not a number throws.
        Dim row As Integer = CType(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag, Integer)
        ' The shown text is divided by udtGlobal.dUnits before storing, e.g. text 5 with dUnits 2
        ' stores 2.5; non-numeric text throws on the Double conversion.
        udtSetting.UFLapHeight = CType(cmbPocketHeight(row).Text, Double) / udtGlobal.dUnits

        ' Flap height changes go through SetStyleOptions, while the width handlers below call
        ' EnableSettingsByStyle.
        SetStyleOptions("FlapSize")
    End Sub

    Private Sub cmbPktWidth(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPktWidth1.SelectedIndexChanged, cmbPktWidth2.SelectedIndexChanged, cmbPktWidth3.SelectedIndexChanged, cmbPktWidth4.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        Dim row As Integer = CType(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag, Integer)

        ' Pocket widths share the cmbPocketWidth array with the flap widths, so each combo's Tag
        ' selects its own entry.
        udtSetting.UPocketWidth = CType(cmbPocketWidth(row).Text, Double) / udtGlobal.dUnits

        EnableSettingsByStyle("PktSize")
    End Sub

    Private Sub cmbFlapWidth(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPktWidth5.SelectedIndexChanged, _
                                                                                           cmbPktWidth6.SelectedIndexChanged, _
                                                                                           cmbPktWidth7.SelectedIndexChanged, _
                                                                                           cmbPktWidth8.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        Dim row As Integer = CType(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag, Integer)

        ' Converted with the same dUnits division as the pocket sizes above.
        udtSetting.UFlapWidth = CType(cmbPocketWidth(row).Text, Double) / udtGlobal.dUnits
        EnableSettingsByStyle("FlapSize")
    End Sub

    '**********************************************************************
    'CROTCH SIZE
    '**********************************************************************
    Private Sub btnFPantReset_Click(sender As Object, e As EventArgs) Handles btnFPantReset.Click
        If bIsLoading = True Then Exit Sub
        ' Zeros both the stored front crotch values and the spin edits; setting Value here does
        ' not fire the Click handlers below, so they do not re-set the tool flag.
        udtSetting.FCrotchHeight = 0
        udtSetting.FCrotchWidth = 0
        Me.seFPantUpDown.Value = 0
        Me.seFPantLeftRight.Value = 0
        ' Clearing gbCrotchToolFlag marks that no manual crotch adjustment is active before the
        ' settings are refreshed.
        gbCrotchToolFlag = False
        Call EnableSettingsByStyle("")
    End Sub

    Private Sub btnBPantReset_Click(sender As Object, e As EventArgs) Handles btnBPantReset.Click
        If bIsLoading = True Then Exit Sub
        udtSetting.BCrotchHeight = 0
        udtSetting.BCrotchWidth = 0
        Me.seBPantUpDown.Value = 0
        Me.seBPantLeftRight.Value = 0
        gbCrotchToolFlag = False
        Call EnableSettingsByStyle("")
    End Sub

    Private Sub btnFPantUpDown_Click(sender As Object, e As EventArgs) Handles seFPantUpDown.Click
        If bIsLoading = True Then Exit Sub
        ' Runs on Click, not on value change, so the stored height is the spin edit's value at the
        ' moment it is clicked.
        udtSetting.FCrotchHeight = Me.seFPantUpDown.Value
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnBPantUpDown_Click(sender As Object, e As EventArgs) Handles seBPantUpDown.Click
        If bIsLoading = True Then Exit Sub
        udtSetting.BCrotchHeight = Me.seBPantUpDown.Value
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnFPantLeftRight_Click(sender As Object, e As EventArgs) Handles seFPantLeftRight.Click
        If bIsLoading = True Then Exit Sub
        udtSetting.FCrotchWidth = Me.seFPantLeftRight.Value
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnBPantLeftRight_Click(sender As Object, e As EventArgs) Handles seBPantLeftRight.Click
        If bIsLoading = True Then Exit Sub
        udtSetting.BCrotchWidth = Me.seBPantLeftRight.Value
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub ToolbarButtons(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbDefaults.ItemClick, tbSloper.ItemClick, tbGuideSheet.ItemClick, tbCharts.ItemClick, tbHome.ItemClick, tbSave.ItemClick, tbPrint.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbHelp.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick, tbFullScreen.ItemClick
        Dim sZoom As String
        ' Every toolbar item shares this handler; the Tag string alone tells GarmentToolbars which
        ' action to take.
        sZoom = CType(e.Item.Tag, String)
        Call GarmentToolbars(sZoom)
    End Sub

    Private Sub mnuGarments_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBlouses.ItemClick, btnDresses.ItemClick, btnSkirts.ItemClick, btnJumpsuits.ItemClick, btnFitGarments.ItemClick, btnPants.ItemClick, btnAccessories.ItemClick
        ' The garment type is stored before the accessories check, so it stays set to accessories
        ' even though GarmentChanged is skipped.
        giGarmentType = CType(e.Item.Tag, Integer)
        If giGarmentType = enumGarmentType.enumAccessories Then Exit Sub
        Call GarmentChanged()
    End Sub

    Private Sub lstMainStyles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstMainStyles.Click
        If bIsLoading = True Then Exit Sub
        ' Pending UI messages are processed first; the drawing control is then hidden while the
        ' new style is applied and shown again at the end.
        Application.DoEvents()
        gActiveCAD.Visible = False

        udtStyleText.LStyle = lstMainStyles.Text
        ' The displayed style name and the garment type are passed to GetMainStyleTag together
        ' with udtStyle.LStyle before the options are rebuilt.
        Call GetMainStyleTag(udtStyle.sGarmentType, udtStyleText.LStyle, udtStyle.LStyle)
        SetStyleOptions("Style")
        frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.LStyle
        gActiveCAD.Visible = True
    End Sub

    Private Sub chkSort_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkSort.ItemClick
        If bIsLoading = True Then Exit Sub
        gbSortAlphabet = chkSort.Checked
        ' The list is reloaded so that the new alphabetical setting takes effect.
        Call LoadMainStylesListBox(udtStyle.sGarmentType)
    End Sub

    Private Sub cmbZipperType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbZipperType.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        ' The zipper type is stored as the combo's index position, so the item order in
        ' cmbZipperType defines the stored values.
        udtSetting.ZipperType = cmbZipperType.SelectedIndex
        EnableSettingsByStyle("")
    End Sub


End Class
