' Copies the skirt form's pocket, flap, style, sort and zipper choices into the shared records
' udtStyle, udtStyleText and udtSetting, then asks the rest of the form to refresh the pattern.
' Pocket combos 1-4 and flap combos 5-8 share handlers, and each handler uses the sender's Tag as
' the index into the cmbPocketHeight and cmbPocketWidth arrays, so those Tags must match the array
' positions. Sizes are stored in udtSetting divided by udtGlobal.dUnits and shown in the combos
' multiplied by it. Every combo and style-list handler returns at once while bIsLoading is set, so
' filling controls during load does not trigger recalculation.
Imports DevExpress.XtraBars

Partial Public Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

#Region " COMBO BOX ACTIONS"
    ''' <summary>
    ''' All four pocket selections are recorded on every change, not just the sender's, so udtStyle
    ''' and udtStyleText stay in step with the screen whichever combo fired.
    ''' </summary>
    Private Sub cmbPocket1_SelectedIndexChanged(sender As Object, e As EventArgs) _
                                Handles cmbPocket1.SelectedIndexChanged, cmbPocket2.SelectedIndexChanged,
                                        cmbPocket3.SelectedIndexChanged, cmbPocket4.SelectedIndexChanged

        Dim iIndex As Integer
        Dim sTemp As String

        Dim dTHeight As Double
        Dim dTWidth As Double

        sTemp = ""
        dTHeight = 0
        dTWidth = 0

        If bIsLoading Then
            Return
        End If

        ' The Tag is converted to Integer implicitly; a Tag outside 1 to 4 matches no Case below
        ' and leaves sTemp empty.
        iIndex = CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag

        udtStyle.Pocket1 = cmbPocket1.SelectedIndex
        udtStyleText.Pocket1 = cmbPocket1.Text

        udtStyle.Pocket2 = cmbPocket2.SelectedIndex
        udtStyleText.Pocket2 = cmbPocket2.Text

        udtStyle.Pocket3 = cmbPocket3.SelectedIndex
        udtStyleText.Pocket3 = cmbPocket3.Text

        udtStyle.Pocket4 = cmbPocket4.SelectedIndex
        udtStyleText.Pocket4 = cmbPocket4.Text

        Select Case iIndex

            Case 1 : sTemp = cmbPocket1.Text
            Case 2 : sTemp = cmbPocket2.Text
            Case 3 : sTemp = cmbPocket3.Text
            Case 4 : sTemp = cmbPocket4.Text

        End Select

        EnablePocketSettings()
        ' dTHeight and dTWidth start at 0 and are stored as they stand afterwards, so any size not
        ' written back by GetDefaultPocketSizes saves as 0.
        GetDefaultPocketSizes(sTemp, dTHeight, dTWidth)

        udtSetting.UPocketHeight = dTHeight
        udtSetting.UPocketWidth = dTWidth

        'SET THE TEXT VALUE IN THE PROPER COMBO
        cmbPocketHeight(iIndex).Text = (dTHeight * udtGlobal.dUnits).ToString
        ' The shown value is the stored size times dUnits; for example a default height of 3 with
        ' dUnits of 2 puts "6" in the height combo for that pocket.
        cmbPocketWidth(iIndex).Text = (dTWidth * udtGlobal.dUnits).ToString

        'SET THE COMBO TEXT, STYLE NAME
        Call SetComboPocketSize()
        ' Both the pocket and flap combos are refreshed, even though only a pocket changed.
        Call SetComboFlapSize()

        'UPDATE THE CAD
        SetStyleOptions("AppliedPockets")


    End Sub

    ''' <summary>
    ''' Same flow as the pocket handler, but for combos 5 to 8, with results going to the flap
    ''' fields of udtSetting and to slots 5 to 8 of the shared size arrays.
    ''' </summary>
    Private Sub cmbFlap_SelectedIndexChanged(sender As Object, e As EventArgs) _
                        Handles cmbPocket5.SelectedIndexChanged, cmbPocket6.SelectedIndexChanged,
                                cmbPocket7.SelectedIndexChanged, cmbPocket8.SelectedIndexChanged

        Dim iIndex As Integer
        Dim sTemp As String

        Dim dTHeight As Double
        Dim dTWidth As Double

        sTemp = ""
        dTHeight = 0
        dTWidth = 0

        If bIsLoading Then
            Return
        End If

        iIndex = CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag

        udtStyle.Pocket5 = cmbPocket5.SelectedIndex
        udtStyleText.Pocket5 = cmbPocket5.Text

        udtStyle.Pocket6 = cmbPocket6.SelectedIndex
        udtStyleText.Pocket6 = cmbPocket6.Text

        udtStyle.Pocket7 = cmbPocket7.SelectedIndex
        udtStyleText.Pocket7 = cmbPocket7.Text

        udtStyle.Pocket8 = cmbPocket8.SelectedIndex
        udtStyleText.Pocket8 = cmbPocket8.Text

        Select Case iIndex

            Case 5 : sTemp = cmbPocket5.Text
            Case 6 : sTemp = cmbPocket6.Text
            Case 7 : sTemp = cmbPocket7.Text
            Case 8 : sTemp = cmbPocket8.Text

        End Select

        EnablePocketSettings()
        ' As with pockets, sizes not written back by GetDefaultFlapSizes keep their starting value
        ' of 0.
        GetDefaultFlapSizes(sTemp, dTHeight, dTWidth)

        udtSetting.UFLapHeight = dTHeight
        udtSetting.UFlapWidth = dTWidth

        'SET THE TEXT VALUE IN THE PROPER COMBO
        cmbPocketHeight(iIndex).Text = (dTHeight * udtGlobal.dUnits).ToString
        cmbPocketWidth(iIndex).Text = (dTWidth * udtGlobal.dUnits).ToString

        'SET THE COMBO TEXT, STYLE NAME
        Call SetComboPocketSize()
        Call SetComboFlapSize()

        'UPDATE THE CAD
        SetStyleOptions("AppliedPockets")

    End Sub

    Private Sub cmbPktHeight(ByVal sender As Object, ByVal e As EventArgs) _
                        Handles cmbPktHeight1.SelectedIndexChanged, cmbPktHeight2.SelectedIndexChanged,
                                cmbPktHeight3.SelectedIndexChanged, cmbPktHeight4.SelectedIndexChanged

        Dim iIndex As Integer

        If bIsLoading Then Exit Sub

        iIndex = CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag
        ' The combo text is converted to Double implicitly and divided by dUnits; text "6" with
        ' dUnits 2 stores 3, and non-numeric text raises an InvalidCastException.
        udtSetting.UPocketHeight = cmbPocketHeight(iIndex).Text / udtGlobal.dUnits
        SetStyleOptions("PktSize")

    End Sub

    Private Sub cmbFlapHeight(ByVal sender As Object, ByVal e As EventArgs) _
                        Handles cmbPktHeight5.SelectedIndexChanged, cmbPktHeight6.SelectedIndexChanged,
                                cmbPktHeight7.SelectedIndexChanged, cmbPktHeight8.SelectedIndexChanged


        Dim iIndex As Integer

        If bIsLoading Then Exit Sub

        iIndex = CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag
        ' Flap heights are read from the same cmbPocketHeight array, at positions 5 to 8.
        udtSetting.UFLapHeight = cmbPocketHeight(iIndex).Text / udtGlobal.dUnits
        SetStyleOptions("FlapSize")

    End Sub

    Private Sub cmbPktWidth(ByVal sender As Object, ByVal e As EventArgs) _
                    Handles cmbPktWidth1.SelectedIndexChanged, cmbPktWidth2.SelectedIndexChanged,
                            cmbPktWidth3.SelectedIndexChanged, cmbPktWidth4.SelectedIndexChanged

        Dim iIndex As Integer

        If bIsLoading Then Exit Sub

        iIndex = CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag
        udtSetting.UPocketWidth = cmbPocketWidth(iIndex).Text / udtGlobal.dUnits
        ' Width changes refresh through EnableSettingsByStyle with the same key the matching
        ' height handler passes to SetStyleOptions.
        EnableSettingsByStyle("PktSize")

    End Sub

    Private Sub cmbFlapWidth(ByVal sender As Object, ByVal e As EventArgs) _
               Handles cmbPktWidth5.SelectedIndexChanged, cmbPktWidth6.SelectedIndexChanged,
                       cmbPktWidth7.SelectedIndexChanged, cmbPktWidth8.SelectedIndexChanged

        Dim iIndex As Integer

        If bIsLoading Then Exit Sub

        iIndex = CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag
        udtSetting.UFlapWidth = cmbPocketWidth(iIndex).Text / udtGlobal.dUnits
        EnableSettingsByStyle("FlapSize")

    End Sub


