' Responds to clicks in the dress form's style lists and two form-level controls. Each list
' handler copies the clicked item's text into a field of udtStyleText, then calls its matching
' Get...Tag routine before SetStyleOptions with a section key such as "FNeck" or "CollarStyle".
' Every handler returns at once while bIsLoading is set, so the code that refills these lists does
' not trigger them. The sort toggle changes the order of four lists and then reloads all the style
' lists.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Local variables"

#End Region


#Region "Styles tab"

    Private Sub lstMainStyles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstMainStyles.Click
        If bIsLoading Then Return
        Application.DoEvents()

        ' The CAD view stays hidden while the main style is resolved and applied, and is shown
        ' again only after the status bar caption is updated.
        gActiveCAD.Visible = False

        udtStyleText.UStyle = lstMainStyles.Text

        ' The garment type and the chosen text are passed together with udtStyle.UStyle, and this
        ' lookup runs before SetStyleOptions("Style").
        GetMainStyleTag(udtStyle.sGarmentType, udtStyleText.UStyle, udtStyle.UStyle)

        SetStyleOptions("Style")

        frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.UStyle

        gActiveCAD.Visible = True

    End Sub

    Private Sub chkSort_CheckedChanged(sender As Object, e As ItemClickEventArgs) _
        Handles chkSort.ItemClick


        If bIsLoading Then Return

        ' The choice is kept in the global gbSortAlphabet. Only these four lists get a new
        ' SortOrder, but the main style and back neckline lists are reloaded as well.
        gbSortAlphabet = chkSort.Checked
        Select Case gbSortAlphabet
            Case True
                lstFNeckStyles.SortOrder = SortOrder.Ascending
                lstCollarStyles.SortOrder = SortOrder.Ascending
                lstSleeveStyles.SortOrder = SortOrder.Ascending
                lstSleeveCuffs.SortOrder = SortOrder.Ascending

            Case Else
                lstFNeckStyles.SortOrder = SortOrder.None
                lstCollarStyles.SortOrder = SortOrder.None
                lstSleeveStyles.SortOrder = SortOrder.None
                lstSleeveCuffs.SortOrder = SortOrder.None
        End Select

        LoadMainStylesListBox(udtStyle.sGarmentType)
        LoadFrontNecklinesListBox()
        LoadBackNecklinesListBox()
        LoadCollarsListBox()
        LoadSleevesListBox()
        ' The sleeve cuff list's current Enabled value is passed to the reload.
        LoadSleeveCuffsListBox(lstSleeveCuffs.Enabled)


    End Sub

    Private Sub lstFNeckStyles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstFNeckStyles.Click
        If bIsLoading Then Return

        udtStyleText.FNeckline = lstFNeckStyles.Text

        GetFrontNeckTag()
        SetStyleOptions("FNeck")

    End Sub

    Private Sub lstBackNecklines_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstBNeckStyles.Click

        If bIsLoading Then Exit Sub

        udtStyleText.BNeckline = lstBNeckStyles.Text

        GetBackNeckTag()
        SetStyleOptions("BNeck")

    End Sub

    Private Sub lstSleeveStyles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstSleeveStyles.Click

        If bIsLoading Then Exit Sub

        udtStyleText.SleeveStyle = lstSleeveStyles.Text

        GetSleeveTag()
        SetStyleOptions("SleeveStyle")

        ' The value is read after both calls and shown to one decimal; for example, 1.26 displays
        ' as "1.3". Math.Round rounds midpoints to even by default, so 1.25 shows as "1.2".
        lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString

    End Sub

    Private Sub lstSleeveCuffs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstSleeveCuffs.Click
        If bIsLoading Then Exit Sub

        udtStyleText.SleeveCuff = lstSleeveCuffs.Text

        GetSleeveCuffTag()
        SetStyleOptions("SleeveCuffs")

    End Sub

    Private Sub lstCollarStyles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstCollarStyles.Click
        If bIsLoading Then Exit Sub

        udtStyleText.CollarStyle = lstCollarStyles.Text

        GetCollarTag()
        SetStyleOptions("CollarStyle")

    End Sub

    Private Sub lstSkirtStyles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstSkirtStyles.Click

        If bIsLoading Then Exit Sub
        udtStyleText.LStyle = lstSkirtStyles.Text

        GetDressSkirtTag() '*rev 9/17/2009
        SetStyleOptions("DressSkirt")

    End Sub

#End Region  '========================= END -Styles tab

#Region "FormLevel Settings"
    Private Sub cmbZipperType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbZipperType.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        ' The raw combo index is stored, which is -1 when nothing is selected. The settings are
        ' then re-enabled according to the current style.
        udtSetting.ZipperType = cmbZipperType.SelectedIndex
        EnableSettingsByStyle("")

    End Sub

#End Region

End Class
