' Runs the measurement chart form: loading, then responding as the user edits measurements,
' photos, names, units and tabs. The Load handler sets the shared bIsLoading flag first, and most
' other handlers check that flag (often together with gbOpenChart). This keeps work done during
' setup or chart opening from marking the chart unsaved or redrawing help. Many handlers set the
' shared giMeasIndex, call GenerateMeasuresHelpHTML and then show gsMeasHelpHTML in webMeasures,
' or a blank page when that file is missing. Chart state lives in udtMeas, udtGlobal and
' udtOptionalChart, and bChartSaved tracks whether edits are pending.
Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab

Partial Public Class frmMeasure
    Inherits XtraForm

    Private Sub frmMeasure_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Stays False unless a list entry matches the remembered chart name, and only then is a
        ' chart opened automatically.
        Dim bChartFound As Boolean = False
        Try
            ' Raised before any control is filled, so Checked and Text changes made below do not
            ' run their handlers' real work.
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' Keeps the previous form flag before this form claims gsFormFlag and gsHelpFlag for
            ' itself.
            gsPrevFormLoadedFlag = gsFormFlag
            gsFormFlag = Name
            gsHelpFlag = Name

            ' Outside release mode the conversion, database and photo-save buttons are made
            ' visible; in release mode they keep the Visible state set elsewhere.
            If Not gbReleaseMode Then
                btnInCM.Visible = True
                btnCmIn.Visible = True
                btnUnits.Visible = True
                btnDB.Visible = True
                btnSave1.Visible = True
                btnSave2.Visible = True
                btnSave3.Visible = True
            End If

            ' The control arrays are built first, because the txtMeasure loop below indexes into
            ' them.
            LoadMeasurementChartControlArrays()

            LoadBraSizeCombo()
            LoadChartListBox()

            If udtGlobal.MeasLabelDefaults Then
                SetDefaultMeasurementLabels()
            End If

            ' Setting these Checked values raises CheckedChanged, but bIsLoading makes those
            ' handlers do nothing, so udtMeas.ChartActive is set by hand.
            chkShowAllCharts.Checked = udtGlobal.ShowAllCharts
            chkChartActive.Checked = True
            udtMeas.ChartActive = True

            DTPicker1.Value = Today
            gbChartLoadedFlag = False

            btnNotes.Enabled = False

            ' Reopens the last used chart. List entries have the form "Last First", so the stored
            ' names are joined in that order to compare.
            If gsChartLastName <> "" Then
                Dim iListIndex As Integer = 0
                Dim sListText As String = ""
                ' The loop does not stop at a match, so if several entries match, the last one
                ' stays selected.
                For iListIndex = 0 To lstCharts.Items.Count - 1
                    sListText = lstCharts.Items.Item(iListIndex).ToString
                    If sListText = gsChartLastName & " " & gsChartFirstName Then
                        bChartFound = True
                        lstCharts.SelectedIndex = iListIndex
                    End If
                Next
                If bChartFound Then
                    txtFirstName.Text = gsChartFirstName
                    txtLastName.Text = gsChartLastName
                    gsFirstName = gsChartFirstName
                    gsLastName = gsChartLastName

                    ' The optional chart is opened after the main chart, and the chart is then
                    ' marked saved because nothing has been edited yet.
                    OpenMeasurementChart()
                    OpenOptionalMeasurementChart()

                    bChartSaved = True
                    btnDone.Enabled = True
                    frmMain.sbChartName.Caption = "Chart: " & gsFirstName & " " & gsLastName
                    frmMain.sbChartName.Visibility = BarItemVisibility.Always
                End If
            End If

            ' Every numeric entry box gets the same ReplacePeriod setting from gbCommaSep: the ten
            ' entries of the txtMeasure array, then each optional and custom measurement box.
            For iCounter As Integer = 1 To 10
                txtMeasure(iCounter).ReplacePeriod = gbCommaSep
            Next
            txtShortLength.ReplacePeriod = gbCommaSep
            txtKneeLength.ReplacePeriod = gbCommaSep
            txtFloorLength.ReplacePeriod = gbCommaSep
            txtInseamLength.ReplacePeriod = gbCommaSep
            txtKneeDepth.ReplacePeriod = gbCommaSep
            txtSideseamFloor.ReplacePeriod = gbCommaSep
            txtDartPtVert.ReplacePeriod = gbCommaSep
            txtDartHorz.ReplacePeriod = gbCommaSep
            txtUnderBust.ReplacePeriod = gbCommaSep
            txtHighHipCir.ReplacePeriod = gbCommaSep
            txtElbowLength.ReplacePeriod = gbCommaSep
            txtWristLength.ReplacePeriod = gbCommaSep
            txtMeas1.ReplacePeriod = gbCommaSep
            txtMeas2.ReplacePeriod = gbCommaSep
            txtMeas3.ReplacePeriod = gbCommaSep
            txtMeas4.ReplacePeriod = gbCommaSep
            txtMeas5.ReplacePeriod = gbCommaSep
            txtMeas6.ReplacePeriod = gbCommaSep
            txtMeas7.ReplacePeriod = gbCommaSep
            txtMeas8.ReplacePeriod = gbCommaSep
            txtMeas9.ReplacePeriod = gbCommaSep
            txtMeas10.ReplacePeriod = gbCommaSep

            ' Index 1 sets the first help page shown when the form opens.
            giMeasIndex = 1
            GenerateMeasuresHelpHTML()

            If IO.File.Exists(gsMeasHelpHTML) Then
                webMeasures.Navigate(gsMeasHelpHTML)
            Else
                webMeasures.Navigate("about:blank")
            End If

            ' Also cleared in Finally, so an exception during loading cannot leave every other
            ' handler muted.
            bIsLoading = False
        Catch ex As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, ex)
        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            bIsLoading = False
        End Try
    End Sub
    Private Sub cmbBraSize_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmbBraSize.SelectedIndexChanged, cmbBraSize.Click
        ' Ignored while the form loads or a chart is being opened. Otherwise a bra size change
        ' counts as an unsaved edit and shows the help for index 11.
        If Not (bIsLoading Or gbOpenChart) Then
            giMeasIndex = 11
            bChartSaved = False

            GenerateMeasuresHelpHTML()

            If IO.File.Exists(gsMeasHelpHTML) Then
                webMeasures.Navigate(gsMeasHelpHTML)
            Else
                webMeasures.Navigate("about:blank")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Serves all three open-photo buttons, and the button's Tag picks the photo slot.
    ''' </summary>
    Private Sub btnOpenPhoto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpen0.Click, btnOpen2.Click, btnOpen1.Click
        Dim sFileName As String = ""
        Dim sPath As String = gsSystemPath & "\Charts\Photos\"
        Dim sExt As String = ""
        Dim sActualName As String = ""
        Try
            Dim iTag As Integer = CType(sender, SimpleButton).Tag
            CD1.DefaultExt = ".bmp"
            ' Any of the listed image types can be chosen, but the stored name always ends in
            ' ".png"; for tag 2 the name is Last_First_Photo2.png.
            CD1.Filter = "Bitmap (*.bmp)|*.bmp|PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|JPEG (*.JPEG)|*.JPEG"
            CD1.AddExtension = True
            CD1.FileName = ""
            If CD1.ShowDialog = DialogResult.OK Then
                sFileName = CD1.FileName

                sExt = ".png"
                sActualName = gsLastName & "_" & gsFirstName & "_Photo" & iTag & sExt
                ' The udtMeas photo name is set only for tags 1 to 3. OpenMeasPhoto and the
                ' gbUpdateMeasPhoto flag use the tag as given.
                If sFileName <> "" Then
                    Select Case iTag
                        Case 1
                            udtMeas.Photo1 = sActualName
                        Case 2
                            udtMeas.Photo2 = sActualName
                        Case 3
                            udtMeas.Photo3 = sActualName
                    End Select
                    OpenMeasPhoto(iTag, sPath, sActualName, sFileName)
                    ' The flag marks this photo slot as changed so later code knows it must be
                    ' written.
                    gbUpdateMeasPhoto(iTag) = True
                End If
            End If
        Catch ex As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation and goes ahead only when CustomBox returns 2, since the clear removes
    ''' the photo file from disk.
    ''' </summary>
    Private Sub btnClearPhoto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear0.Click, btnClear2.Click, btnClear1.Click
        Dim sPath As String = gsSystemPath & "\Charts\Photos\"
        Try
            sMsg = "This command cannot be undone. Clear photo?"
            iResponse = CustomBox(sMsg, 2)

            If iResponse = 2 Then
                Dim iTag As Integer = CType(sender, SimpleButton).Tag
                Select Case iTag
                    Case 1
                        picPhoto1.Image = Nothing
                        ' The file is deleted only if it exists and is not in use. The stored name
                        ' is cleared either way, so a locked file stays on disk but is no longer
                        ' linked to the chart.
                        If IO.File.Exists(sPath & udtMeas.Photo1) And Not FileInUse(sPath & udtMeas.Photo1) Then
                            Kill(sPath & udtMeas.Photo1)
                        End If
                        udtMeas.Photo1 = ""
                    Case 2
                        picPhoto2.Image = Nothing
                        If IO.File.Exists(sPath & udtMeas.Photo2) And Not FileInUse(sPath & udtMeas.Photo2) Then
                            Kill(sPath & udtMeas.Photo2)
                        End If
                        udtMeas.Photo2 = ""
                    Case 3
                        picPhoto3.Image = Nothing
                        If IO.File.Exists(sPath & udtMeas.Photo3) And Not FileInUse(sPath & udtMeas.Photo3) Then
                            Kill(sPath & udtMeas.Photo3)
                        End If
                        udtMeas.Photo3 = ""
                End Select

                ' Clears the matching entry of the photo control array as well as the named
                ' picture box, and flags the slot as changed.
                picMeasPhoto(iTag).Image = Nothing
                gbUpdateMeasPhoto(iTag) = True
            End If
        Catch ex As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, ex)
        End Try
    End Sub
    '                      TAB CONTROL || SELECTED PAGE CHANGED
    '-----------------------------------------------------------------------------------
    Private Sub tabMeas_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles tabMeas.SelectedPageChanged
        ' Enables or disables the toolbar by page. The Measures page enables all seven buttons and
        ' the Notes page disables them. The Optional page leaves them as they are.
        If e.Page Is tabMeas.TabPages(0) Then
                'MEASURES TAB
                btnNew.Enabled = True
                btnOpen.Enabled = True
                btnSave.Enabled = True
                btnPrint.Enabled = True
                btnDelete.Enabled = True
                btnDone.Enabled = True
                btnHome.Enabled = True
        ElseIf e.Page Is tabMeas.TabPages(1) Then
                'OPTIONAL MEASUREMENTS TAB
                'No action.
        ElseIf e.Page Is tabMeas.TabPages(2) Then
                'NOTES TAB
                btnNew.Enabled = False
                btnOpen.Enabled = False
                btnSave.Enabled = False
                btnPrint.Enabled = False
                btnDelete.Enabled = False
                btnDone.Enabled = False
                btnHome.Enabled = False
        ElseIf e.Page Is tabMeas.TabPages(3) Then
                'PRINT PREVIEW TAB
                webMeasures.Navigate("about:blank")

                ' The print HTML is rebuilt only when a chart is loaded. Otherwise whatever file
                ' is at gsMeasChartHTML, if any, is previewed.
                If gbChartLoadedFlag Then
                    PrintMeasurementsHTML()
                End If

                'LOAD THE PREVIEW WEB BROWSER CONTROL
                If IO.File.Exists(gsMeasChartHTML) Then
                    webChartSummary.Navigate(gsMeasChartHTML)
                End If

                'LOAD THE PRINT DOCUMENT HTML INTO RICH TEXT CONTROL
                If IO.File.Exists(gsMeasChartHTML) Then
                    ' The same HTML file is loaded into the rich text document, which is then
                    ' given its page style and a footer built from the name.
                    RTFLoadDocument(gsMeasChartHTML)
                    SetRTFPageStyle()
                    RTFAddPaginationFooter(gsFirstName & " " & gsChartLastName, True)
                End If
        End If
    End Sub
    Private Sub btnAddNotes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNotes.ItemClick
        frmNotes.ShowDialog()
    End Sub
    ''' <summary>
    ''' Runs on GotFocus despite its name. The flag flips on each focus, so the notes dialog opens
    ''' only on every other focus event, for example not when focus comes back after the dialog
    ''' closes.
    ''' </summary>
    Private Sub rtfNotes_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rtfNotes.GotFocus
        gbShowNotes = Not(gbShowNotes)

        If gbShowNotes Then
            frmNotes.ShowDialog()
        End If
    End Sub
    '                        TEXTBOX CONTROL || GOT FOCUS
    '-----------------------------------------------------------------------------------
    Private Sub TextBoxesGotFocus(sender As Object, e As EventArgs) Handles txtCb.Enter, txtBicep.Enter, txtChest.Enter, txtBWidth.Enter, txtNeck.Enter, txtWaist.Enter, txtHip.Enter, txtHeight.Enter, txtWeight.Enter, txtCrotchLength.Enter
        ' Each box's Tag is its measurement index, so focusing a box shows that measurement's
        ' help. The weight box is handled here but not in the Leave or TextChanged handlers.
        If Not (bIsLoading Or gbOpenChart) Then
            Dim iTag As Integer = CType(sender, FocusedTextBox.FocusedTextBox).Tag
            giMeasIndex = iTag

            GenerateMeasuresHelpHTML()

            If IO.File.Exists(gsMeasHelpHTML) Then
                webMeasures.Navigate(gsMeasHelpHTML)
            Else
                webMeasures.Navigate("about:blank")
            End If
        End If
    End Sub
    '                        TEXTBOX CONTROL || LEAVE
    '-----------------------------------------------------------------------------------
    Private Sub TextBoxesLeave(sender As Object, e As EventArgs) Handles txtCb.Leave, txtBicep.Leave, txtChest.Leave, txtBWidth.Leave, txtNeck.Leave, txtWaist.Leave, txtHip.Leave, txtHeight.Leave, txtCrotchLength.Leave
        Dim bZeroOK As Boolean = False
        Try
            If Not bIsLoading Then
                Dim iTag As Integer = CType(sender, FocusedTextBox.FocusedTextBox).Tag
                ' An empty box counts as a valid blank, so validation runs only when the box holds
                ' text.
                If (txtMeasure(iTag) IsNot Nothing) And (txtMeasure(iTag).Text = "") Then
                    bZeroOK = True
                End If

                If Not bZeroOK Then
                    ' CheckMeasurementInput takes no arguments, so the box being left is not
                    ' passed to it.
                    CheckMeasurementInput()
                End If
            End If
        Catch ex As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, ex)
        End Try
    End Sub
    '        TEXT BOX CONTROL || ANY TEXTBOX _TEXTCHANGED EVENT
    '-----------------------------------------------------------------------------------
    Private Sub TextBoxesChanged(sender As Object, e As EventArgs) Handles txtCb.TextChanged, txtBicep.TextChanged, txtChest.TextChanged, txtBWidth.TextChanged, txtNeck.TextChanged, txtWaist.TextChanged, txtHip.TextChanged, txtHeight.TextChanged, txtCrotchLength.TextChanged
        ' A typed change marks the chart unsaved only in retail mode and never during loading.
        If Not bIsLoading And gbRetailMode Then
            bChartSaved = False
        End If
    End Sub
    Private Sub chkChartActive_CheckedChanged(sender As Object, e As EventArgs) Handles chkChartActive.CheckedChanged
        If Not bIsLoading Then
            ' Only user changes are copied to udtMeas; during Load the value is set directly.
            udtMeas.ChartActive = chkChartActive.Checked
        End If
    End Sub
    Private Sub chkShowAllCharts_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowAllCharts.CheckedChanged
        If Not bIsLoading Then
            ' The setting changes which charts the list shows, so the list is reloaded at once.
            udtGlobal.ShowAllCharts = chkShowAllCharts.Checked
            LoadChartListBox()
        End If
    End Sub
    Private Sub lstCharts_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lstCharts.DoubleClick
        ' Exactly one selection opens a chart. No selection shows a prompt, and more than one does
        ' nothing.
        If lstCharts.SelectedItems.Count = 1 Then
            sCustomerName = lstCharts.SelectedItem.ToString

            ' GetFirstLastName splits the list text into the shared name variables, and a chart is
            ' opened only if it succeeds.
            If GetFirstLastName(sCustomerName, gsFirstName, gsLastName) Then
                OpenMeasurementChart()
                OpenOptionalMeasurementChart()

                If udtGlobal.MeasLabelDefaults Then
                    SetDefaultMeasurementLabels()
                End If

                ' A chart opened as it is has no pending edits.
                bChartSaved = True
            End If
        ElseIf lstCharts.SelectedItems.Count = 0 Then
            sMsg = "Please select a measurement chart from the list box."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub
    Private Sub optBodySide0_Click(sender As Object, e As EventArgs)
        ' The check box's Tag is stored as the body side value.
        Dim iTag As Integer = CType(sender, CheckEdit).Tag
        udtMeas.BodySide = iTag
    End Sub
    '             TEXTBOX CONTROL || FIRST NAME LEAVE CONTROL
    '-----------------------------------------------------------------------------------
    Private Sub txtFirstName_Leave(sender As Object, e As EventArgs) Handles txtFirstName.Leave
        ' Keeps only letters, digits, underscores and spaces, so "O'Neil-2" becomes "ONeil2".
        Dim sTemp As String = txtFirstName.Text
        Dim sb As New StringBuilder
        For Each c As Char In sTemp
            If Char.IsLetterOrDigit(c) Or c = "_" OrElse c = " "c Then
                sb.Append(c)
            End If
        Next
        txtFirstName.Text = sb.ToString
    End Sub
    '        TEXTBOX CONTROL || LAST NAME LEAVE CONTROL
    '-----------------------------------------------------------------------------------
    Private Sub txtLastName_Leave(sender As Object, e As EventArgs) Handles txtLastName.Leave
        ' Filters the last name the same way as the first name.
        Dim sTemp As String = txtLastName.Text
        Dim sb As New StringBuilder
        For Each c As Char In sTemp
            If Char.IsLetterOrDigit(c) Or c = "_" OrElse c = " "c Then
                sb.Append(c)
            End If
        Next
        txtLastName.Text = sb.ToString
    End Sub
    '                   COMMAND BUTTON || UNITS
    '-----------------------------------------------------------------------------------
    Private Sub btnUnits_Click(sender As Object, e As EventArgs) Handles btnUnits.Click
        ' Switches between inches (iUnits 0, factor 1) and centimetres (iUnits 1, factor 2.54),
        ' copies the choice to the chart, and reloads the list.
        If udtGlobal.iUnits = 0 Then
            udtGlobal.iUnits = 1
            udtGlobal.dUnits = 2.54
            btnUnits.Text = "CM"
        Else
            udtGlobal.iUnits = 0
            btnUnits.Text = "IN"
            udtGlobal.dUnits = 1
        End If

        udtMeas.Units = udtGlobal.iUnits
        LoadChartListBox()
    End Sub
    '                COMMAND BUTTON || LOAD DATABASE
    '----------------------------------------------------------------------------
    Private Sub btnDB_Click(sender As Object, e As EventArgs) Handles btnDB.Click
        ' GetCodes fills both values, and only the first one is used, in the connection string.
        Dim sCode1 As String = ""
        Dim lCode2 As Integer = 0

        GetCodes(sCode1, lCode2)
        CD1.DefaultExt = ".sdf"
        CD1.Filter = "Databases (*.sdf)|*.sdf|Databases (*.db)|*.db"
        CD1.AddExtension = True
        CD1.FileName = ""

        If CD1.ShowDialog = DialogResult.OK Then
            ' The chosen file becomes the charts connection string. The order matters: fields are
            ' updated, then settings are loaded, then the list is rebuilt from the new database.
            gsChartsData = "Data Source=" & CD1.FileName & ";Password=" & sCode1 & ";"
            '                UPDATE THE DATABASE FIELDS
            FieldUpdate()
            '                LOAD SETTINGS DATA
            LoadSettings()
            '                INITIALIZE CHART LISTBOX DATA CONTROL
            LoadChartListBox()
        End If
    End Sub
    ''' <summary>
    ''' Changes inch values to centimetres rounded to 2 places, for example 10 becomes 25.4. Each
    ''' box must hold a number for CDbl to convert.
    ''' </summary>
    Private Sub btnInCm_Click(sender As Object, e As EventArgs) Handles btnInCM.Click
        txtChest.Text = Math.Round(CDbl(txtChest.Text) * 2.54, 2).ToString
        txtCb.Text = Math.Round(CDbl(txtCb.Text) * 2.54, 2).ToString
        txtBWidth.Text = Math.Round(CDbl(txtBWidth.Text) * 2.54, 2).ToString
        txtNeck.Text = Math.Round(CDbl(txtNeck.Text) * 2.54, 2).ToString
        txtWaist.Text = Math.Round(CDbl(txtWaist.Text) * 2.54, 2).ToString
        txtHip.Text = Math.Round(CDbl(txtHip.Text) * 2.54, 2).ToString
        txtCrotchLength.Text = Math.Round(CDbl(txtCrotchLength.Text) * 2.54, 2).ToString
        txtBicep.Text = Math.Round(CDbl(txtBicep.Text) * 2.54, 2).ToString
        txtHeight.Text = Math.Round(CDbl(txtHeight.Text) * 2.54, 2).ToString
        ' Weight is multiplied by 0.4535 and made an integer, so 150 becomes 68.025 and then 68.
        txtWeight.Text = CInt(CDbl(txtWeight.Text) * 0.4535).ToString
    End Sub
    Private Sub btnCmIN_Click(sender As Object, e As EventArgs) Handles btnCmIn.Click
        ' Changes centimetres back to inches rounded to 2 places, so 25.4 becomes 10.
        txtChest.Text = Math.Round(CDbl(txtChest.Text) / 2.54, 2).ToString
        txtCb.Text = Math.Round(CDbl(txtCb.Text) / 2.54, 2).ToString
        txtBWidth.Text = Math.Round(CDbl(txtBWidth.Text) / 2.54, 2).ToString
        txtNeck.Text = Math.Round(CDbl(txtNeck.Text) / 2.54, 2).ToString
        txtWaist.Text = Math.Round(CDbl(txtWaist.Text) / 2.54, 2).ToString
        txtHip.Text = Math.Round(CDbl(txtHip.Text) / 2.54, 2).ToString
        txtCrotchLength.Text = Math.Round(CDbl(txtCrotchLength.Text) / 2.54, 2).ToString
        txtBicep.Text = Math.Round(CDbl(txtBicep.Text) / 2.54, 2).ToString
        txtHeight.Text = Math.Round(CDbl(txtHeight.Text) / 2.54, 2).ToString
        ' Weight is multiplied by 2.2 and rounded, so 68 becomes 149.6 and then 150. A round trip
        ' from 150 therefore comes back to 150, but other values can drift by one.
        txtWeight.Text = CInt(CDbl(txtWeight.Text) * 2.2).ToString
    End Sub
    Private Sub btnSavePhotos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave1.Click, btnSave3.Click, btnSave2.Click
        ' Saves to a different folder from the one the open and clear handlers use, and always
        ' writes PNG format.
        Dim sPath As String = gsSystemPath & "\Contents\Customers\ChartsPhotos\"
        Dim sExt As String = ".png"
        Dim sActualName As String = ""
        Dim iTag As Integer = CType(sender, SimpleButton).Tag
        sActualName = sPath & gsLastName & "_" & gsFirstName & "_Photo" & iTag & sExt
        Select Case iTag
            Case 1
                ' Needs an image in the picture box for the tag, and each tag writes its own
                ' Photo1 to Photo3 file.
                picPhoto1.Image.Save(IO.Path.GetFullPath(sActualName), Imaging.ImageFormat.Png)
            Case 2
                picPhoto2.Image.Save(IO.Path.GetFullPath(sActualName), Imaging.ImageFormat.Png)
            Case 3
                picPhoto3.Image.Save(IO.Path.GetFullPath(sActualName), Imaging.ImageFormat.Png)
        End Select

        ' The same message is shown for any tag, including one outside 1 to 3 that saved nothing.
        sMsg = "Photos have been saved to Contents\Customers\ChartsPhotos\"
        iResponse = CustomBox(sMsg, 1)
    End Sub
    ''' <summary>
    ''' Optional measurement boxes pass their Tag directly to the optional help generator, and the
    ''' result is shown in webOptional instead of webMeasures.
    ''' </summary>
    Private Sub txtOptionalMeas(ByVal sender As Object, ByVal e As EventArgs) Handles txtDartHorz.Enter, txtDartPtVert.Enter, txtInseamLength.Enter, txtWristLength.Enter, txtShortLength.Enter, txtUnderBust.Enter, txtKneeDepth.Enter, txtElbowLength.Enter, txtHighHipCir.Enter, txtSideseamFloor.Enter, txtKneeLength.Enter, txtFloorLength.Enter
        If Not (bIsLoading Or gbOpenChart) Then
            Dim iTag As Integer = CType(sender, FocusedTextBox.FocusedTextBox).Tag

            GenerateOptionalMeasuresHelpHTML(iTag)

            If IO.File.Exists(gsMeasHelpHTML) Then
                webOptional.Navigate(gsMeasHelpHTML)
            Else
                webOptional.Navigate("about:blank")
            End If
        End If
    End Sub
    Private Sub chkSeated_CheckedChanged(sender As Object, e As EventArgs) Handles chkSeated.CheckedChanged
        If Not bIsLoading Then
            ' The value is read from the check box in modControlArrays, not from the sender. Help
            ' index 23 is then shown.
            udtMeas.SeatedFigure = modControlArrays.chkSeatedFigure.Checked
            giMeasIndex = 23

            GenerateMeasuresHelpHTML()

            If IO.File.Exists(gsMeasHelpHTML) Then
                webMeasures.Navigate(gsMeasHelpHTML)
            Else
                webMeasures.Navigate("about:blank")
            End If
        End If
    End Sub
    Private Sub chkSaveLabels_CheckedChanged(sender As Object, e As EventArgs) Handles chkSaveLabels.CheckedChanged
        If Not bIsLoading Then
            ' When defaults are turned on, each custom label that has text becomes the stored
            ' default, and empty labels keep their old defaults.
            udtGlobal.MeasLabelDefaults = chkSaveLabels.Checked

            If udtGlobal.MeasLabelDefaults Then
                If lblMeas1.Text <> "" Then
                    udtOptionalChart.DMeasText1 = lblMeas1.Text
                End If
                If lblMeas2.Text <> "" Then
                    udtOptionalChart.DMeasText2 = lblMeas2.Text
                End If
                If lblMeas3.Text <> "" Then
                    udtOptionalChart.DMeasText3 = lblMeas3.Text
                End If
                If lblMeas4.Text <> "" Then
                    udtOptionalChart.DMeasText4 = lblMeas4.Text
                End If
                If lblMeas5.Text <> "" Then
                    udtOptionalChart.DMeasText5 = lblMeas5.Text
                End If
                If lblMeas6.Text <> "" Then
                    udtOptionalChart.DMeasText6 = lblMeas6.Text
                End If
                If lblMeas7.Text <> "" Then
                    udtOptionalChart.DMeasText7 = lblMeas7.Text
                End If
                If lblMeas8.Text <> "" Then
                    udtOptionalChart.DMeasText8 = lblMeas8.Text
                End If
                If lblMeas9.Text <> "" Then
                    udtOptionalChart.DMeasText9 = lblMeas9.Text
                End If
                If lblMeas10.Text <> "" Then
                    udtOptionalChart.DMeasText10 = lblMeas10.Text
                End If
            End If

            ' Runs whether the box was checked or cleared, so turning defaults off is saved too.
            UpdateConfigSettings()
        End If
    End Sub
    ''' <summary>
    ''' Entering any custom measurement box or its label clears the optional help browser.
    ''' </summary>
    Private Sub txtMeas1_TextChanged(sender As Object, e As EventArgs) Handles txtMeas10.Enter, txtMeas9.Enter, txtMeas8.Enter, lblMeas10.Enter, txtMeas1.Enter, txtMeas6.Enter, lblMeas9.Enter, txtMeas7.Enter, lblMeas8.Enter, lblMeas6.Enter, txtMeas5.Enter, lblMeas5.Enter, txtMeas4.Enter, lblMeas7.Enter, txtMeas3.Enter, lblMeas3.Enter, txtMeas2.Enter, lblMeas4.Enter, lblMeas2.Enter, lblMeas1.Enter
        webOptional.Navigate("about:blank")
    End Sub

End Class
