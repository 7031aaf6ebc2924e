' Shows a style and layout tree, filtered by garment type, and lets the user view a layout's
' stored width, length and selvage values in display units, attach or clear a swatch image, and
' save or delete the layout record. State moves through shared globals (udtLayout, udtStyle,
' udtGlobal, giGarmentType), which the record helpers called here read and write. Selecting a
' child node sets the style name, garment type and layout name before the record is checked,
' loaded and shown. The combo's position is turned into a garment-type value by ConvertGarmentType
' before the tree is reloaded. The flags bIsLoading and bIsSaving stop the event handlers from
' reacting while the code itself changes the tree or combo.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System
Imports System.IO
Imports System.Reflection

Public Class frmLayoutDetails

    ''' <summary>
    ''' True only during Load, so AfterSelect and SelectedIndexChanged ignore events raised while
    ''' the controls are being filled.
    ''' </summary>
    Private bIsLoading As Boolean = False

    Private sGarmentType As String = ""
    Private sSpread As String = ""

    Private sMsg As String = ""
    Private iResponse As Integer = 0
    ''' <summary>
    ''' Set only around the combo text change at the end of a save, so SelectedIndexChanged does not
    ''' overwrite giGarmentType or reload the tree a second time.
    ''' </summary>
    Private bIsSaving As Boolean = False

    Private Sub frmYCSave_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        bIsLoading = True

        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        ' Clearing the style name makes Save refuse to run until a layout node has been selected.
        gbStyleSaved = False
        udtStyle.StyleName = ""

        tvStyles.Nodes.Clear()
        FillGarmentTypeCombo()

        ' Every program's list starts with "All", so index 0 is that entry. The change event is
        ' ignored while loading, so giGarmentType is set directly here.
        cmbGarmentType.Text = "All"
        cmbGarmentType.SelectedIndex = 0
        giGarmentType = 0

        LoadLayoutDetailsStylesListBox()
        ' Shows the layout already held in udtLayout, without reading a record.
        If gbLayoutSet Then
            FillLayoutRecord()
        End If

        Me.TopMost = True

        bIsLoading = False

    End Sub

    Private Sub FillLayoutRecord()

        Dim sLength As String = ""

        txtFabrics.Text = ""

        ' The yards-style label uses its own conversion: for cm, FLength is scaled by dUnits and
        ' divided by 100; otherwise it is divided by 36, so an FLength of 72 shows as 2.
        Select Case udtGlobal.iUnits
            Case UnitsOfMeasure.cm
                sLength = Math.Round(udtLayout.FLength * udtGlobal.dUnits * 0.01, 2).ToString
            Case Else
                sLength = Math.Round((udtLayout.FLength) / 36, 2).ToString
        End Select

        ' Display values are the stored values times dUnits. Width is rounded to 2 places, length
        ' to 3, and selvages are not rounded.
        udtLayout.DisplayWidth = Math.Round(udtLayout.FWidth * udtGlobal.dUnits, 2)
        udtLayout.DisplayTopSelvage = udtLayout.TopSelvage * udtGlobal.dUnits
        udtLayout.DisplayBottomSelvage = udtLayout.BottomSelvage * udtGlobal.dUnits
        udtLayout.DisplayLength = Math.Round(udtLayout.FLength * udtGlobal.dUnits, 3)

        Me.lblWidth.Text = udtLayout.DisplayWidth.ToString
        Me.lblLength.Text = udtLayout.DisplayLength.ToString
        Me.lblLengthYds.Text = sLength.ToString

        Me.lblTop.Text = udtLayout.DisplayTopSelvage.ToString
        Me.lblBottom.Text = udtLayout.DisplayBottomSelvage.ToString

        Me.lblSpreadType.Text = "Spread Type: " & udtLayout.sSpread

        Me.lblUnits0.Text = udtGlobal.sUnits
        Me.lblUnits1.Text = udtGlobal.sUnits
        Me.lblUnits2.Text = udtGlobal.sYdUnits

        Me.lblSelvage0.Text = udtGlobal.sUnits
        Me.lblSelvage1.Text = udtGlobal.sUnits

        ' The name box is only overwritten, never cleared, so an empty LayoutName leaves the
        ' previous name showing. The fabric box is cleared at the start.
        If udtLayout.LayoutName <> "" Then
            Me.txtLayoutName.Text = udtLayout.LayoutName
        End If

        If udtLayout.FabricDesc <> "" Then
            Me.txtFabrics.Text = udtLayout.FabricDesc
        End If

    End Sub

    Private Sub tvStyles_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvStyles.AfterSelect

        Try
            If bIsLoading = False Then

                Cursor = Cursors.WaitCursor

                ' Only child nodes have a Parent. The parent's text gives the style name, and its
                ' Tag gives the garment type through CInt. A non-numeric Tag throws and is
                ' reported by the Catch.
                If e.Node.Parent IsNot Nothing Then

                    udtStyle.StyleName = tvStyles.SelectedNode.Parent.Text.ToString
                    giGarmentType = CInt(tvStyles.SelectedNode.Parent.Tag)
                    udtLayout.LayoutName = tvStyles.SelectedNode.Text.ToString
                    btnSave.Enabled = True
                    btnDelete.Enabled = True
                    btnOpenSwatch.Enabled = True
                    btnClearSwatch.Enabled = True

                    picSwatch.Image = Nothing
                    txtFabrics.Text = ""

                    ' When no record exists, nothing is loaded and the labels keep what they
                    ' showed before.
                    If CheckForLayoutRecord() Then
                        LoadLayoutRecord()
                        FillLayoutRecord()
                    End If

                Else
                    ' Selecting a top-level node clears every displayed value and disables the
                    ' buttons that need a layout.
                    picSwatch.Image = Nothing
                    txtFabrics.Text = ""
                    Me.lblWidth.Text = ""
                    Me.lblLength.Text = ""
                    Me.lblLengthYds.Text = ""
                    Me.lblTop.Text = ""
                    Me.lblBottom.Text = ""
                    Me.lblSpreadType.Text = "Spread Type: "
                    btnSave.Enabled = False
                    btnDelete.Enabled = False
                    btnOpenSwatch.Enabled = False
                    btnClearSwatch.Enabled = False

                End If

            End If

        Catch ex As Exception
            ' Errors are passed to GeneralError with this handler's name. The Finally restores the
            ' cursor whether or not an exception occurred.
            Dim currentMethodName = MethodBase.GetCurrentMethod().Name

            GeneralError(currentMethodName, ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub cmbGarmentType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGarmentType.SelectedIndexChanged

        If Not bIsLoading Then
            If Not bIsSaving Then
                ' SelectedIndex is a position in the program-specific list. ConvertGarmentType
                ' turns it into the shared garment-type value in giGarmentType, which the tree
                ' reload then uses.
                giGarmentType = cmbGarmentType.SelectedIndex

                ConvertGarmentType(giGarmentType)
                LoadLayoutDetailsStylesListBox()

            End If
        End If

    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick

        Me.Dispose()

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.ItemClick

        ' Without a style name, the record could not be matched to a style, so the save stops
        ' after a notice.
        If udtStyle.StyleName = "" Then
            sMsg = "Please select a style name."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        sMsg = "Save yardage details for " & udtStyle.StyleName & "?"
        ' A CustomBox with style 2 asks for confirmation; the save continues only when it returns
        ' 2.
        iResponse = CustomBox(sMsg, 2)
        If iResponse <> 2 Then
            Exit Sub
        End If

        ' Only the two known spread types set the text. Any other value leaves sSpread as it was.
        Select Case udtLayout.SpreadType
            Case ClothingFolds.FlatFold
                udtLayout.sSpread = "Flat"
            Case ClothingFolds.DoubleFold
                udtLayout.sSpread = "Folded"
        End Select

        ' An empty fabric box leaves the earlier FabricDesc in place. Apostrophes are replaced
        ' with underscores before storing.
        If txtFabrics.Text <> "" Then
            udtLayout.FabricDesc = ReplaceApostrophe(txtFabrics.Text, "_")
        End If

        ' Inserts when no record exists for the current style and layout, and updates it
        ' otherwise.
        If CheckForLayoutRecord() = False Then
            SaveLayoutRecord()
        Else
            UpdateLayoutRecord()
        End If
        ' Marks the style as having a saved layout before the style record is written.
        udtStyle.LayoutSaved = True
        UpdateStyleRecord()

        sMsg = "Yardage details for " & udtStyle.StyleName & " have been saved."
        iResponse = CustomBox(sMsg, 1)

        LoadLayoutDetailsStylesListBox()

        ' Setting the combo text can raise SelectedIndexChanged. The flag keeps the handler from
        ' resetting giGarmentType, which still holds the converted value used to pick the name.
        bIsSaving = True
        sGarmentType = Settings.GetGarmentTypeName(giGarmentType)
        cmbGarmentType.Text = sGarmentType

        bIsSaving = False

    End Sub

    Private Sub btnOpenSwatch_Click(sender As Object, e As EventArgs) Handles btnOpenSwatch.Click

        Dim sImage As String = ""
        Dim sFile As String = ""
        Dim sNewFile As String = ""
        Dim sNewName As String = ""
        Dim sPath As String = gsSystemPath & "\Layouts\Images\"
        Dim sExt As String = ""

        Try
            ' The user may pick a bmp, png, jpg or JPEG file. The chosen extension is kept on the
            ' stored copy.
            CD1.DefaultExt = ".bmp"
            CD1.Filter = "Bitmap (*.bmp)|*.bmp|PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|JPEG (*.JPEG)|*.JPEG"
            CD1.AddExtension = True
            CD1.FileName = ""
            If CD1.ShowDialog() = DialogResult.OK Then
                sFile = CD1.FileName
                sExt = GetFileExtension(sFile)
                If sFile <> "" Then
                    ' The swatch file is named from the style name and the layout name, so each
                    ' layout of one style gets its own file name.
                    sNewName = udtStyle.StyleName & "_" & udtLayout.LayoutName & "_Swatch" & sExt
                    udtLayout.Swatch = sNewName
                    ' OpenPhoto receives the images folder, the new file name and the source path.
                    ' udtLayout.Swatch is set to the new name before the call.
                    OpenPhoto(sPath, sNewName, sFile)
                End If
            End If
        Catch ex As Exception
            Dim currentMethodName = MethodBase.GetCurrentMethod().Name

            GeneralError(currentMethodName, ex)
        End Try

    End Sub

    Private Sub btnClearSwatch_Click(sender As Object, e As EventArgs) Handles btnClearSwatch.Click

        Dim sPath As String = gsSystemPath & "\Layouts\Images\"

        Try

            sMsg = "This command cannot be undone. Clear swatch image?"
            iResponse = CustomBox(sMsg, 2)
            ' The file is deleted only if it exists, but the Swatch name is cleared either way.
            ' The record keeps the old name until the next save.
            If iResponse = 2 Then
                picSwatch.Image = Nothing
                If File.Exists(sPath & udtLayout.Swatch) Then
                    File.Delete(sPath & udtLayout.Swatch)
                End If
                udtLayout.Swatch = ""
            End If

        Catch ex As Exception
            Dim currentMethodName = MethodBase.GetCurrentMethod().Name

            GeneralError(currentMethodName, ex)
        End Try

    End Sub

    Private Sub btnHelp_ItemClick(sender As Object, e As EventArgs) Handles btnHelp.ItemClick

        frmHelp.Show()
        frmHelp.BringToFront()

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.ItemClick

        If udtLayout.LayoutName <> "" Then
            ' The prompt uses CustomBox style 2, and only a reply of 2 deletes the record.
            sMsg = "This command CANNOT be udone.  Delete layout " & udtLayout.LayoutName & "?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 2 Then
                DeleteLayoutRecord()
                ' The list is reloaded with the filter the combo currently shows.
                giGarmentType = cmbGarmentType.SelectedIndex
                ConvertGarmentType(giGarmentType)
                LoadLayoutDetailsStylesListBox()
                giGarmentType = 0

                ' Clears every displayed value, as when a top-level node is selected, so nothing
                ' of the deleted layout stays on screen.
                picSwatch.Image = Nothing
                txtFabrics.Text = ""
                Me.lblWidth.Text = ""
                Me.lblLength.Text = ""
                Me.lblLengthYds.Text = ""
                Me.lblTop.Text = ""
                Me.lblBottom.Text = ""
                Me.lblSpreadType.Text = "Spread Type: "

            End If

        End If

    End Sub

    ''' <summary>
    ''' The list depends on udtGlobal.Program. Each entry's position must match the index mapping in
    ''' ConvertGarmentType. For a program not listed here, the combo stays empty.
    ''' </summary>
    Friend Sub FillGarmentTypeCombo()

        Select Case udtGlobal.Program
            Case "PMB7"
                Me.cmbGarmentType.Properties.Items.Add("All")
                Me.cmbGarmentType.Properties.Items.Add("Fit Garments")
                Me.cmbGarmentType.Properties.Items.Add("Blouses")
                Me.cmbGarmentType.Properties.Items.Add("Dresses")
                Me.cmbGarmentType.Properties.Items.Add("Jackets")
                Me.cmbGarmentType.Properties.Items.Add("Jumpsuits")
                Me.cmbGarmentType.Properties.Items.Add("Pants")
                Me.cmbGarmentType.Properties.Items.Add("Sheaths")
                Me.cmbGarmentType.Properties.Items.Add("Skirts")
                Me.cmbGarmentType.Properties.Items.Add("Accessories")
            Case "PMC7"
                Me.cmbGarmentType.Properties.Items.Add("All")
                Me.cmbGarmentType.Properties.Items.Add("Fit Garments")
                Me.cmbGarmentType.Properties.Items.Add("Tops")
                Me.cmbGarmentType.Properties.Items.Add("Dresses")
                Me.cmbGarmentType.Properties.Items.Add("Jackets")
                Me.cmbGarmentType.Properties.Items.Add("Jumpsuits")
                Me.cmbGarmentType.Properties.Items.Add("Pants")
                Me.cmbGarmentType.Properties.Items.Add("Skirts")
                Me.cmbGarmentType.Properties.Items.Add("Swimwear")
                Me.cmbGarmentType.Properties.Items.Add("Infants")
                Me.cmbGarmentType.Properties.Items.Add("Accessories")
            Case "JALTELIX7"
                Me.cmbGarmentType.Properties.Items.Add("All")
                Me.cmbGarmentType.Properties.Items.Add("Fit Garments")
                Me.cmbGarmentType.Properties.Items.Add("Tops")
                Me.cmbGarmentType.Properties.Items.Add("Dresses")
                Me.cmbGarmentType.Properties.Items.Add("Jumpsuits")
                Me.cmbGarmentType.Properties.Items.Add("Pants")
                Me.cmbGarmentType.Properties.Items.Add("Skirts")
                Me.cmbGarmentType.Properties.Items.Add("Accessories")
            Case "PMT7"
                Me.cmbGarmentType.Properties.Items.Add("All")
                Me.cmbGarmentType.Properties.Items.Add("Fit Garments")
                Me.cmbGarmentType.Properties.Items.Add("Shirts")
                Me.cmbGarmentType.Properties.Items.Add("Jackets")
                Me.cmbGarmentType.Properties.Items.Add("Jumpsuits")
                Me.cmbGarmentType.Properties.Items.Add("Pants")
                Me.cmbGarmentType.Properties.Items.Add("Accessories")
            Case "PMV7"
                Me.cmbGarmentType.Properties.Items.Add("All")
                Me.cmbGarmentType.Properties.Items.Add("Fit Garments")
                Me.cmbGarmentType.Properties.Items.Add("Foundation")
                Me.cmbGarmentType.Properties.Items.Add("Activewear")
                Me.cmbGarmentType.Properties.Items.Add("Pants/Skirts")
                Me.cmbGarmentType.Properties.Items.Add("Swimwear")
                Me.cmbGarmentType.Properties.Items.Add("Accessories")
        End Select

    End Sub

    ''' <summary>
    ''' Maps a combo position to a garment-type constant for the current program. Positions not
    ''' matched fall through unchanged, so they are taken to equal the constant already. PMB7 has no
    ''' mapping at all. Examples: for PMT7, position 3 ("Jackets") becomes gtJacket; for PMV7,
    ''' position 4 ("Pants/Skirts") becomes gtPants.
    ''' </summary>
    Friend Sub ConvertGarmentType(ByVal iGarmentType As Integer)

        Dim iConvertGarment As Integer

        iConvertGarment = iGarmentType

        Select Case udtGlobal.Program
            Case "PMC7"
                Select Case iGarmentType
                    Case 7
                        iConvertGarment = gtSkirt
                    Case 8
                        iConvertGarment = gtSwimwear
                    Case 9
                        iConvertGarment = gtInfants
                    Case 10
                        iConvertGarment = gtAccessories
                End Select
            Case "JALTELIX7"
                Select Case iGarmentType
                    Case 4
                        iConvertGarment = gtJumpsuit
                    Case 5
                        iConvertGarment = gtPants
                    Case 6
                        iConvertGarment = gtSkirt
                    Case 7
                        iConvertGarment = gtAccessories
                End Select
            Case "PMT7"
                Select Case iGarmentType
                    Case 3
                        iConvertGarment = gtJacket
                    Case 4
                        iConvertGarment = gtJumpsuit
                    Case 5
                        iConvertGarment = gtPants
                    Case 6
                        iConvertGarment = gtAccessories
                End Select
            Case "PMV7"
                Select Case iGarmentType
                    Case 2
                        iConvertGarment = gtFoundation
                    Case 3
                        iConvertGarment = gtActivewear
                    Case 4
                        iConvertGarment = gtPants
                    Case 5
                        iConvertGarment = gtSwimwear
                    Case 6
                        iConvertGarment = gtAccessories
                End Select
        End Select

        ' Results are returned only through the global giGarmentType, which the tree reload reads.
        giGarmentType = iConvertGarment

    End Sub

End Class
