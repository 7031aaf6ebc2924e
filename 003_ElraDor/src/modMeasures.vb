' Moves body measurements between the measurement form's controls and the shared udtMeas record,
' and keeps the notes and ease settings in step with them. GetMeasures divides each entered value
' by udtGlobal.dUnits before storing it, and SetMeasures multiplies it back for display, both
' rounding to udtGlobal.RoundUnits. OpenMeasurementChart clears every control and record, loads a
' chart, then calls SetMeasures and UpdateSettings before it builds the help and summary pages.
' ClearChart does the same reset without loading anything. The other routines range-check entries,
' check that fields are filled, derive underbust from cup size, map stretch types to reduction
' factors, fill the cup combo and lay out the notes box.
Imports System.Globalization

Module modMeasures

    ''' <summary>
    ''' Holds the warning text that CheckMeasurementInput passes to CustomBox; it is set again on
    ''' every call.
    ''' </summary>
    Dim sMsg As String = ""
    ''' <summary>
    ''' Receives CustomBox's return value in CheckMeasurementInput and keeps it between calls as
    ''' module state.
    ''' </summary>
    Dim iResponse As Integer = 0

    ''' <summary>
    ''' Reads the form into gsFirstName, gsLastName and udtMeas. Each length is stored as entered /
    ''' dUnits, rounded to RoundUnits; with dUnits = 2 and RoundUnits = 1, entering 73 stores 36.5.
    ''' Text that CDbl cannot parse throws to the Catch, so boxes before the bad one keep their new
    ''' values and later ones keep their old values.
    ''' </summary>
    Friend Sub GetMeasures()

        Dim str As String = ""

        Try
            gsFirstName = Trim(frmMeasure.txtFirstName.Text)
            gsLastName = Trim(frmMeasure.txtLastName.Text)

            ' A blank box is skipped rather than stored as zero, so the field keeps whatever
            ' udtMeas already held; only OpenMeasurementChart or ClearChart reset it.
            If txtMeasure(1).Text <> "" Then udtMeas.ChestCir = Math.Round(CDbl(CDbl(txtMeasure(1).Text) / udtGlobal.dUnits), udtGlobal.RoundUnits)
            If txtMeasure(2).Text <> "" Then udtMeas.Cb = Math.Round(CDbl(CDbl(txtMeasure(2).Text) / udtGlobal.dUnits), udtGlobal.RoundUnits)
            If txtMeasure(3).Text <> "" Then udtMeas.BWidth = Math.Round(CDbl(CDbl(txtMeasure(3).Text) / udtGlobal.dUnits), udtGlobal.RoundUnits)
            If txtMeasure(4).Text <> "" Then udtMeas.NeckCir = Math.Round(CDbl(CDbl(txtMeasure(4).Text) / udtGlobal.dUnits), udtGlobal.RoundUnits)
            If txtMeasure(5).Text <> "" Then udtMeas.WaistCir = Math.Round(CDbl(CDbl(txtMeasure(5).Text) / udtGlobal.dUnits), udtGlobal.RoundUnits)
            If txtMeasure(6).Text <> "" Then udtMeas.HipCir = Math.Round(CDbl(CDbl(txtMeasure(6).Text) / udtGlobal.dUnits), udtGlobal.RoundUnits)
            If txtMeasure(7).Text <> "" Then udtMeas.CrotchLength = Math.Round(CDbl(CDbl(txtMeasure(7).Text) / udtGlobal.dUnits), udtGlobal.RoundUnits)
            If txtMeasure(8).Text <> "" Then udtMeas.Bicep = Math.Round(CDbl(CDbl(txtMeasure(8).Text) / udtGlobal.dUnits), udtGlobal.RoundUnits)
            If txtMeasure(9).Text <> "" Then udtMeas.Height = Math.Round(CDbl(CDbl(txtMeasure(9).Text) / udtGlobal.dUnits), udtGlobal.RoundUnits)
            ' Weight is stored exactly as typed, with no unit division or rounding; SetMeasures
            ' shows it the same way, so it round-trips unchanged.
            If txtMeasure(10).Text <> "" Then udtMeas.Weight = CDbl(txtMeasure(10).Text)

            udtMeas.BraCupSize = Trim(cmbBraSize.Text)
            ' ToShortDateString formats with the current culture. The following
            ' String.ToString(IFormatProvider) returns the same string, so DateEntered holds the
            ' current-culture short date.
            str = frmMeasure.DTPicker1.Value.ToShortDateString
            udtMeas.DateEntered = str.ToString(CultureInfo.InvariantCulture)
            udtMeas.Notes = Trim(frmMeasure.rtfNotes.Text)
            ' Notes are taken from the plain text of the rich text box, so formatting from
            ' FormatNotesRTF is not kept in udtMeas.Notes.
            udtMeas.SeatedFigure = chkSeatedFigure.Checked

        Catch ex As Exception
            ' Errors are reported through GeneralError together with the running method's name;
            ' the same pattern ends every Try in this module.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Reverse of GetMeasures: each stored length is multiplied by dUnits and rounded to RoundUnits
    ''' for display. A stored 36.5 with dUnits = 2 and RoundUnits = 1 shows as 73. ToString uses the
    ''' current culture, so the decimal separator matches what CDbl expects when GetMeasures reads
    ''' it back.
    ''' </summary>
    Friend Sub SetMeasures()

        Try
            txtMeasure(1).Text = Math.Round(CDbl(udtMeas.ChestCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            txtMeasure(2).Text = Math.Round(CDbl(udtMeas.Cb * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            txtMeasure(3).Text = Math.Round(CDbl(udtMeas.BWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            txtMeasure(4).Text = Math.Round(CDbl(udtMeas.NeckCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            txtMeasure(5).Text = Math.Round(CDbl(udtMeas.WaistCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            txtMeasure(6).Text = Math.Round(CDbl(udtMeas.HipCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            txtMeasure(7).Text = Math.Round(CDbl(udtMeas.CrotchLength * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            txtMeasure(8).Text = Math.Round(CDbl(udtMeas.Bicep * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            txtMeasure(9).Text = Math.Round(CDbl(udtMeas.Height * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            txtMeasure(10).Text = udtMeas.Weight.ToString

            ' Setting Text shows the stored cup letter even if LoadBraSizeCombo has not filled the
            ' list yet.
            cmbBraSize.Text = udtMeas.BraCupSize.ToString
            chkSeatedFigure.Checked = udtMeas.SeatedFigure

            frmMeasure.txtFirstName.Text = gsFirstName
            frmMeasure.txtLastName.Text = gsLastName

            ' The notes box is rebuilt only for custom notes; otherwise rtfNotes is left exactly
            ' as it was.
            If udtNotes.CustomNotes Then
                FormatNotesRTF()
            End If

            ' An empty date leaves the picker unchanged. A string that Date.TryParse rejects
            ' resets it to today. A parsable one is applied with CDate, which parses the same
            ' current-culture string a second time.
            If udtMeas.DateEntered <> "" Then
                Dim dt As Date
                If Date.TryParse(udtMeas.DateEntered, dt) Then
                    If udtMeas.DateEntered IsNot Nothing Then
                        frmMeasure.DTPicker1.Value = CDate(udtMeas.DateEntered)
                    End If
                Else
                    frmMeasure.DTPicker1.Value = Today
                End If
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Warns when the box selected by giMeasIndex lies outside a plausible range. The range is
    ''' given in stored units and scaled by dUnits. Both the entry and the bounds pass through CInt,
    ''' which rounds half to even. With dUnits = 2.5, the chest bounds become 70 and 200, so an
    ''' entry of 69.6 rounds to 70 and gives no warning. The value itself is never changed or
    ''' cleared. Empty or non-numeric text makes CInt throw into the Catch.
    ''' </summary>
    Friend Sub CheckMeasurementInput()

        Try
            sMsg = "The measurement entered is likely incorrect.  Please check and re-enter."

            ' Index 10 (weight) and any index outside 1 to 9 match no Case, so they get no check;
            ' the Case order has no effect because each index appears once.
            Select Case giMeasIndex

                Case 1  'Chest Circumference
                    If ((CInt(txtMeasure(1).Text)) < CInt(28 * udtGlobal.dUnits)) Or
                        (CInt(txtMeasure(1).Text) > CInt(80 * udtGlobal.dUnits)) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If

                Case 2  'Chest Band Height
                    If ((CInt(txtMeasure(2).Text)) < CInt(10 * udtGlobal.dUnits)) Or
                        (CInt(txtMeasure(2).Text) > CInt(20 * udtGlobal.dUnits)) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If

                Case 3  'Bust Width
                    If ((CInt(txtMeasure(3).Text)) < CInt(10 * udtGlobal.dUnits)) Or
                        (CInt(txtMeasure(3).Text) > CInt(20 * udtGlobal.dUnits)) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If

                Case 4  'Neck Circumference
                    If ((CInt(txtMeasure(4).Text)) < CInt(10 * udtGlobal.dUnits)) Or
                        (CInt(txtMeasure(4).Text) > CInt(20 * udtGlobal.dUnits)) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If

                Case 5  'Waist Circumference
                    If ((CInt(txtMeasure(5).Text)) < CInt(20 * udtGlobal.dUnits)) Or
                        (CInt(txtMeasure(5).Text) > CInt(80 * udtGlobal.dUnits)) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If

                Case 6  'Hip Circumference
                    If ((CInt(txtMeasure(6).Text)) < CInt(28 * udtGlobal.dUnits)) Or
                        (CInt(txtMeasure(6).Text) > CInt(80 * udtGlobal.dUnits)) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If

                Case 7  'Crotch Length
                    If ((CInt(txtMeasure(7).Text)) < CInt(15 * udtGlobal.dUnits)) Or
                        (CInt(txtMeasure(7).Text) > CInt(35 * udtGlobal.dUnits)) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If

                Case 9  'Height
                    If ((CInt(txtMeasure(9).Text)) < CInt(30 * udtGlobal.dUnits)) Or
                        (CInt(txtMeasure(9).Text) > CInt(75 * udtGlobal.dUnits)) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If

                Case 8  ' Bicep
                    If ((CInt(txtMeasure(8).Text)) < CInt(8 * udtGlobal.dUnits)) Or
                        (CInt(txtMeasure(8).Text) > CInt(25 * udtGlobal.dUnits)) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If

            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns False at the first measurement box, or the cup combo, whose text is empty or exactly
    ''' "0". Text such as "0.0" or "abc" passes, because nothing is parsed. Returns True only when
    ''' all eleven controls pass. It has no Try, so errors reach the caller.
    ''' </summary>
    Friend Function CheckForValidData() As Boolean

        CheckForValidData = True

        If txtMeasure(1).Text = "" Or txtMeasure(1).Text = "0" Then
            CheckForValidData = False
            Exit Function
        ElseIf txtMeasure(2).Text = "" Or txtMeasure(2).Text = "0" Then
            CheckForValidData = False
            Exit Function
        ElseIf txtMeasure(3).Text = "" Or txtMeasure(3).Text = "0" Then
            CheckForValidData = False
            Exit Function
        ElseIf txtMeasure(4).Text = "" Or txtMeasure(4).Text = "0" Then
            CheckForValidData = False
            Exit Function
        ElseIf txtMeasure(5).Text = "" Or txtMeasure(5).Text = "0" Then
            CheckForValidData = False
            Exit Function
        ElseIf txtMeasure(6).Text = "" Or txtMeasure(6).Text = "0" Then
            CheckForValidData = False
            Exit Function
        ElseIf txtMeasure(7).Text = "" Or txtMeasure(7).Text = "0" Then
            CheckForValidData = False
            Exit Function
        ElseIf txtMeasure(8).Text = "" Or txtMeasure(8).Text = "0" Then
            CheckForValidData = False
            Exit Function
        ElseIf txtMeasure(9).Text = "" Or txtMeasure(9).Text = "0" Then
            CheckForValidData = False
            Exit Function
        ElseIf txtMeasure(10).Text = "" Or txtMeasure(10).Text = "0" Then
            CheckForValidData = False
            Exit Function
        ElseIf cmbBraSize.Text = "" Or cmbBraSize.Text = "0" Then
            CheckForValidData = False
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Loads a chart into a clean state. gbOpenChart is True for the whole load. Every control and
    ''' every udtMeas and udtNotes field is cleared first, so any field LoadMeasurementChart does
    ''' not set stays blank or zero. SetMeasures runs after the load to show the loaded values, and
    ''' UpdateSettings runs after SetMeasures. If any step throws, the remaining steps are skipped,
    ''' and that includes resetting gbOpenChart.
    ''' </summary>
    Friend Sub OpenMeasurementChart()

        Try
            gbOpenChart = True
            frmMeasure.txtFirstName.Text = ""
            frmMeasure.txtLastName.Text = ""
            txtMeasure(1).Text = ""
            txtMeasure(2).Text = ""
            txtMeasure(3).Text = ""
            txtMeasure(4).Text = ""
            txtMeasure(5).Text = ""
            txtMeasure(6).Text = ""
            txtMeasure(7).Text = ""
            txtMeasure(8).Text = ""
            txtMeasure(9).Text = ""
            txtMeasure(10).Text = ""
            cmbBraSize.Text = ""
            chkSeatedFigure.Checked = False
            frmMeasure.rtfNotes.Text = ""
            picMeasPhoto(1).Image = Nothing
            picMeasPhoto(2).Image = Nothing
            picMeasPhoto(3).Image = Nothing
            udtMeas.ChestCir = 0
            udtMeas.BWidth = 0
            udtMeas.NeckCir = 0
            udtMeas.WaistCir = 0
            udtMeas.HipCir = 0
            udtMeas.CrotchLength = 0
            udtMeas.Cf = 0
            udtMeas.FWidth = 0
            udtMeas.FSlope = 0
            udtMeas.Cb = 0
            udtMeas.BSlope = 0
            udtMeas.Bicep = 0
            udtMeas.BustRadius = 0
            udtMeas.Height = 0
            udtMeas.Weight = 0
            udtMeas.BraCupSize = ""
            udtMeas.DateEntered = ""
            udtMeas.Notes = ""
            udtMeas.Units = 0
            ' BodySide is reset here but not in ClearChart.
            udtMeas.BodySide = 0
            udtMeas.SeatedFigure = False
            udtMeas.Photo1 = ""
            udtMeas.Photo2 = ""
            udtMeas.Photo3 = ""

            udtNotes.Note1 = ""
            udtNotes.Note2 = ""
            udtNotes.Note3 = ""
            udtNotes.Note4 = ""
            udtNotes.Note5 = ""
            udtNotes.Note6 = ""
            udtNotes.Note7 = ""
            udtNotes.Note8 = ""
            udtNotes.Note9 = ""
            udtNotes.Note10 = ""

            udtNotes.NoteText1 = ""
            udtNotes.NoteText2 = ""
            udtNotes.NoteText3 = ""
            udtNotes.NoteText4 = ""
            udtNotes.NoteText5 = ""
            udtNotes.NoteText6 = ""
            udtNotes.NoteText7 = ""
            udtNotes.NoteText8 = ""
            udtNotes.NoteText9 = ""
            udtNotes.NoteText10 = ""
            udtNotes.GeneralNotes = ""
            udtNotes.CustomNotes = False

            ' gsLastName and gsFirstName are not cleared above, so these keep the names that were
            ' current before this load.
            gsChartLastName = gsLastName
            gsChartFirstName = gsFirstName

            'NOTE: Unload previously loaded form, but not the chart, measure or setting form
            If gsPrevFormLoadedFlag <> "frmMeasure" Then
                ' The flag is cleared only when a form other than frmMeasure was unloaded; when it
                ' already names frmMeasure, it is kept.
                UnloadPrevFormLoaded()
                gsPrevFormLoadedFlag = ""
            End If

            ' Photo paths and picture boxes are cleared again after UnloadPrevFormLoaded, so they
            ' are blank when LoadMeasurementChart runs.
            udtMeas.Photo1 = ""
            udtMeas.Photo2 = ""
            udtMeas.Photo3 = ""
            picMeasPhoto(1).Image = Nothing
            picMeasPhoto(2).Image = Nothing
            picMeasPhoto(3).Image = Nothing

            LoadMeasurementChart()
            SetMeasures()
            UpdateSettings()

            ' The summary path is built from the names as they stand after the load. With first
            ' name Ann and last name Lee it becomes gsSystemPath\Charts\Ann_Lee_Chart.htm.
            gsPrintChartHTML = gsSystemPath & "\Charts\" & gsFirstName & "_" & gsLastName & "_Chart.htm"
            frmMeasure.btnNotes.Enabled = True

            gbChartLoadedFlag = True
            ' Resets the current measurement index to the first box, the value
            ' CheckMeasurementInput tests next, before the help page is generated.
            giMeasIndex = 1
            GenerateMeasuresHelpHTML()

            ' Shows a blank page when the help file was not written. The summary pane below is
            ' left untouched if its file is missing.
            If IO.File.Exists(gsMeasHelpHTML) Then
                frmMeasure.webMeasures.Navigate(gsMeasHelpHTML)
            Else
                frmMeasure.webMeasures.Navigate("about:blank")
            End If
            PrintMeasurementsHTML()
            If IO.File.Exists(gsPrintChartHTML) Then
                frmMeasure.webChartSummary.Navigate(gsPrintChartHTML)
            End If

            ' The status bar item is cast to the DevExpress BarItem type so its Caption can show
            ' the loaded name.
            CType(frmMain.sbChartName, DevExpress.XtraBars.BarItem).Caption = "Chart: " & gsFirstName & " " & gsLastName
            gbOpenChart = False

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Resets the form and all measurement and note data without loading a chart. Unlike
    ''' OpenMeasurementChart, it also clears gsFirstName and gsLastName, disables the Notes button
    ''' and sets gbChartLoadedFlag to False. It leaves udtMeas.BodySide, the gsChart names and the
    ''' web panes as they were.
    ''' </summary>
    Friend Sub ClearChart()

        Try
            frmMeasure.txtFirstName.Text = ""
            frmMeasure.txtLastName.Text = ""
            txtMeasure(1).Text = ""
            txtMeasure(2).Text = ""
            txtMeasure(3).Text = ""
            txtMeasure(4).Text = ""
            txtMeasure(5).Text = ""
            txtMeasure(6).Text = ""
            txtMeasure(7).Text = ""
            txtMeasure(8).Text = ""
            txtMeasure(9).Text = ""
            txtMeasure(10).Text = ""
            cmbBraSize.Text = ""
            chkSeatedFigure.Checked = False
            frmMeasure.rtfNotes.Text = ""
            picMeasPhoto(1).Image = Nothing
            picMeasPhoto(2).Image = Nothing
            picMeasPhoto(3).Image = Nothing

            frmMeasure.btnNotes.Enabled = False
            gsFirstName = ""
            gsLastName = ""
            udtMeas.ChestCir = 0
            udtMeas.BWidth = 0
            udtMeas.NeckCir = 0
            udtMeas.WaistCir = 0
            udtMeas.HipCir = 0
            udtMeas.CrotchLength = 0
            udtMeas.Cf = 0
            udtMeas.FWidth = 0
            udtMeas.FSlope = 0
            udtMeas.Cb = 0
            udtMeas.BSlope = 0
            udtMeas.Bicep = 0
            udtMeas.BustRadius = 0
            udtMeas.Height = 0
            udtMeas.Weight = 0
            udtMeas.BraCupSize = ""
            udtMeas.DateEntered = ""
            udtMeas.Notes = ""
            udtMeas.Units = 0
            udtMeas.SeatedFigure = False
            udtMeas.Photo1 = ""
            udtMeas.Photo2 = ""
            udtMeas.Photo3 = ""

            udtNotes.Note1 = ""
            udtNotes.Note2 = ""
            udtNotes.Note3 = ""
            udtNotes.Note4 = ""
            udtNotes.Note5 = ""
            udtNotes.Note6 = ""
            udtNotes.Note7 = ""
            udtNotes.Note8 = ""
            udtNotes.Note9 = ""
            udtNotes.Note10 = ""

            udtNotes.NoteText1 = ""
            udtNotes.NoteText2 = ""
            udtNotes.NoteText3 = ""
            udtNotes.NoteText4 = ""
            udtNotes.NoteText5 = ""
            udtNotes.NoteText6 = ""
            udtNotes.NoteText7 = ""
            udtNotes.NoteText8 = ""
            udtNotes.NoteText9 = ""
            udtNotes.NoteText10 = ""
            udtNotes.GeneralNotes = ""
            udtNotes.CustomNotes = False

            gbChartLoadedFlag = False
            ' The status bar caption is emptied so no chart name is shown once everything is
            ' cleared.
            CType(frmMain.sbChartName, DevExpress.XtraBars.BarItem).Caption = ""

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Estimates underbust as the stored chest circumference minus an offset that grows by one per
    ''' cup letter, from 3 for AA to 20 for Q. With ChestCir = 40 and cup "C", it returns 34. The
    ''' offsets are not scaled by dUnits, so they apply in stored units. Any other string, including
    ''' an empty one, matches no Case and returns 0. P and Q are handled here, although
    ''' LoadBraSizeCombo lists only AA to O.
    ''' </summary>
    Public Function GetUnderbustMeasurement(BraCupSize As String) As Double

        Select Case BraCupSize
            Case "AA"
                GetUnderbustMeasurement = udtMeas.ChestCir - 3

            Case "A"
                GetUnderbustMeasurement = udtMeas.ChestCir - 4

            Case "B"
                GetUnderbustMeasurement = udtMeas.ChestCir - 5

            Case "C"
                GetUnderbustMeasurement = udtMeas.ChestCir - 6

            Case "D"
                GetUnderbustMeasurement = udtMeas.ChestCir - 7

            Case "E"
                GetUnderbustMeasurement = udtMeas.ChestCir - 8

            Case "F"
                GetUnderbustMeasurement = udtMeas.ChestCir - 9

            Case "G"
                GetUnderbustMeasurement = udtMeas.ChestCir - 10

            Case "H"
                GetUnderbustMeasurement = udtMeas.ChestCir - 11

            Case "I"
                GetUnderbustMeasurement = udtMeas.ChestCir - 12

            Case "J"
                GetUnderbustMeasurement = udtMeas.ChestCir - 13

            Case "K"
                GetUnderbustMeasurement = udtMeas.ChestCir - 14

            Case "L"
                GetUnderbustMeasurement = udtMeas.ChestCir - 15

            Case "M"
                GetUnderbustMeasurement = udtMeas.ChestCir - 16

            Case "N"
                GetUnderbustMeasurement = udtMeas.ChestCir - 17

            Case "O"
                GetUnderbustMeasurement = udtMeas.ChestCir - 18

            Case "P"
                GetUnderbustMeasurement = udtMeas.ChestCir - 19

            Case "Q"
                GetUnderbustMeasurement = udtMeas.ChestCir - 20

        End Select

    End Function

    ''' <summary>
    ''' Prepares ease and stretch for the current style. For stretch types 0 and 1, ease values are
    ''' reset to defaults unless a predefined style is loading, then shown in the combos converted
    ''' by dUnits. Type 2 skips both branches and keeps both the ease values and the combos as they
    ''' are. Types above 2 force zero ease only when udtDefault.ZeroEase is set. StretchReduction is
    ''' then looked up from the type.
    ''' </summary>
    Friend Sub GetStretchReduction()

        Try
            If udtSetting.StretchType < 2 Then
                ' set default ease values if not loading a predefined style
                If gbLoadStyle = False Then
                    udtSetting.ChestEase = udtDefault.ChestEase
                    udtSetting.WaistEase = udtDefault.WaistEase
                    udtSetting.HipEase = udtDefault.HipEase
                End If
                Select Case giGarmentType
                    ' Chest ease is shown only for these garment types; for any other type
                    ' cmbChestEase keeps its text. Waist and hip ease below are shown for every
                    ' garment type.
                    Case gtTop, gtDress, gtJacket, gtJumpsuit, gtSheath
                        If udtSetting.ChestEase = 0 Then
                            ' Each combo is tested for Nothing, so this routine can run when these
                            ' controls have not been created.
                            If cmbChestEase IsNot Nothing Then cmbChestEase.Text = "0"
                        Else
                            If cmbChestEase IsNot Nothing Then cmbChestEase.Text = Math.Round(CDbl(udtSetting.ChestEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                        End If
                    Case Else
                End Select
                If udtSetting.WaistEase = 0 Then
                    If cmbWaistEase IsNot Nothing Then cmbWaistEase.Text = "0"
                Else
                    If cmbWaistEase IsNot Nothing Then cmbWaistEase.Text = Math.Round(CDbl(udtSetting.WaistEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                End If
                If udtSetting.HipEase = 0 Then
                    If cmbHipEase IsNot Nothing Then cmbHipEase.Text = "0"
                Else
                    If cmbHipEase IsNot Nothing Then cmbHipEase.Text = Math.Round(CDbl(udtSetting.HipEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                End If
            ElseIf udtSetting.StretchType > 2 Then
                ' the zero ease checkbox can override the settings form. Check for the condition
                If udtDefault.ZeroEase Then
                    If cmbChestEase IsNot Nothing Then cmbChestEase.Text = "0"
                    If cmbWaistEase IsNot Nothing Then cmbWaistEase.Text = "0"
                    If cmbHipEase IsNot Nothing Then cmbHipEase.Text = "0"
                    udtSetting.ChestEase = 0
                    udtSetting.WaistEase = 0
                    udtSetting.HipEase = 0
                End If
            End If

            ' Maps the stretch type to a multiplier: for example, type 4 gives 0.94 and type 6
            ' gives 0.8. Types 6 and 8 share 0.8, and any unlisted value gives 1.0, the same as
            ' none.
            Select Case udtSetting.StretchType
                Case 0 'None
                    udtSetting.StretchReduction = 1.0
                Case 1 'Very Slight
                    udtSetting.StretchReduction = 0.99
                Case 2 'Slight
                    udtSetting.StretchReduction = 0.98
                Case 3 'Mild
                    udtSetting.StretchReduction = 0.96
                Case 4 'Moderate
                    udtSetting.StretchReduction = 0.94
                Case 5 'Hi-Stretch
                    udtSetting.StretchReduction = 0.85
                Case 6 'Superstretch
                    udtSetting.StretchReduction = 0.8
                Case 7 'Four Way Stretch

                    ' Four-way stretch also sets a second factor: 0.9 for the Bodysuit and Leotard
                    ' styles and 0.95 for every other style, matched on the exact style text.
                    udtSetting.StretchReduction = 0.9
                    Select Case udtStyleText.UStyle
                        Case "Bodysuit", "Leotard"
                            udtSetting.FourWayStretchReduction = 0.9
                        Case Else
                            udtSetting.FourWayStretchReduction = 0.95
                    End Select

                Case 8 ' Superstretch
                    udtSetting.StretchReduction = 0.8
                Case Else
                    udtSetting.StretchReduction = 1.0
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same table as GetStretchReduction, but for the defaults record and with no ease handling.
    ''' Type 7 gives 0.8 here instead of 0.9, and no four-way factor is set.
    ''' </summary>
    Friend Sub GetDefaultStretchReduction()

        Select Case udtDefault.StretchType
            Case 0 'None
                udtDefault.StretchReduction = 1.0
            Case 1 'Very Slight
                udtDefault.StretchReduction = 0.99
            Case 2 'Slight
                udtDefault.StretchReduction = 0.98
            Case 3 'Mild
                udtDefault.StretchReduction = 0.96
            Case 4 'Moderate
                udtDefault.StretchReduction = 0.94
            Case 5 'Hi-Stretch
                udtDefault.StretchReduction = 0.85
            Case 6 'Superstretch
                udtDefault.StretchReduction = 0.8
            Case 7 'Four Way Stretch
                udtDefault.StretchReduction = 0.8
            Case 8 ' Superstretch
                udtDefault.StretchReduction = 0.8
            Case Else
                udtDefault.StretchReduction = 1.0
        End Select

    End Sub


    ''' <summary>
    ''' Refills the cup size list. Clearing first keeps repeated calls from adding the letters
    ''' twice. The saved cup is then restored as the combo text.
    ''' </summary>
    Friend Sub LoadBraSizeCombo()

        '*****Display Bra Cup Size Options*****
        cmbBraSize.Properties.Items.Clear()

        cmbBraSize.Properties.Items.Add("AA")
        cmbBraSize.Properties.Items.Add("A")
        cmbBraSize.Properties.Items.Add("B")
        cmbBraSize.Properties.Items.Add("C")
        cmbBraSize.Properties.Items.Add("D")
        cmbBraSize.Properties.Items.Add("E")
        cmbBraSize.Properties.Items.Add("F")
        cmbBraSize.Properties.Items.Add("G")
        cmbBraSize.Properties.Items.Add("H")
        cmbBraSize.Properties.Items.Add("I")
        cmbBraSize.Properties.Items.Add("J")
        cmbBraSize.Properties.Items.Add("K")
        cmbBraSize.Properties.Items.Add("L")
        cmbBraSize.Properties.Items.Add("M")
        cmbBraSize.Properties.Items.Add("N")
        cmbBraSize.Properties.Items.Add("O")

        cmbBraSize.Text = udtMeas.BraCupSize

    End Sub

    ''' <summary>
    ''' Rebuilds the notes box from udtNotes. DoEvents first lets pending window messages run. The
    ''' box is emptied, and if custom notes are on, each entry with a non-empty label is written as
    ''' a bold "  label:" plus a tab, then its text in regular type. Each write goes through
    ''' SelectedText at the caret, which moves past the inserted text, so entries come out in order.
    ''' </summary>
    Friend Sub FormatNotesRTF()

        Try
            System.Windows.Forms.Application.DoEvents()
            Dim sTxt As String

            frmMeasure.rtfNotes.Text = ""
            If udtNotes.CustomNotes Then
                frmMeasure.rtfNotes.SelectionAlignment = HorizontalAlignment.Left
                ' A leading carriage return leaves a blank line above the first entry.
                frmMeasure.rtfNotes.SelectedText = vbCr

                ' An entry is skipped when its label is empty, even if its text is filled.
                If udtNotes.Note1 <> "" Then

                    ' SelectionFont is set before each insert, so only the text that follows takes
                    ' the bold or regular style.
                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Bold)

                    sTxt = "  " & udtNotes.Note1 & ": " & vbTab
                    frmMeasure.rtfNotes.SelectedText = sTxt

                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Regular)
                    sTxt = udtNotes.NoteText1
                    frmMeasure.rtfNotes.SelectedText = sTxt & vbLf
                    ' The extra carriage return after the line feed puts a blank line between
                    ' entries.
                    frmMeasure.rtfNotes.SelectedText = vbCr
                End If

                If udtNotes.Note2 <> "" Then
                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Bold)

                    sTxt = "  " & udtNotes.Note2 & ": " & vbTab
                    frmMeasure.rtfNotes.SelectedText = sTxt

                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Regular)
                    sTxt = udtNotes.NoteText2
                    frmMeasure.rtfNotes.SelectedText = sTxt & vbLf
                    frmMeasure.rtfNotes.SelectedText = vbCr
                End If

                If udtNotes.Note3 <> "" Then
                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Bold)

                    sTxt = "  " & udtNotes.Note3 & ": " & vbTab
                    frmMeasure.rtfNotes.SelectedText = sTxt

                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Regular)
                    sTxt = udtNotes.NoteText3
                    frmMeasure.rtfNotes.SelectedText = sTxt & vbLf
                    frmMeasure.rtfNotes.SelectedText = vbCr
                End If

                If udtNotes.Note4 <> "" Then

                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Bold)

                    sTxt = "  " & udtNotes.Note4 & ": " & vbTab
                    frmMeasure.rtfNotes.SelectedText = sTxt

                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Regular)
                    sTxt = udtNotes.NoteText4
                    frmMeasure.rtfNotes.SelectedText = sTxt & vbLf
                    frmMeasure.rtfNotes.SelectedText = vbCr
                End If

                If udtNotes.Note5 <> "" Then
                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Bold)

                    sTxt = "  " & udtNotes.Note5 & ": " & vbTab
                    frmMeasure.rtfNotes.SelectedText = sTxt

                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Regular)
                    sTxt = udtNotes.NoteText5
                    frmMeasure.rtfNotes.SelectedText = sTxt & vbLf
                    frmMeasure.rtfNotes.SelectedText = vbCr
                End If

                If udtNotes.Note6 <> "" Then
                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Bold)

                    sTxt = "  " & udtNotes.Note6 & ": " & vbTab
                    frmMeasure.rtfNotes.SelectedText = sTxt

                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Regular)
                    sTxt = udtNotes.NoteText6
                    frmMeasure.rtfNotes.SelectedText = sTxt & vbLf
                    frmMeasure.rtfNotes.SelectedText = vbCr
                End If

                If udtNotes.Note7 <> "" Then
                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Bold)

                    sTxt = "  " & udtNotes.Note7 & ": " & vbTab
                    frmMeasure.rtfNotes.SelectedText = sTxt

                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Regular)
                    sTxt = udtNotes.NoteText7
                    frmMeasure.rtfNotes.SelectedText = sTxt & vbLf
                    frmMeasure.rtfNotes.SelectedText = vbCr
                End If

                If udtNotes.Note8 <> "" Then
                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Bold)

                    sTxt = "  " & udtNotes.Note8 & ": " & vbTab
                    frmMeasure.rtfNotes.SelectedText = sTxt

                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Regular)
                    sTxt = udtNotes.NoteText8
                    frmMeasure.rtfNotes.SelectedText = sTxt & vbLf
                    frmMeasure.rtfNotes.SelectedText = vbCr
                End If

                If udtNotes.Note9 <> "" Then
                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Bold)

                    sTxt = "  " & udtNotes.Note9 & ": " & vbTab
                    frmMeasure.rtfNotes.SelectedText = sTxt

                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Regular)
                    sTxt = udtNotes.NoteText9
                    frmMeasure.rtfNotes.SelectedText = sTxt & vbLf
                    frmMeasure.rtfNotes.SelectedText = vbCr
                End If

                If udtNotes.Note10 <> "" Then

                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Bold)

                    sTxt = "  " & udtNotes.Note10 & ": " & vbTab
                    frmMeasure.rtfNotes.SelectedText = sTxt

                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Regular)
                    sTxt = udtNotes.NoteText10
                    frmMeasure.rtfNotes.SelectedText = sTxt & vbLf
                    frmMeasure.rtfNotes.SelectedText = vbCr
                End If

                ' General notes always come last, under the fixed label "Notes", and get no blank
                ' line after them.
                If udtNotes.GeneralNotes <> "" Then
                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Bold)

                    sTxt = "  Notes: " & vbTab
                    frmMeasure.rtfNotes.SelectedText = sTxt

                    frmMeasure.rtfNotes.SelectionFont = New Font("Verdana", 8, FontStyle.Regular)
                    sTxt = udtNotes.GeneralNotes
                    frmMeasure.rtfNotes.SelectedText = sTxt & vbLf
                End If
                ' The caret returns to the start so the box opens scrolled to the top instead of
                ' at the last insert.
                frmMeasure.rtfNotes.SelectionStart = 0

            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

End Module