#End Region

#Region "BAR ITEM ACTIONS"

    Private Sub ToolbarButtons(ByVal sender As Object, ByVal e As ItemClickEventArgs) _
        Handles tbHelp.ItemClick, tbPrint.ItemClick, tbSave.ItemClick, tbEase.ItemClick, tbDecimal.ItemClick,
                tbFullScreen.ItemClick, tbZoomWin.ItemClick, tbZoomAll.ItemClick, tbSloper.ItemClick, tbGuideSheet.ItemClick,
                tbDefaults.ItemClick, tbCharts.ItemClick, tbHome.ItemClick

        ' The clicked item's Tag selects what GarmentToolbars does.
        Call GarmentToolbars(e.Item.Tag)

    End Sub

    Private Sub mnuGarments_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) _
        Handles btnBlouses.ItemClick, btnDresses.ItemClick,
                btnJumpsuits.ItemClick, btnPants.ItemClick,
                btnSkirts.ItemClick, btnAccessories.ItemClick, btnFitGarments.ItemClick

        ' The Tag is stored globally first; picking skirts again keeps this form open, and any
        ' other garment type moves to that garment's page.
        giGarmentType = e.Item.Tag

        If giGarmentType = gtSkirt Then
            Exit Sub
        End If

        'OPEN THE NEXT GARMENT PAGE
        GarmentChanged()

    End Sub

