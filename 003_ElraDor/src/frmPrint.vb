' Previews and prints a drafted garment style. On load it sets shared global flags, builds the
' pattern files and draws them into the CAD views, loads the style photos and swatch, and
' generates the HTML summary and guide sheet shown in browser controls. Pattern printing requires
' retail mode and passes through a chain of reminder dialogs; the summary and guide sheet print by
' loading their HTML into an RTF document with a footer. The review flags are set when a tab is
' viewed or printed, and later reminders check them. The sloper and square check boxes redraw the
' patterns, and Back and Done dispose the form, route to another form and delete temp files.
Imports CADEngine.NET

Public Class frmPrint
    ''' <summary>
    ''' Starts True so that setting chkSquare.Checked during Load does not trigger a redraw; the
    ''' Finally block in Load clears it.
    ''' </summary>
    Private bIsLoading As Boolean = True
    Private sMsg As String = "", iResponse As Integer = 0
    ''' <summary>
    ''' bSummaryLoaded keeps Load from regenerating the summary HTML once it has been built.
    ''' </summary>
    Private bSummaryLoaded As Boolean = False, bGuideSheetLoaded As Boolean = False
    Private sReprintFileName As String = "", sDeleteFileName As String = ""
    Private lWidth As Long = 0, lHeight As Long = 0
    ''' <summary>
    ''' Set when the matching tab is opened or printed; a reminder appears only while its flag is
    ''' still False.
    ''' </summary>
    Private bSummaryReviewed As Boolean = False, bGuideSheetReviewed As Boolean = False
    Private sImagePath As String = ""
    ''' <summary>
    ''' Field initializers run when the form is constructed, so gsSystemPath must already be set by
    ''' then.
    ''' </summary>
    Private sHTMLSummary As String = gsSystemPath & "\Contents\HTML\Summary.htm"
    ''' <summary>
    ''' In evaluation mode this is replaced with the sample guide sheet path, which the later
    ''' navigate and print steps then use.
    ''' </summary>
    Private sHTMLGuideSheet As String = gsSystemPath & "\Contents\HTML\GuideSheet.htm"
    Private sReprintPath As String = gsReprintsPath

    Private Sub frmPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sProcName As String = ""

        Try
            gsFormFlag = Me.Name
            gsHelpFlag = Me.Name
            ' The front and back drawing targets are pointed at this form's CAD2 and CAD3 views.
            gsDrawFrontCAD = CAD2
            gsDrawBackCAD = CAD3

            bIsLoading = True
            giPrintSaveFlag = 0

            gbPrintImages = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            LoadFormPrintArrays()

            ' A garment type of 0 means none is chosen, and Done resets it to 0; in that case the
            ' form defaults to Activewear.
            If giGarmentType = 0 Then
                giGarmentType = eGarmentType.Activewear
            End If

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

            ' CADAll is put in preview mode, with construction points, handle points, auto focus
            ' and scroll bars turned off.
            CADAll.SetConstructionPoint(False)
            CADAll.SetHandlePoint(False)
            CADAll.SetAutoFocus(False)
            CADAll.ShowScrollBars(False)
            CADAll.SetPreviewMode(True)

            ' Setting chkSloper.Checked raises chkSloper_CheckedChanged when the value changes.
            ' That handler has no bIsLoading check, so it can run CreatePatternFiles and OpenStyle
            ' here, before the calls below.
            Select Case giGarmentType
                Case eGarmentType.Activewear, eGarmentType.Accessories
                    chkSloper.Enabled = False
                    chkSloper.Checked = False
                Case Else
                    chkSloper.Checked = udtGlobal.ShowSloper
            End Select

            'Open CADDXF files and draw on pattern layouts
            CreatePatternFiles()
            ' Runs after CreatePatternFiles. chkSloper and chkSquare call the same pair to redraw.
            OpenStyle()
            LoadDrawingSymbolFiles()

            If udtGlobal.PrintSquare = True Then
                PrintRectangle()
            End If

            frmMain.sbChartName.Caption = "Chart: " & gsFirstName & " " & gsLastName
            chkSquare.Checked = udtGlobal.PrintSquare

            ' All three views are refit to their contents; Resize repeats this.
            CADAll.DelayZoomAllTool(100)
            CAD2.DelayZoomAllTool(100)
            CAD3.DelayZoomAllTool(100)

            ' The style's photos are kept in its Photos folder and the swatch in Layouts\Images, as the
            ' catalog stores them. Each picture loads only when its name is not empty and the file exists.
            sImagePath = GetGarmentTypeForSummaries(giGarmentType) & "\Photos\"
            ' And does not short-circuit, so File.Exists runs even when the name is empty. The
            ' test is still False in that case.
            If udtStyle.FrontView <> "" And IO.File.Exists(sImagePath + udtStyle.FrontView) = True Then
                picFront.Load(IO.Path.GetFullPath(sImagePath & udtStyle.FrontView))
            End If

            If udtStyle.SideView <> "" And IO.File.Exists(sImagePath + udtStyle.SideView) = True Then
                picSide.Load(IO.Path.GetFullPath(sImagePath & udtStyle.SideView))
            End If

            If udtStyle.BackView <> "" And IO.File.Exists(sImagePath + udtStyle.BackView) = True Then
                picBack.Load(IO.Path.GetFullPath(sImagePath & udtStyle.BackView))
            End If

            If udtLayout.Swatch <> "" And IO.File.Exists(gsSystemPath & "\Layouts\Images\" & udtLayout.Swatch) = True Then
                picSwatch.Load(IO.Path.GetFullPath(gsSystemPath & "\Layouts\Images\" & udtLayout.Swatch))
            End If

            ' The summary is built by the Accessories-specific builder or by the general one, and
            ' is shown only if the file was actually written.
            If bSummaryLoaded = False Then
                If giGarmentType = eGarmentType.Accessories Then
                    AccesoriesDesignSettingsHTML()
                Else
                    HTMLDesignSettings()
                End If
                If IO.File.Exists(sHTMLSummary) = True Then
                    webPrintSummary.Navigate(sHTMLSummary)
                End If
            End If
            bSummaryLoaded = True

            ' Retail mode generates a guide sheet for this style. Otherwise the field switches to
            ' the sample page, and that page is also the one printed later.
            If gbRetailMode = True Then
                GenerateGuideSheetHTML()
                If IO.File.Exists(sHTMLGuideSheet) = True Then
                    webGuideSheet.Navigate(sHTMLGuideSheet)
                End If
            Else
                sHTMLGuideSheet = gsSystemPath & "\Contents\HTML\SampleGuideSheet.htm"
                If IO.File.Exists(sHTMLGuideSheet) = True Then
                    webGuideSheet.Navigate(sHTMLGuideSheet)
                End If
            End If

            bGuideSheetLoaded = True

        Catch ex As Exception
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            ' Runs even after an error, so the cursors are always restored and the chkSquare
            ' handler becomes active.
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            bIsLoading = False
        End Try
    End Sub

    Private Sub frmPrint_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        CADAll.DelayZoomAllTool(100)
        CAD2.DelayZoomAllTool(100)
        CAD3.DelayZoomAllTool(100)
    End Sub

    Private Sub CADAll_SelectObjectEvent() Handles CADAll.SelectObjectEvent
        ' Lengths are read from the selection only while gbSaveClickedFlag is set.
        If gbSaveClickedFlag = True Then
            GetSelectedLengths()
        End If
    End Sub

    Private Sub tabAll_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        Dim sProcName As String = ""

        ' Points at the Images subfolder, whereas Load used Photos. It is reset on every tab
        ' change.
        sImagePath = GetGarmentTypeForSummaries(giGarmentType) & "\Images\"

        Try
            ' Page 0 needs no action. Opening page 1 or page 2 marks the summary or guide sheet as
            ' reviewed, and in evaluation mode the warning repeats each time page 2 is opened.
            If e.Page Is tabAll.TabPages.Item(0) Then
            ElseIf e.Page Is tabAll.TabPages.Item(1) Then
                bSummaryReviewed = True

            ElseIf e.Page Is tabAll.TabPages.Item(2) Then
                bGuideSheetReviewed = True

                If gbRetailMode = False Then
                    sMsg = "This program is running in evaluation mode.  A sample guide sheet will be displayed."
                    iResponse = CustomBox(sMsg, eCustomButtons.Ok)
                End If
            End If

        Catch ex As Exception
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnPrintPatterns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPatterns.ItemClick

        Try
            If gbRetailMode = True Then
                ' The Sample chart is blocked only when release mode is also on.
                If gsLastName = "Measurements" And gsFirstName = "Sample" And gbReleaseMode = True Then
                    sMsg = "The Sample Measurement chart is currently loaded.  Patterns drafted from the Sample Measurements cannot be printed.  Please load another measurement chart."
                    iResponse = CustomBox(sMsg, eCustomButtons.Ok)
                    Exit Sub
                End If

                ' The flag is set before the reminders, so a cancel below leaves it as PrintOnly.
                giPrintSaveFlag = ePrintStyle.PrintOnly

                'If the user hasn't reviewed the summary or guide sheet yet and they try to print
                'from the front view, a pop up window asks them to preview before printing
                If udtReminders.ReviewSummary = True And bSummaryReviewed = False Then
                    udtReminders.Reminder = eReminders.ReviewSummary
                    iResponse = Reminders(eCustomButtons.YesNoCancel)

                    If iResponse = vbCancel Then
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If

                If udtReminders.ReviewGuideSheet = True And bGuideSheetReviewed = False Then
                    udtReminders.Reminder = eReminders.ReviewGuideSheet
                    iResponse = Reminders(eCustomButtons.YesNoCancel)

                    If iResponse = vbCancel Then
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If

                If udtReminders.PrintMarks = True And udtPrint.PrintMarks = False Then
                    udtReminders.Reminder = eReminders.PrintMarks
                    iResponse = Reminders(eCustomButtons.YesNoCancel)

                    ' Cancel here does not exit: it turns udtPrint.PrintMarks on, and PrintStyle
                    ' still runs.
                    If iResponse = vbCancel Then
                        Me.Cursor = Cursors.Default
                        udtPrint.PrintMarks = True
                    End If
                End If

                ' An informational Ok reminder, shown whenever the PrintPDF reminder is enabled.
                If udtReminders.PrintPDF = True Then
                    udtReminders.Reminder = eReminders.PrintPDF
                    iResponse = Reminders(eCustomButtons.Ok)
                End If

                PrintStyle()
            Else
                sMsg = "This program is running in evaluation mode.  Printing has been disabled."
                iResponse = CustomBox(sMsg, eCustomButtons.Ok)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnPrintSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSummary.ItemClick
        Dim sProcName As String = ""

        Try
            ' Selecting tab 1 raises tabAll_SelectedPageChanged when the page changes, and that
            ' handler also sets bSummaryReviewed.
            tabAll.SelectedTabPage = tabAll.TabPages.Item(1)
            If udtReminders.ReviewSummary = True And bSummaryReviewed = False Then
                udtReminders.Reminder = eReminders.ReviewSummary
                iResponse = Reminders(eCustomButtons.Ok)
            End If
            bSummaryReviewed = True

            ' The file is shown, loaded into the RTF document, styled, given a footer with the
            ' style name and printed. If the file is missing, nothing prints and no message
            ' appears.
            If IO.File.Exists(sHTMLSummary) = True Then
                webPrintSummary.Navigate(sHTMLSummary)

                RTFLoadDocument(sHTMLSummary)
                SetRTFPageStyle()
                RTFAddPaginationFooter(udtStyle.StyleName, True)
                PrintRTFDocument(True)
            End If

            ' Resets the print mode after the summary; the guide sheet handler does not.
            giPrintSaveFlag = ePrintStyle.NoPrint

        Catch ex As Exception
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnPrintGuideSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintGuideSheet.ItemClick

        Try
            ' Guide sheet printing needs retail mode, where sHTMLGuideSheet holds the generated
            ' page rather than the sample.
            If gbRetailMode = True Then
                tabAll.SelectedTabPage = tabAll.TabPages.Item(2)

                If udtReminders.ReviewGuideSheet = True And bGuideSheetReviewed = False Then
                    udtReminders.Reminder = eReminders.ReviewGuideSheet
                    iResponse = Reminders(eCustomButtons.Ok)
                End If
                bGuideSheetReviewed = True

                If IO.File.Exists(sHTMLGuideSheet) = True Then
                    webGuideSheet.Navigate(sHTMLGuideSheet)

                    RTFLoadDocument(sHTMLGuideSheet)
                    SetRTFPageStyle()
                    RTFAddPaginationFooter(udtStyle.StyleName, True)
                    PrintRTFDocument(True)
                End If
            Else
                sMsg = "This program is running in evaluation mode.  Printing has been disabled."
                iResponse = CustomBox(sMsg, eCustomButtons.Ok)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub


    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick
        gbPrintStyle = False
        ' The rest of the handler still runs after Dispose: it returns to the create style step
        ' named by GetFormNameForCreateStyle, then deletes temp files.
        Me.Dispose()

        gsFormFlag = GetFormNameForCreateStyle()

        CreateStyle()

        KillTempFiles()
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick
        Me.Dispose()

        UnloadPrevFormLoaded()

        gbPrintStyle = False
        gsFormFlag = "frmWelcome"
        ' Clearing the garment type means the next Load falls back to Activewear.
        giGarmentType = 0
        gbHideForm = False

        KillTempFiles()

        ShowForm(gsFormFlag)
    End Sub

    Private Sub chkPrintImages_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sets gbPrintImages True, then rebuilds and redisplays the guide sheet. In evaluation
        ' mode it warns and shows the sample instead.
        gbPrintImages = True
        If gbRetailMode = True Then
            GenerateGuideSheetHTML()
            If IO.File.Exists(sHTMLGuideSheet) = True Then
                webGuideSheet.Navigate(sHTMLGuideSheet)
            End If
        Else
            sMsg = "This program is running in evaluation mode.  A sample guide sheet will be displayed."
            iResponse = CustomBox(sMsg, eCustomButtons.Ok)

            sHTMLGuideSheet = gsSystemPath & "\Contents\HTML\SampleGuideSheet.htm"
            If IO.File.Exists(sHTMLGuideSheet) = True Then
                webGuideSheet.Navigate(sHTMLGuideSheet)
            End If
        End If
    End Sub

    Private Sub chkSloper_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSloper.CheckedChanged
        ' Saves the choice globally, then rebuilds the pattern files and reopens the style so the
        ' views match.
        udtGlobal.ShowSloper = chkSloper.Checked

        CreatePatternFiles()
        OpenStyle()
    End Sub

    Private Sub chkFlip_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFlip.CheckedChanged
        FlipVerticalForPrint()
    End Sub

    Private Sub chkSquare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSquare.CheckedChanged

        ' Skips the redraw while Load is setting the check box.
        If bIsLoading = True Then
            Exit Sub
        End If

        ' Checking the box draws the square onto the current layout. Unchecking it redraws from
        ' CreatePatternFiles and OpenStyle, the same pair Load runs before any square is added.
        If chkSquare.Checked = True Then
            PrintRectangle()
        Else
            CreatePatternFiles()
            OpenStyle()
        End If
    End Sub

End Class
