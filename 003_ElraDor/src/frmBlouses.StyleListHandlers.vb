' Handlers for the blouse form's style lists, sort toggle and zipper combo. Each list handler
' copies the clicked item's text into a field of udtStyleText, calls the matching Get...Tag
' routine, then calls SetStyleOptions with a key naming the list that changed. The zipper combo
' stores its index in udtSetting and refreshes settings. Every handler does nothing while
' bIsLoading is True, so filling controls in code does not trigger these updates.
Imports ElraDor.modGlobals
Imports ElraDor.modStructures
Imports ElraDor.modContantsTables
Imports ElraDor.modLoadListBoxes
Imports ElraDor.modClassicNavigation
Imports ElraDor.modCollarsNavigation

Partial Public Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The checked state is stored in gbSortAlphabet, then sort order is applied to the front neck,
    ''' collar, sleeve and cuff lists before the lists are reloaded.
    ''' </summary>
    Private Sub chkSort_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkSort.ItemClick
        Const bSORT As Boolean = True
        If bIsLoading = False Then
            gbSortAlphabet = chkSort.Checked
            If gbSortAlphabet = bSORT Then
                lstFNeckStyles.SortOrder = SortOrder.Ascending
                lstCollarStyles.SortOrder = SortOrder.Ascending
                lstSleeveStyles.SortOrder = SortOrder.Ascending
                lstSleeveCuffs.SortOrder = SortOrder.Ascending
            Else
                lstFNeckStyles.SortOrder = SortOrder.None
                lstCollarStyles.SortOrder = SortOrder.None
                lstSleeveStyles.SortOrder = SortOrder.None
                lstSleeveCuffs.SortOrder = SortOrder.None
            End If
            ' The main styles list is reloaded for the current garment type first, then each
            ' component list in turn.
            LoadMainStylesListBox(udtStyle.sGarmentType)
            LoadFrontNecklinesListBox()
            LoadBackNecklinesListBox()
            LoadCollarsListBox()
            LoadSleevesListBox()
            ' The cuff list's current Enabled state is passed through, so reloading it keeps that
            ' state.
            LoadSleeveCuffsListBox(lstSleeveCuffs.Enabled)
        End If
    End Sub

    Private Sub lstFNeckStyles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFNeckStyles.Click
        If bIsLoading = False Then
            udtStyleText.FNeckline = lstFNeckStyles.Text
            GetFrontNeckTag()
            SetStyleOptions("FNeck")
        End If
    End Sub

    Private Sub lstBackNecklines_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstBNeckStyles.Click
        If bIsLoading = False Then
            udtStyleText.BNeckline = lstBNeckStyles.Text
            GetBackNeckTag()
            SetStyleOptions("BNeck")
        End If
    End Sub

    Private Sub lstSleeveStyles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSleeveStyles.Click
        If bIsLoading = False Then
            udtStyleText.SleeveStyle = lstSleeveStyles.Text
            GetSleeveTag()
            SetStyleOptions("SleeveStyle")
            ' gdCapDiff is read only after the tag lookup and SetStyleOptions have run, and is
            ' shown rounded to one decimal, so 2.36 displays as 2.4.
            lblCapEase.Text = Math.Round(modGlobals.gdCapDiff, 1).ToString
        End If
    End Sub

    Private Sub lstSleeveCuffs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSleeveCuffs.Click
        If bIsLoading = False Then
            udtStyleText.SleeveCuff = lstSleeveCuffs.Text
            GetSleeveCuffTag()
            SetStyleOptions("SleeveCuffs")
        End If
    End Sub

    Private Sub lstCollarStyles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCollarStyles.Click
        If bIsLoading = False Then
            udtStyleText.CollarStyle = lstCollarStyles.Text
            GetCollarTag()
            SetStyleOptions("CollarStyle")
        End If
    End Sub

    Private Sub cmbZipperType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbZipperType.SelectedIndexChanged
        If bIsLoading = False Then
            ' SelectedIndex is -1 when nothing is selected, and that value is stored as it is.
            udtSetting.ZipperType = cmbZipperType.SelectedIndex
            EnableSettingsByStyle("")
        End If
    End Sub

End Class
