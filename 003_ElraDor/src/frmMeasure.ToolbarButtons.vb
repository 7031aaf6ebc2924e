' Toolbar handlers for the measurement chart form: they send, print, report on, delete, open,
' save, clear and close customer measurement charts. They share state through module-level
' globals: the customer name in gsFirstName and gsLastName, the generated chart HTML path in
' gsMeasChartHTML, and the flags gbChartLoadedFlag, bChartSaved and gbRetailMode. Most output
' follows one pipeline: regenerate the chart HTML, check that the file exists, load it into
' rtfEdit, apply the page style and a pagination footer, then print it or export it to PDF. When
' gbRetailMode is False, printing, deleting and saving are blocked. Moving to another form goes
' through gsFormFlag, gsPrevFormLoadedFlag and ShowForm.
Imports DevExpress.XtraEditors

Partial Public Class frmMeasure
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Needs a loaded chart. It rebuilds the chart HTML, shows it in the browser and exports a PDF
    ''' under the Charts folder. It then sets gsSendFlag to "frmMeasure" so the email form knows
    ''' which form opened it, and shows that form modally.
    ''' </summary>
    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.ItemClick

        If gbChartLoadedFlag = False Then
            sMsg = "Please open a measurement chart."
            iResponse = CustomBox(sMsg, 1)
        Else
            Dim sFilePath As String
            ' For example, gsFirstName "Ann" and gsLastName "Lee" give
            ' gsSystemPath\Charts\Ann_Lee_Chart.pdf. The footer below uses gsChartLastName
            ' instead, so the file name and the footer text come from different globals.
            sFilePath = gsSystemPath & "\Charts\" & gsFirstName & "_" & gsLastName & "_Chart.pdf"
            If gbChartLoadedFlag = True Then
                Call PrintMeasurementsHTML()
            End If
            If System.IO.File.Exists(gsMeasChartHTML) = True Then
                webChartSummary.Navigate(gsMeasChartHTML)
            End If
            ' If HTML generation left no file, no PDF is written, but the email dialog below still
            ' opens.
            If System.IO.File.Exists(gsMeasChartHTML) = True Then
                Call RTFLoadDocument(gsMeasChartHTML)
                Call SetRTFPageStyle()
                Call RTFAddPaginationFooter(gsFirstName & " " & gsChartLastName, True)

                ' The export runs after the footer is added, so every PDF page carries the
                ' customer name and page numbering.
                rtfEdit.ExportToPdf(sFilePath)
            End If
            gsSendFlag = "frmMeasure"
            frmEmail.ShowDialog()
        End If

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.ItemClick

        Try
            ' Printing works only in retail mode. In evaluation mode the user sees a message and
            ' nothing is printed.
            If gbRetailMode = True Then
                ' Both name boxes empty means there is no customer, so a blank template is printed
                ' instead. Uses And, so both text boxes are always evaluated.
                If txtFirstName.Text = "" And txtLastName.Text = "" Then
                    ' This repoints the shared HTML path to the blank template. The path stays
                    ' there after printing, and later handlers that read gsMeasChartHTML will see
                    ' it.
                    gsMeasChartHTML = gsSystemPath & "\Contents\HTML\Blank_Chart.htm"

                    Call PrintBlankMeasurementChartHTML()

                    If System.IO.File.Exists(gsMeasChartHTML) = True Then
                        Call RTFLoadDocument(gsMeasChartHTML)
                        Call SetRTFPageStyle()
                        ' The blank chart gets an empty name in its footer because no customer is
                        ' attached.
                        Call RTFAddPaginationFooter("", True)
                        Call PrintRTFDocument(True)
                    End If
                Else
                    Call PrintMeasurementsHTML()
                    If System.IO.File.Exists(gsMeasChartHTML) = True Then
                        Call RTFLoadDocument(gsMeasChartHTML)
                        Call SetRTFPageStyle()
                        Call RTFAddPaginationFooter(gsFirstName & " " & gsChartLastName, True)
                        Call PrintRTFDocument(True)
                    End If
                End If
            Else
                sMsg = "This program is running in evaluation mode.  Printing has been disabled."
                iResponse = CustomBox(sMsg, 1)
            End If

        Catch ex As Exception
            ' The failing method's name is found by reflection and passed with the exception to
            ' the shared error handler.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try

    End Sub

    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.ItemClick

        ' With no customer name, the user must confirm editing the blank template. Any response
        ' other than 2 cancels. Otherwise the existing gsMeasChartHTML is passed on as it is,
        ' without being regenerated.
        If txtFirstName.Text = "" And txtLastName.Text = "" Then
            sMsg = "Edit blank measurement chart?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse <> 2 Then Exit Sub
            gsMeasChartHTML = gsSystemPath & "\Contents\HTML\Blank_Chart.htm"

            Call PrintBlankMeasurementChartHTML()
        End If
        ' The report form receives its document path and footer text through globals. The current
        ' form is recorded as the previous one and the earlier form is unloaded before switching
        ' gsFormFlag to frmReport.
        gsReportName = gsMeasChartHTML
        gsFooter = gsFirstName & " " & gsChartLastName
        gsPrevFormLoadedFlag = gsFormFlag
        Call UnloadPrevFormLoaded()
        gsFormFlag = "frmReport"
        Call ShowForm(gsFormFlag)

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.ItemClick

        If gbRetailMode = False Then
            sMsg = "This program is running in evaluation mode.  Deleting measurement charts has been disabled."
            iResponse = CustomBox(sMsg, 1)
        Else
            If lstCharts.SelectedItems.Count > 0 Then

                ' SelectedItem is only the first selected entry, so this sample check covers that
                ' entry alone. The loop below checks each item again.
                sCustomerName = lstCharts.SelectedItem.ToString

                If sCustomerName = "Measurements Sample" Then
                    sMsg = "The sample measurement chart cannot be deleted."
                    iResponse = CustomBox(sMsg, 1)
                Else
                    sMsg = "Delete selected chart(s)?"
                    iResponse = CustomBox(sMsg, 2)
                    If iResponse = 2 Then
                        ' The selection is copied into an array first, so the loop works through a
                        ' fixed snapshot. For example, three selected items give indices 0 to 2.
                        Dim aSelected(lstCharts.SelectedItems.Count - 1) As Object
                        For i As Integer = 0 To aSelected.Length - 1
                            aSelected(i) = lstCharts.SelectedItems(i)
                        Next
                        For Each oItem As Object In aSelected
                            sCustomerName = oItem.ToString
                            ' Each item must not be the sample chart, and GetFirstLastName must
                            ' return True after filling the global name fields. Otherwise the item
                            ' is skipped silently.
                            If sCustomerName <> "Measurements Sample" AndAlso GetFirstLastName(sCustomerName, gsFirstName, gsLastName) = True Then
                                Call DeleteMeasurementRecord()
                                Call DeleteOptionalMeasurementRecord()
                                ' The on-screen chart, the optional chart and the browser preview
                                ' are cleared after each deletion. This keeps a deleted customer's
                                ' data from staying visible.
                                Call ClearChart()
                                Call ClearOptionalChart()
                                If udtGlobal.MeasLabelDefaults = True Then Call SetDefaultMeasurementLabels()
                                webChartSummary.Navigate("about:blank")
                            End If
                        Next
                    End If
                End If
            Else
                sMsg = "Please select one or more charts to delete."
                iResponse = CustomBox(sMsg, 1)
            End If
        End If

    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.ItemClick

        ' Exactly one selected chart is needed. Zero or several selections each get their own
        ' message.
        If lstCharts.SelectedItems.Count = 1 Then

            sCustomerName = lstCharts.SelectedItem.ToString

            If GetFirstLastName(sCustomerName, gsFirstName, gsLastName) = True Then
                Call OpenMeasurementChart()
                Call OpenOptionalMeasurementChart()
                If udtGlobal.MeasLabelDefaults = True Then Call SetDefaultMeasurementLabels()
                ' A chart just loaded from storage matches what is saved, so it is marked saved.
                ' Clicking New or Done will then not prompt.
                bChartSaved = True
                ' The form that was shown before is unloaded, unless it was this form, and then
                ' the record of it is cleared.
                If gsPrevFormLoadedFlag <> "frmMeasure" Then
                    Call UnloadPrevFormLoaded()
                    gsPrevFormLoadedFlag = ""
                End If
            End If

        ElseIf lstCharts.SelectedItems.Count > 1 Then
            sMsg = "Please select only one measurement chart from the list box."
            iResponse = CustomBox(sMsg, 1)
        ElseIf lstCharts.SelectedItems.Count = 0 Then
            sMsg = "Please select a measurement chart from the list box."
            iResponse = CustomBox(sMsg, 1)
        End If

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.ItemClick

        ' In evaluation mode nothing is saved. The sample chart is reloaded in place of the user's
        ' edits.
        If gbRetailMode = False Then
            sMsg = "This program is running in evaluation mode.  Saving measurement charts has been disabled."
            iResponse = CustomBox(sMsg, 1)
            gsLastName = "Measurements"
            gsFirstName = "Sample"
            Call LoadMeasurementChart()
        Else
            Try
                ' The date picker is reset to today and given focus before validation runs.
                DTPicker1.Value = Today
                DTPicker1.Focus()

                If txtLastName.Text = "" Then
                    sMsg = "Please enter last name."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                If txtFirstName.Text = "" Then
                    sMsg = "Please enter first name."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                ' Names are trimmed before use. The sample check below compares these trimmed
                ' values.
                gsLastName = Trim(txtLastName.Text)
                gsFirstName = Trim(txtFirstName.Text)
                gsChartLastName = gsLastName
                gsChartFirstName = gsFirstName

                udtMeas.DateEntered = CStr(Today)
                If gsLastName = "Measurements" And gsFirstName = "Sample" Then
                    sMsg = "The Sample Measurements chart cannot be changed."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                ' Reminders tied to the start event fire in a fixed order: design notes, take
                ' measurements, then reminders 1 to 5.
                If udtReminders.AddNotes = True Then
                    udtReminders.Reminder = REMINDER.eDesignNotes
                    iResponse = Reminders(EVENT_DATE.iStart)
                End If

                If udtReminders.TakeMeas = True Then
                    udtReminders.Reminder = REMINDER.eTakeMeas
                    iResponse = Reminders(EVENT_DATE.iStart)
                End If

                ' Each numbered reminder fires only when it is both switched on and set to show at
                ' the start.
                If udtReminders.RemShow1 = REMINDER_SHOW.iStart And udtReminders.RemOn1 = True Then
                    udtReminders.Reminder = REMINDER.eReminder1
                    iResponse = Reminders(EVENT_DATE.iStart)
                End If

                If udtReminders.RemShow2 = REMINDER_SHOW.iStart And udtReminders.RemOn2 = True Then
                    udtReminders.Reminder = REMINDER.eReminder2
                    iResponse = Reminders(EVENT_DATE.iStart)
                End If

                If udtReminders.RemShow3 = REMINDER_SHOW.iStart And udtReminders.RemOn3 = True Then
                    udtReminders.Reminder = REMINDER.eReminder3
                    iResponse = Reminders(EVENT_DATE.iStart)
                End If

                If udtReminders.RemShow4 = REMINDER_SHOW.iStart And udtReminders.RemOn4 = True Then
                    udtReminders.Reminder = REMINDER.eReminder4
                    iResponse = Reminders(EVENT_DATE.iStart)
                End If

                If udtReminders.RemShow5 = REMINDER_SHOW.iStart And udtReminders.RemOn5 = True Then
                    udtReminders.Reminder = REMINDER.eReminder5
                    iResponse = Reminders(EVENT_DATE.iStart)
                End If

                ' Invalid data leaves with a message before any flag is set. The chart therefore
                ' stays marked as it was.
                If CheckForValidData() = True Then
                    Call GetMeasures()
                    Call GetOptionalMeasures()
                    udtMeas.Units = udtGlobal.iUnits
                    ' An existing main record is updated. A new one is inserted with today's date,
                    ' and settings and config are updated only in that case.
                    If CheckForMeasurementRecord() = True Then
                        Call UpdateMeasurementChart()
                    Else
                        udtMeas.DateEntered = CStr(Today)
                        Call SaveMeasurementChart()
                        Call UpdateSettings()
                        Call UpdateConfigSettings()
                    End If
                    ' The optional measurements are stored independently of the main record and
                    ' may be updated or inserted on their own.
                    If CheckForOptionalMeasurementRecord() = True Then
                        Call UpdateOptionalMeasurementChart()
                    Else
                        Call SaveOptionalMeasurementChart()
                    End If
                    If gsPrevFormLoadedFlag <> "frmMeasure" Then
                        Call UnloadPrevFormLoaded()
                        gsPrevFormLoadedFlag = ""
                    End If
                Else
                    sMsg = "A measurement must be entered in every text box."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                ' Both flags are set after a successful save, so Send and Done will accept the
                ' chart.
                bChartSaved = True
                gbChartLoadedFlag = True
                webChartSummary.Navigate("about:blank")

                ' The HTML is regenerated only when a chart path is already set. Unlike the other
                ' handlers, the RTF load below runs even if the file-exists check failed.
                If gsMeasChartHTML <> "" Then
                    Call PrintMeasurementsHTML()
                End If
                If System.IO.File.Exists(gsMeasChartHTML) = True Then
                    webChartSummary.Navigate(gsMeasChartHTML)
                End If

                Call RTFLoadDocument(gsMeasChartHTML)
                Call SetRTFPageStyle()
                Call RTFAddPaginationFooter(gsFirstName & " " & gsChartLastName, True)

                ' The PDF uses the same naming as Send, so saving again overwrites that customer's
                ' chart PDF.
                gsReportName = gsSystemPath & "\Charts\" & gsFirstName & "_" & gsLastName & "_Chart.pdf"

                rtfEdit.ExportToPdf(gsReportName)

            Catch ex As Exception
                Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                Call GeneralError(st, ex)

            End Try

        End If

    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.ItemClick

        ' An unsaved chart needs confirmation (response 2) before clearing. A saved chart is
        ' cleared directly, and nothing happens when no chart is loaded.
        If gbChartLoadedFlag = True And bChartSaved = False Then
            sMsg = "The current measurement chart has not been saved.  Clear the current chart anyway?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 2 Then
                Call ClearChart()
                Call ClearOptionalChart()
                If udtGlobal.MeasLabelDefaults = True Then Call SetDefaultMeasurementLabels()
                webChartSummary.Navigate("about:blank")
            End If
        ElseIf gbChartLoadedFlag = True And bChartSaved = True Then
            Call ClearChart()
            Call ClearOptionalChart()
            If udtGlobal.MeasLabelDefaults = True Then Call SetDefaultMeasurementLabels()
            webChartSummary.Navigate("about:blank")
        End If

    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick

        ' In evaluation mode the sample chart is reloaded and the form closes. In retail mode,
        ' closing needs a chart that is both loaded and saved.
        If gbRetailMode = False Then
            gsLastName = "Measurements"
            gsFirstName = "Sample"
            Call LoadMeasurementChart()
        Else
            If gbChartLoadedFlag = False Or bChartSaved = False Then
                sMsg = "Please create and save a new chart or load an existing chart."
                iResponse = CustomBox(sMsg, 1)
                txtLastName.Focus()
                Exit Sub
            End If
        End If

        ' An empty target, or a target that is this form itself, falls back to the welcome form so
        ' that leaving always goes somewhere else.
        If gsFormFlag = "" Or gsFormFlag = Name Then
            gsFormFlag = "frmWelcome"
        End If
        Call ShowForm(gsFormFlag)
        ' The form is disposed only after the next form has been shown.
        Me.Dispose()

    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick

        ' The help form is shown without blocking and brought to the front in case it is already
        ' open behind other windows.
        frmHelp.Show()
        frmHelp.BringToFront()

    End Sub

End Class
