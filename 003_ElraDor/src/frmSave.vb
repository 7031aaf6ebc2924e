''' <summary>
''' Collects a style name and options, then writes a garment style's pattern files, style record,
''' front and back preview images and a summary document. Load prepares the CAD views and the
''' summary preview. The option controls update private fields and shared settings. btnSave_Click
''' uses them in a fixed order: rebuild and reopen the patterns, optionally flip and square them,
''' save them, record the style, write the images, then export the summary. bIsLoading stops control
''' events raised during Load from acting, and bStyleSaved tells Cancel whether to offer a save
''' first.
''' </summary>
Public Class frmSave
    Private iResponse As Integer = 0
    Private sMsg As String = ""
    Private bReturnVal As Boolean = False
    Private lWidth As Long = 0
    Private lHeight As Long = 0
    Private bIsLoading As Boolean = True
    Private iSummaryFormat As Integer = 1
    Private bStyleSaved As Boolean = False
    Private sImageName As String = ""
    Private sHTMLName As String = gsSystemPath & "\Contents\HTML\Summary.htm"
    Private bFlipPatterns As Boolean = False

    Private Sub frmSave_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True
            gsFormFlag = Name
            gsHelpFlag = Name
            Cursor = Cursors.WaitCursor
            ' Shares CAD2 and CAD3 through the front and back drawing globals before anything is
            ' loaded into them.
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            gsDrawFrontCAD = CAD2
            gsDrawBackCAD = CAD3

            ' These calls come first so the style list and style name exist before the controls
            ' below are reset.
            Call LoadSaveArrays()
            Call LoadDrawingSymbolFiles()
            Call LoadStyleNameListBox()
            Call ResetStyleName(True)
            gbStyleSaved = False
            btnSave.Enabled = True
            udtStyle.StyleActive = True
            ' Setting these check boxes raises their CheckedChanged events, but bIsLoading is
            ' still True, so chkSquare does not rebuild patterns here.
            chkSloper.Checked = udtGlobal.ShowSloper
            chkSquare.Checked = udtGlobal.PrintSquare
            If udtGlobal.PrintSquare Then
                PrintRectangle()
            End If
            txtStyleName.Text = ""
            ' This also fires lstStyles_SelectedIndexChanged; the bIsLoading guard keeps it from
            ' reading a SelectedItem that is Nothing.
            lstStyles.SelectedIndex = -1
            'if garment type not set, initialize it
            If giGarmentType = 0 Then
                giGarmentType = gtSloper
            End If

            ' The per-piece flags are cleared each time the form opens.
            gbTorsoFile = False
            gbCollarFile = False
            gbSleeveFile = False
            gbPocketFile = False
            gbLowerFile = False
            gbFacingFile = False

            CADAll.SetTextHeight(-1, udtText.TextHeight)
            CADTorso.SetTextHeight(-1, udtText.TextHeight)
            CADCollar.SetTextHeight(-1, udtText.TextHeight)
            CADSleeve.SetTextHeight(-1, udtText.TextHeight)
            CADLower.SetTextHeight(-1, udtText.TextHeight)
            CADPocket.SetTextHeight(-1, udtText.TextHeight)
            CADFacing.SetTextHeight(-1, udtText.TextHeight)

            ' Turns the combined view into a read-only preview: no construction or handle points,
            ' focus stealing or scroll bars.
            CADAll.SetConstructionPoint(False)
            CADAll.SetHandlePoint(False)
            CADAll.SetAutoFocus(False)
            CADAll.ShowScrollBars(False)
            CADAll.SetPreviewMode(True)
            ' Zoom-to-fit runs after a delay of 10, so it fits the views at their laid-out size
            ' rather than during construction.
            CADAll.DelayZoomAllTool(10)
            CAD2.DelayZoomAllTool(10)
            CAD3.DelayZoomAllTool(10)

            txtStyleName.Focus()
            Call HTMLDesignSettings()

            ' The summary preview is filled only when the summary file exists; otherwise the
            ' browser and rich edit controls stay empty.
            If System.IO.File.Exists(sHTMLName) = True Then
                Dim sStyleName As String = ""
                Me.webSaveSummary.Navigate(sHTMLName)
                RTFLoadDocument(sHTMLName)
                SetRTFPageStyle()
                RTFAddPaginationFooter(udtStyle.StyleName, True)
            End If

        Catch ex As Exception
            Dim sMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sMethod, ex)
        Finally
            ' Runs even if a load step throws, so cursors are restored and later control events
            ' are no longer suppressed.
            Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            bIsLoading = False
        End Try

    End Sub

    Private Sub frmSave_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Refits all three drawings whenever the form size changes.
        CADAll.DelayZoomAllTool(10)
        CAD2.DelayZoomAllTool(10)
        CAD3.DelayZoomAllTool(10)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.ItemClick
        ' Images go in a subfolder of the garment-type project folder, and the summary document
        ' goes in the project folder itself.
        Dim sProjectFolder As String = GetGarmentTypeForSummaries(giGarmentType) & "\"
        Dim sImageFolder As String = sProjectFolder & "\Images\"
        Dim sImageName As String = ""

        Try
            Application.DoEvents()
            udtStyle.DateEntered = Today.ToShortDateString
            'save only in retail mode
            If gbRetailMode = True Then
                If txtStyleName.Text = "" Then
                    sMsg = "Please enter a style name."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                Else
                    ' Spaces become underscores, so "Summer Dress" is stored and used in file
                    ' names as "Summer_Dress".
                    udtStyle.StyleName = ReplaceSpace(txtStyleName.Text, "_")
                End If
                If txtShortDesc.Text <> "" Then
                    udtStyle.ShortDesc = txtShortDesc.Text
                End If
                ' Existence is checked once here, and the same result later chooses between
                ' updating and inserting the record.
                Dim bStyleExists As Boolean = CheckForStyleRecord()
                If bStyleExists Then
                    sMsg = "A style with this name already exists. Do you wish to replace the existing style?"
                    iResponse = CustomBox(sMsg, 2)
                    ' Only a response of 2 replaces the existing style. Any other answer leaves
                    ' before anything is written.
                    If iResponse <> 2 Then
                        Exit Sub
                    End If
                End If
                Cursor = Cursors.WaitCursor
                udtGlobal.ShowSloper = chkSloper.Checked
                udtGlobal.LastSavedGarmentType = giGarmentType
                ' Patterns are rebuilt and reopened before flipping and squaring, so both
                ' transforms are part of what SavePatterns writes.
                Call CreatePatternFiles()
                Call OpenStyle()
                If bFlipPatterns = True Then
                    FlipVerticalForPrint()
                End If
                If udtGlobal.PrintSquare Then
                    PrintRectangle()
                End If
                Call SavePatterns()
                If bStyleExists Then
                    Call UpdateStyleRecord()
                Else 'save new record
                    Call SaveStyleRecord()
                End If
                Call UpdateSELastSavedFile(udtStyle.StyleName)
                sImageName = sImageFolder & udtStyle.StyleName & "_Front.png"
                ' The preview is cleared before its file is rewritten. If FileInUse reports the
                ' file busy, no bitmap is written and the old image stays on disk.
                picStyleFront.Image = Nothing
                If FileInUse(sImageName) = False Then
                    CAD2.SaveBitmap(sImageName, lWidth, lHeight)
                End If
                'don't save back image for garment type 9
                If giGarmentType <> gtAccessories Then
                    sImageName = sImageFolder & udtStyle.StyleName & "_Back.png"
                    picStyleBack.Image = Nothing
                    If FileInUse(sImageName) = False Then
                        CAD3.SaveBitmap(sImageName, lWidth, lHeight)
                    End If
                End If

                ' A second pair of images with fixed names goes to the temp folder and is
                ' overwritten on every save.
                sImageFolder = udtImagePath.Temp
                sImageName = sImageFolder & "Temp_Front.png"
                If FileInUse(sImageName) = False Then
                    CAD2.SaveBitmap(sImageName, lWidth, lHeight)
                End If

                'don't save back image for garment type 9
                If giGarmentType <> gtAccessories Then
                    sImageName = sImageFolder & "Temp_Back.png"
                    If FileInUse(sImageName) = False Then
                        CAD3.SaveBitmap(sImageName, lWidth, lHeight)
                    End If
                End If

                ' The summary is regenerated after the images are written, then reloaded into the
                ' preview and rich edit control for export.
                Call HTMLDesignSettings()


                If System.IO.File.Exists(sHTMLName) = True Then
                    Me.webSaveSummary.Navigate(sHTMLName)
                    RTFLoadDocument(sHTMLName)
                    SetRTFPageStyle()
                    RTFAddPaginationFooter(udtStyle.StyleName, True)

                    'save in selected file format
                    Select Case iSummaryFormat
                        ' The value comes from the format option Tag; for example, 3 exports
                        ' "Summer_Dress.pdf" into the project folder. Any value other than 1 to 3
                        ' exports nothing.
                        Case 1
                            rtfEdit.SaveDocument(sProjectFolder & "\" & udtStyle.StyleName & ".docx", DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
                        Case 2
                            rtfEdit.SaveDocument(sProjectFolder & "\" & udtStyle.StyleName & ".rtf", DevExpress.XtraRichEdit.DocumentFormat.Rtf)
                        Case 3
                            rtfEdit.ExportToPdf(sProjectFolder & "\" & udtStyle.StyleName & ".pdf")
                    End Select

                End If
                ' The form is only hidden here; Cancel is what disposes it.
                Me.Hide()
                frmSaveNext.Show()
            End If
            ' This is reached whether or not retail mode is on, but not after the early exits
            ' above. Once set, Cancel stops prompting.
            bStyleSaved = True
        Catch ex As Exception
            Cursor = Cursors.Default
            Dim sMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' Errors here are logged and shown to the user.
            Call GeneralError(sMethod, ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub lstStyles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstStyles.SelectedIndexChanged
        ' Copies the picked style name into the name box, but only after loading has finished.
        If bIsLoading = False Then
            txtStyleName.Text = lstStyles.SelectedItem.ToString
        End If
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.ItemClick
        ' A response of 2 keeps the form open so the user can save. Any other answer abandons the
        ' style and returns to the create-style form.
        If bStyleSaved = False Then
            sMsg = "This style has not been saved.  Do you want to save it?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 2 Then
                Exit Sub
            End If
        End If
        gbSaveStyle = False
        ' The form is disposed before the next form is looked up and shown.
        Me.Dispose()
        gsFormFlag = GetFormNameForCreateStyle()
        Call ShowForm(gsFormFlag)
    End Sub

    ''' <summary>
    ''' One handler serves all three format options. Only the newly checked option updates the
    ''' format, so the event from the option being unchecked is ignored. Each Tag must convert to an
    ''' integer.
    ''' </summary>
    Private Sub optFormat1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFormat1.CheckedChanged, optFormat2.CheckedChanged, optFormat3.CheckedChanged
        If DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Checked Then
            iSummaryFormat = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        End If
    End Sub

    Private Sub chkSloper_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSloper.CheckedChanged
        udtGlobal.ShowSloper = chkSloper.Checked
    End Sub

    ''' <summary>
    ''' The flip is applied only at the next save and is not drawn immediately.
    ''' </summary>
    Private Sub chkFlip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFlip.CheckedChanged
        bFlipPatterns = chkFlip.Checked
    End Sub

    Private Sub chkSquare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSquare.CheckedChanged
        If bIsLoading = False Then
            udtGlobal.PrintSquare = chkSquare.Checked
            ' Checking draws the square at once. Unchecking rebuilds and reopens the pattern
            ' files, which clears the square from the drawing.
            If chkSquare.Checked Then
                PrintRectangle()
            Else
                Call CreatePatternFiles()
                Call OpenStyle()
            End If
        End If
    End Sub
End Class
