' Event handlers for the accessories form that turn the user's pocket, flap, toolbar, garment and
' style choices into the shared style and setting records. Pocket choices go through slot 1 and
' flap choices through slot 5 of the cmbPocketHeight and cmbPocketWidth arrays. Sizes are stored
' divided by udtGlobal.dUnits and shown multiplied by it. Each size or style change sets
' giComponentFlag to 4 and then calls UpdateStyle. Every handler except the toolbar and garment
' menu ones returns at once while bIsLoading is set, so filling the controls in code does not
' trigger updates.
Imports System
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Public Class frmAccessories
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cmbPocket1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPocket1.SelectedIndexChanged
        Dim c1 As Integer
        Dim sPocket As String
        sPocket = ""
        Dim dPocketHeight As Double
        Dim dPocketWidth As Double
        dPocketHeight = 0
        dPocketWidth = 0
        If bIsLoading Then Exit Sub

        ' The sender's Tag picks which entry of the height and width arrays gets the default
        ' sizes, and the style text is passed on only when that Tag is 1.
        c1 = CInt(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag)

        ' SelectedIndex is stored and compared as a PocketStyle value, so the order of the combo's
        ' items must match the order of the PocketStyle enum.
        udtStyle.Pocket1 = cmbPocket1.SelectedIndex
        udtStyleText.Pocket1 = cmbPocket1.Text

        Select Case udtStyle.Pocket1
            Case PocketStyle.None
                cmbPktHeight1.Enabled = False
                cmbPktWidth1.Enabled = False

            Case Else
                cmbPktHeight1.Enabled = True
                cmbPktWidth1.Enabled = True
        End Select
        If c1 = 1 Then
            sPocket = cmbPocket1.Text
        End If

        ' Defaults come back in stored units and are scaled for display. For example, with dUnits
        ' 10 and a default height of 1.5, the height combo shows "15".
        GetDefaultPocketSizes(sPocket, dPocketHeight, dPocketWidth)
        udtSetting.UPocketHeight = dPocketHeight
        udtSetting.UPocketWidth = dPocketWidth
        cmbPocketHeight(c1).Text = (dPocketHeight * udtGlobal.dUnits).ToString()
        cmbPocketWidth(c1).Text = (dPocketWidth * udtGlobal.dUnits).ToString()
        ' Both slot 1 and slot 5 are read back from the combos' text, so the drawing values stay
        ' in step with what is displayed. Text that is not numeric, including empty text, makes
        ' CType throw.
        udtSetting.PktHeight1 = CType(cmbPocketHeight(1).Text, Double) / udtGlobal.dUnits
        udtSetting.PktHeight5 = CType(cmbPocketHeight(5).Text, Double) / udtGlobal.dUnits
        udtSetting.PktWidth1 = CType(cmbPocketWidth(1).Text, Double) / udtGlobal.dUnits
        udtSetting.PktWidth5 = CType(cmbPocketWidth(5).Text, Double) / udtGlobal.dUnits
        ' Every handler in this file that changes a size or style sets this flag to 4 before
        ' calling UpdateStyle.
        giComponentFlag = 4
        UpdateStyle()
    End Sub

    ''' <summary>
    ''' Mirror of the pocket handler for slot 5. It uses flap defaults and writes the flap fields
    ''' UFLapHeight and UFlapWidth.
    ''' </summary>
    Private Sub cmbFlap1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPocket5.SelectedIndexChanged
        Dim c1 As Integer
        Dim sFlap As String
        sFlap = ""
        Dim dFlapHeight As Double
        Dim dFlapWidth As Double
        dFlapHeight = 0
        dFlapWidth = 0
        If bIsLoading Then Exit Sub

        c1 = CInt(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag)

        udtStyle.Pocket5 = cmbPocket5.SelectedIndex
        udtStyleText.Pocket5 = cmbPocket5.Text

        Select Case udtStyle.Pocket5
            Case PocketStyle.None
                cmbPktHeight5.Enabled = False
                cmbPktWidth5.Enabled = False

            Case Else
                cmbPktHeight5.Enabled = True
                cmbPktWidth5.Enabled = True
        End Select
        ' Only a Tag of 5 passes the flap text on to the flap defaults.
        If c1 = 5 Then
            sFlap = cmbPocket5.Text
        End If

        GetDefaultFlapSizes(sFlap, dFlapHeight, dFlapWidth)
        udtSetting.UFLapHeight = dFlapHeight
        udtSetting.UFlapWidth = dFlapWidth
        cmbPocketHeight(c1).Text = (dFlapHeight * udtGlobal.dUnits).ToString()
        cmbPocketWidth(c1).Text = (dFlapWidth * udtGlobal.dUnits).ToString()
        udtSetting.PktHeight1 = CType(cmbPocketHeight(1).Text, Double) / udtGlobal.dUnits
        udtSetting.PktHeight5 = CType(cmbPocketHeight(5).Text, Double) / udtGlobal.dUnits
        udtSetting.PktWidth1 = CType(cmbPocketWidth(1).Text, Double) / udtGlobal.dUnits
        udtSetting.PktWidth5 = CType(cmbPocketWidth(5).Text, Double) / udtGlobal.dUnits
        giComponentFlag = 4
        UpdateStyle()
    End Sub

    ''' <summary>
    ''' A manual height edit for slot 1 updates UPocketHeight and the slot 1 drawing values only.
    ''' Slot 5 is left as it was.
    ''' </summary>
    Private Sub cmbPktHeight(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPktHeight1.SelectedIndexChanged
        Dim c1 As Integer
        If bIsLoading Then Exit Sub

        c1 = CInt(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag)

        udtSetting.UPocketHeight = CType(cmbPocketHeight(c1).Text, Double) / udtGlobal.dUnits
        udtSetting.PktHeight1 = CType(cmbPocketHeight(1).Text, Double) / udtGlobal.dUnits ' for draw
        udtSetting.PktWidth1 = CType(cmbPocketWidth(1).Text, Double) / udtGlobal.dUnits ' for draw
        giComponentFlag = 4
        UpdateStyle()
    End Sub
    ''' <summary>
    ''' Flap counterpart of the slot 1 height handler. It touches only the slot 5 values.
    ''' </summary>
    Private Sub cmbFlapHeight(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPktHeight5.SelectedIndexChanged
        Dim c1 As Integer
        If bIsLoading Then Exit Sub

        c1 = CInt(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag)

        udtSetting.UFLapHeight = CType(cmbPocketHeight(c1).Text, Double) / udtGlobal.dUnits
        udtSetting.PktHeight5 = CType(cmbPocketHeight(5).Text, Double) / udtGlobal.dUnits
        udtSetting.PktWidth5 = CType(cmbPocketWidth(5).Text, Double) / udtGlobal.dUnits
        giComponentFlag = 4
        UpdateStyle()
    End Sub

    ''' <summary>
    ''' Width counterpart for slot 1. It converts the displayed text back into stored units.
    ''' </summary>
    Private Sub cmbPktWidth(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPktWidth1.SelectedIndexChanged
        Dim c1 As Integer
        If bIsLoading Then Exit Sub

        c1 = CInt(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag)

        udtSetting.UPocketWidth = CType(cmbPocketWidth(c1).Text, Double) / udtGlobal.dUnits
        udtSetting.PktHeight1 = CType(cmbPocketHeight(1).Text, Double) / udtGlobal.dUnits
        udtSetting.PktWidth1 = CType(cmbPocketWidth(1).Text, Double) / udtGlobal.dUnits
        giComponentFlag = 4
        UpdateStyle()
    End Sub

    ''' <summary>
    ''' Width counterpart for slot 5, which updates the flap width.
    ''' </summary>
    Private Sub cmbFlapWidth(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPktWidth5.SelectedIndexChanged
        Dim c1 As Integer
        If bIsLoading Then Exit Sub

        c1 = CInt(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag)

        udtSetting.UFlapWidth = CType(cmbPocketWidth(c1).Text, Double) / udtGlobal.dUnits
        udtSetting.PktHeight5 = CType(cmbPocketHeight(5).Text, Double) / udtGlobal.dUnits
        udtSetting.PktWidth5 = CType(cmbPocketWidth(5).Text, Double) / udtGlobal.dUnits
        giComponentFlag = 4
        UpdateStyle()
    End Sub

    Private Sub ToolbarButtons(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles _
    tbHome.ItemClick, tbSloper.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick, tbFullScreen.ItemClick,
    tbDecimal.ItemClick, tbEase.ItemClick, tbGuideSheet.ItemClick, tbSave.ItemClick, tbPrint.ItemClick, tbHelp.ItemClick,
        tbDefaults.ItemClick, tbCharts.ItemClick

        ' The clicked item's Tag string selects the action, so a new button needs both a Tag and
        ' an entry in the Handles list.
        GarmentToolbars(CStr(e.Item.Tag))
    End Sub

    Private Sub mnuGarments_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDresses.ItemClick,
            btnPants.ItemClick, btnSkirts.ItemClick, btnAccessories.ItemClick, btnBlouses.ItemClick, btnJumpsuits.ItemClick, btnFitGarments.ItemClick

        ' The garment type is stored even for FitGarments, but that type returns before
        ' GarmentChanged runs.
        giGarmentType = CInt(e.Item.Tag)

        If giGarmentType = GarmentType.FitGarments Then
            Exit Sub
        End If

        GarmentChanged()

    End Sub

    Private Sub lstMainStyles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMainStyles.Click
        If bIsLoading Then Exit Sub
        ' DoEvents lets pending UI messages run before the CAD view is hidden.
        Application.DoEvents()

        ' The CAD view stays hidden while the style is switched and is shown again at the end. An
        ' exception raised in between leaves it hidden.
        gActiveCAD.Visible = False

        udtStyleText.UStyle = lstMainStyles.Text
        GetMainStyleTag(udtStyle.sGarmentType, udtStyleText.UStyle, udtStyle.UStyle)

        EnableAccessories()
        SetStyleOptions("Style")
        ' The main form's status bar shows the newly selected style name.
        frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.UStyle

        gActiveCAD.Visible = True
    End Sub

    Private Sub chkSort_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles chkSort.ItemClick
        If bIsLoading Then Exit Sub

        ' The sort choice is kept in a global flag before the list is rebuilt, so the rebuild can
        ' use it.
        gbSortAlphabet = chkSort.Checked
        LoadMainStylesListBox(udtStyle.sGarmentType)
    End Sub
End Class