#End Region

    ''' <summary>
    ''' This handler is wired to Click, not SelectedIndexChanged. Application.DoEvents lets pending
    ''' UI messages run before the CAD view is hidden while the style is applied.
    ''' </summary>
    Private Sub lstMainStyles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstMainStyles.Click
        If bIsLoading Then Exit Sub

        Call Application.DoEvents()

        gActiveCAD.Visible = False

        'GET THE SELECTED STYLE
        udtStyleText.LStyle = lstMainStyles.Text
        ' The garment type and the list text are passed in, with udtStyle.LStyle given as the
        ' third argument.
        Call GetMainStyleTag(udtStyle.sGarmentType, udtStyleText.LStyle, udtStyle.LStyle)

        'GET THE SETTINGS FOR THAT STYLE
        Call SetStyleOptions("Style")

        ' The main form's status bar shows the chosen style, then the CAD view is made visible
        ' again.
        frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.LStyle
        gActiveCAD.Visible = True

    End Sub

    Private Sub chkSort_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles chkSort.ItemClick

        If bIsLoading Then
            Exit Sub
        End If

        ' The sort choice is kept globally, and the style list is rebuilt at once so the new order
        ' shows.
        gbSortAlphabet = chkSort.Checked

        Call LoadMainStylesListBox(udtStyle.sGarmentType)

    End Sub

    Private Sub cmbZipperType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbZipperType.SelectedIndexChanged

        If bIsLoading Then
            Exit Sub
        End If

        ' Only the index is stored, so the zipper type depends on the order of items in the combo;
        ' the refresh is then run with an empty key.
        udtSetting.ZipperType = cmbZipperType.SelectedIndex

        Call EnableSettingsByStyle("")
    End Sub

End Class
