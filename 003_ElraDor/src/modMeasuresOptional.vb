''' <summary>
''' Moves a set of optional body measurements between the measurement form's text boxes and labels
''' and the shared udtOptionalChart structure. GetOptionalMeasures reads the form into the structure
''' and divides each number by udtGlobal.dUnits. SetOptionalMeasures writes the structure back and
''' multiplies by the same factor, so values only round-trip when both calls see the same dUnits.
''' ClearOptionalChart zeroes the structure and blanks the form. OpenOptionalMeasurementChart runs
''' that clear, then a load from a stored record when one exists, then SetOptionalMeasures.
''' CheckForOptionalData reports whether any numeric field in the structure is nonzero, and every
''' other routine passes its exceptions to GeneralError.
''' </summary>
Module modMeasuresOptional
    ''' <summary>
    ''' Copies every optional field from frmMeasure into udtOptionalChart. A conversion that throws,
    ''' for example on non-numeric text, jumps straight to the handler. Fields assigned before the
    ''' failing line keep their new values, and later fields keep whatever they held before.
    ''' </summary>
    Friend Sub GetOptionalMeasures()
        Try
            ' Blank boxes are rewritten as "0" on the form itself. This stops the conversions
            ' below from throwing on an empty string, and it also means the user then sees 0 in
            ' each box that was left empty.
            If frmMeasure.txtShortLength.Text = "" Then frmMeasure.txtShortLength.Text = "0"
            If frmMeasure.txtKneeLength.Text = "" Then frmMeasure.txtKneeLength.Text = "0"
            If frmMeasure.txtFloorLength.Text = "" Then frmMeasure.txtFloorLength.Text = "0"
            If frmMeasure.txtInseamLength.Text = "" Then frmMeasure.txtInseamLength.Text = "0"
            If frmMeasure.txtElbowLength.Text = "" Then frmMeasure.txtElbowLength.Text = "0"
            If frmMeasure.txtWristLength.Text = "" Then frmMeasure.txtWristLength.Text = "0"
            If frmMeasure.txtUnderBust.Text = "" Then frmMeasure.txtUnderBust.Text = "0"
            If frmMeasure.txtDartPtVert.Text = "" Then frmMeasure.txtDartPtVert.Text = "0"
            If frmMeasure.txtDartHorz.Text = "" Then frmMeasure.txtDartHorz.Text = "0"
            If frmMeasure.txtHighHipCir.Text = "" Then frmMeasure.txtHighHipCir.Text = "0"
            If frmMeasure.txtKneeDepth.Text = "" Then frmMeasure.txtKneeDepth.Text = "0"
            If frmMeasure.txtSideseamFloor.Text = "" Then frmMeasure.txtSideseamFloor.Text = "0"
            If frmMeasure.txtMeas1.Text = "" Then frmMeasure.txtMeas1.Text = "0"
            If frmMeasure.txtMeas2.Text = "" Then frmMeasure.txtMeas2.Text = "0"
            If frmMeasure.txtMeas3.Text = "" Then frmMeasure.txtMeas3.Text = "0"
            If frmMeasure.txtMeas4.Text = "" Then frmMeasure.txtMeas4.Text = "0"
            If frmMeasure.txtMeas5.Text = "" Then frmMeasure.txtMeas5.Text = "0"
            If frmMeasure.txtMeas6.Text = "" Then frmMeasure.txtMeas6.Text = "0"
            If frmMeasure.txtMeas7.Text = "" Then frmMeasure.txtMeas7.Text = "0"
            If frmMeasure.txtMeas8.Text = "" Then frmMeasure.txtMeas8.Text = "0"
            If frmMeasure.txtMeas9.Text = "" Then frmMeasure.txtMeas9.Text = "0"
            If frmMeasure.txtMeas10.Text = "" Then frmMeasure.txtMeas10.Text = "0"
            ' These integer fields are rounded twice. CInt first rounds the typed text to a whole
            ' number, then the quotient is rounded again, both times with VB's round-half-to-even.
            ' With dUnits = 2, the text "25" becomes 25, then 12.5, then 12.
            udtOptionalChart.ShortLength = CInt(CInt(frmMeasure.txtShortLength.Text) / udtGlobal.dUnits)
            udtOptionalChart.KneeLength = CInt(CInt(frmMeasure.txtKneeLength.Text) / udtGlobal.dUnits)
            udtOptionalChart.FloorLength = CInt(CInt(frmMeasure.txtFloorLength.Text) / udtGlobal.dUnits)
            udtOptionalChart.InseamLength = CInt(CInt(frmMeasure.txtInseamLength.Text) / udtGlobal.dUnits)
            ' These values are parsed with CDbl and divided with no CInt rounding here. For
            ' example, "7.5" with dUnits = 2 gives 3.75 before assignment.
            udtOptionalChart.ElbowLength = CDbl(frmMeasure.txtElbowLength.Text) / udtGlobal.dUnits
            udtOptionalChart.WristLength = CDbl(frmMeasure.txtWristLength.Text) / udtGlobal.dUnits
            udtOptionalChart.UnderBust = CDbl(frmMeasure.txtUnderBust.Text) / udtGlobal.dUnits
            udtOptionalChart.DartPtVert = CDbl(frmMeasure.txtDartPtVert.Text) / udtGlobal.dUnits
            udtOptionalChart.DartPtHorz = CDbl(frmMeasure.txtDartHorz.Text) / udtGlobal.dUnits
            udtOptionalChart.HighHipCir = CDbl(frmMeasure.txtHighHipCir.Text) / udtGlobal.dUnits
            udtOptionalChart.KneeDepth = CInt(CInt(frmMeasure.txtKneeDepth.Text) / udtGlobal.dUnits)
            udtOptionalChart.SideseamFloor = CInt(CInt(frmMeasure.txtSideseamFloor.Text) / udtGlobal.dUnits)
            ' The captions of the ten custom measurement slots are copied exactly as shown on the
            ' labels. The stored chart therefore carries whatever names are on screen at that
            ' moment, including defaults put there by SetDefaultMeasurementLabels.
            udtOptionalChart.MeasText1 = frmMeasure.lblMeas1.Text.ToString
            udtOptionalChart.MeasText2 = frmMeasure.lblMeas2.Text.ToString
            udtOptionalChart.MeasText3 = frmMeasure.lblMeas3.Text.ToString
            udtOptionalChart.MeasText4 = frmMeasure.lblMeas4.Text.ToString
            udtOptionalChart.MeasText5 = frmMeasure.lblMeas5.Text.ToString
            udtOptionalChart.MeasText6 = frmMeasure.lblMeas6.Text.ToString
            udtOptionalChart.MeasText7 = frmMeasure.lblMeas7.Text.ToString
            udtOptionalChart.MeasText8 = frmMeasure.lblMeas8.Text.ToString
            udtOptionalChart.MeasText9 = frmMeasure.lblMeas9.Text.ToString
            udtOptionalChart.MeasText10 = frmMeasure.lblMeas10.Text.ToString
            udtOptionalChart.Meas1 = CDbl(frmMeasure.txtMeas1.Text) / udtGlobal.dUnits
            udtOptionalChart.Meas2 = CDbl(frmMeasure.txtMeas2.Text) / udtGlobal.dUnits
            udtOptionalChart.Meas3 = CDbl(frmMeasure.txtMeas3.Text) / udtGlobal.dUnits
            udtOptionalChart.Meas4 = CDbl(frmMeasure.txtMeas4.Text) / udtGlobal.dUnits
            udtOptionalChart.Meas5 = CDbl(frmMeasure.txtMeas5.Text) / udtGlobal.dUnits
            udtOptionalChart.Meas6 = CDbl(frmMeasure.txtMeas6.Text) / udtGlobal.dUnits
            udtOptionalChart.Meas7 = CDbl(frmMeasure.txtMeas7.Text) / udtGlobal.dUnits
            udtOptionalChart.Meas8 = CDbl(frmMeasure.txtMeas8.Text) / udtGlobal.dUnits
            udtOptionalChart.Meas9 = CDbl(frmMeasure.txtMeas9.Text) / udtGlobal.dUnits
            udtOptionalChart.Meas10 = CDbl(frmMeasure.txtMeas10.Text) / udtGlobal.dUnits
        Catch ex As Exception
            ' Any conversion or control error is reported through GeneralError, using this
            ' method's name from reflection, instead of being raised. Callers cannot tell that the
            ' read stopped partway.
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Performs the inverse of GetOptionalMeasures by multiplying each stored value by dUnits for
    ''' display. Integer fields are not restored exactly after a read: with dUnits = 2, the typed
    ''' "25" stored as 12 comes back as "24".
    ''' </summary>
    Friend Sub SetOptionalMeasures()
        Try
            ' CInt rounds the product so these boxes show a whole number, matching the rounding
            ' applied when reading.
            frmMeasure.txtShortLength.Text = CInt(udtOptionalChart.ShortLength * udtGlobal.dUnits).ToString
            frmMeasure.txtKneeLength.Text = CInt(udtOptionalChart.KneeLength * udtGlobal.dUnits).ToString
            frmMeasure.txtFloorLength.Text = CInt(udtOptionalChart.FloorLength * udtGlobal.dUnits).ToString
            frmMeasure.txtInseamLength.Text = CInt(udtOptionalChart.InseamLength * udtGlobal.dUnits).ToString
            ' There is no rounding here, so the box shows the full product as formatted by
            ' ToString in the current culture. CDbl on the read side parses with that same
            ' culture.
            frmMeasure.txtElbowLength.Text = (udtOptionalChart.ElbowLength * udtGlobal.dUnits).ToString
            frmMeasure.txtWristLength.Text = (udtOptionalChart.WristLength * udtGlobal.dUnits).ToString
            frmMeasure.txtUnderBust.Text = (udtOptionalChart.UnderBust * udtGlobal.dUnits).ToString
            frmMeasure.txtDartPtVert.Text = (udtOptionalChart.DartPtVert * udtGlobal.dUnits).ToString
            frmMeasure.txtDartHorz.Text = (udtOptionalChart.DartPtHorz * udtGlobal.dUnits).ToString
            frmMeasure.txtHighHipCir.Text = (udtOptionalChart.HighHipCir * udtGlobal.dUnits).ToString
            frmMeasure.txtKneeDepth.Text = CInt(udtOptionalChart.KneeDepth * udtGlobal.dUnits).ToString
            frmMeasure.txtSideseamFloor.Text = CInt(udtOptionalChart.SideseamFloor * udtGlobal.dUnits).ToString
            ' Captions come from the stored MeasText values. After ClearOptionalChart with no
            ' record loaded, these are empty and the labels end up blank.
            frmMeasure.lblMeas1.Text = udtOptionalChart.MeasText1
            frmMeasure.lblMeas2.Text = udtOptionalChart.MeasText2
            frmMeasure.lblMeas3.Text = udtOptionalChart.MeasText3
            frmMeasure.lblMeas4.Text = udtOptionalChart.MeasText4
            frmMeasure.lblMeas5.Text = udtOptionalChart.MeasText5
            frmMeasure.lblMeas6.Text = udtOptionalChart.MeasText6
            frmMeasure.lblMeas7.Text = udtOptionalChart.MeasText7
            frmMeasure.lblMeas8.Text = udtOptionalChart.MeasText8
            frmMeasure.lblMeas9.Text = udtOptionalChart.MeasText9
            frmMeasure.lblMeas10.Text = udtOptionalChart.MeasText10
            frmMeasure.txtMeas1.Text = (udtOptionalChart.Meas1 * udtGlobal.dUnits).ToString
            frmMeasure.txtMeas2.Text = (udtOptionalChart.Meas2 * udtGlobal.dUnits).ToString
            frmMeasure.txtMeas3.Text = (udtOptionalChart.Meas3 * udtGlobal.dUnits).ToString
            frmMeasure.txtMeas4.Text = (udtOptionalChart.Meas4 * udtGlobal.dUnits).ToString
            frmMeasure.txtMeas5.Text = (udtOptionalChart.Meas5 * udtGlobal.dUnits).ToString
            frmMeasure.txtMeas6.Text = (udtOptionalChart.Meas6 * udtGlobal.dUnits).ToString
            frmMeasure.txtMeas7.Text = (udtOptionalChart.Meas7 * udtGlobal.dUnits).ToString
            frmMeasure.txtMeas8.Text = (udtOptionalChart.Meas8 * udtGlobal.dUnits).ToString
            frmMeasure.txtMeas9.Text = (udtOptionalChart.Meas9 * udtGlobal.dUnits).ToString
            frmMeasure.txtMeas10.Text = (udtOptionalChart.Meas10 * udtGlobal.dUnits).ToString
        Catch ex As Exception
            ' A failure here leaves the form partly updated: boxes before the failing line show
            ' the new values, and the rest keep their old text.
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True as soon as any of the twenty-two numeric fields is nonzero. The ElseIf chain
    ''' stops at the first hit, so the order of checks affects only speed, not the result. MeasText
    ''' captions are not examined, so a chart with names but all-zero values counts as empty. Only
    ''' the structure is read, so unsaved form edits count only after GetOptionalMeasures has run.
    ''' </summary>
    Friend Function CheckForOptionalData() As Boolean
        Dim bData As Boolean = False
        If udtOptionalChart.ShortLength <> 0 Then
            bData = True
        ElseIf udtOptionalChart.KneeLength <> 0 Then
            bData = True
        ElseIf udtOptionalChart.FloorLength <> 0 Then
            bData = True
        ElseIf udtOptionalChart.InseamLength <> 0 Then
            bData = True
        ElseIf udtOptionalChart.KneeDepth <> 0 Then
            bData = True
        ElseIf udtOptionalChart.SideseamFloor <> 0 Then
            bData = True
        ElseIf udtOptionalChart.DartPtVert <> 0 Then
            bData = True
        ElseIf udtOptionalChart.DartPtHorz <> 0 Then
            bData = True
        ElseIf udtOptionalChart.UnderBust <> 0 Then
            bData = True
        ElseIf udtOptionalChart.HighHipCir <> 0 Then
            bData = True
        ElseIf udtOptionalChart.ElbowLength <> 0 Then
            bData = True
        ElseIf udtOptionalChart.WristLength <> 0 Then
            bData = True
        ElseIf udtOptionalChart.Meas1 <> 0 Then
            bData = True
        ElseIf udtOptionalChart.Meas2 <> 0 Then
            bData = True
        ElseIf udtOptionalChart.Meas3 <> 0 Then
            bData = True
        ElseIf udtOptionalChart.Meas4 <> 0 Then
            bData = True
        ElseIf udtOptionalChart.Meas5 <> 0 Then
            bData = True
        ElseIf udtOptionalChart.Meas6 <> 0 Then
            bData = True
        ElseIf udtOptionalChart.Meas7 <> 0 Then
            bData = True
        ElseIf udtOptionalChart.Meas8 <> 0 Then
            bData = True
        ElseIf udtOptionalChart.Meas9 <> 0 Then
            bData = True
        ElseIf udtOptionalChart.Meas10 <> 0 Then
            bData = True
        End If
        Return bData
    End Function
    ''' <summary>
    ''' Puts the default captions DMeasText1 to DMeasText10 on the labels only. The
    ''' udtOptionalChart.MeasText fields stay unchanged until GetOptionalMeasures copies the labels
    ''' back into them.
    ''' </summary>
    Friend Sub SetDefaultMeasurementLabels()
        Try
            With frmMeasure
                .lblMeas1.Text = udtOptionalChart.DMeasText1
                .lblMeas2.Text = udtOptionalChart.DMeasText2
                .lblMeas3.Text = udtOptionalChart.DMeasText3
                .lblMeas4.Text = udtOptionalChart.DMeasText4
                .lblMeas5.Text = udtOptionalChart.DMeasText5
                .lblMeas6.Text = udtOptionalChart.DMeasText6
                .lblMeas7.Text = udtOptionalChart.DMeasText7
                .lblMeas8.Text = udtOptionalChart.DMeasText8
                .lblMeas9.Text = udtOptionalChart.DMeasText9
                .lblMeas10.Text = udtOptionalChart.DMeasText10
            End With
        Catch ex As Exception
            ' The form is reached through With, so a failure on any label assignment skips the
            ' remaining labels and is reported here.
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the chart, loads a stored record when one exists, and then shows the result on the
    ''' form.
    ''' </summary>
    Friend Sub OpenOptionalMeasurementChart()
        Try
            ' Clearing first means that, when there is no record, the chart holds zeros and empty
            ' captions rather than the previous chart's values.
            ClearOptionalChart()
            ' LoadOptionalMeasurementChart runs only when the check reports a record. Otherwise
            ' the cleared structure is what gets displayed.
            If CheckForOptionalMeasurementRecord() Then LoadOptionalMeasurementChart()
            ' This runs on both paths. Even with no record, the boxes end up showing 0,
            ' overwriting the blanks that ClearOptionalChart just wrote.
            SetOptionalMeasures()
        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Blanks every optional text box and label, and zeroes or empties the matching structure
    ''' fields. The default captions DMeasText1 to DMeasText10 are left untouched, so
    ''' SetDefaultMeasurementLabels can still restore them afterward.
    ''' </summary>
    Friend Sub ClearOptionalChart()
        Try
            With frmMeasure
                .txtShortLength.Text = ""
                .txtKneeLength.Text = ""
                .txtFloorLength.Text = ""
                .txtInseamLength.Text = ""
                .txtElbowLength.Text = ""
                .txtWristLength.Text = ""
                .txtUnderBust.Text = ""
                .txtDartPtVert.Text = ""
                .txtDartHorz.Text = ""
                .txtHighHipCir.Text = ""
                .txtKneeDepth.Text = ""
                .txtSideseamFloor.Text = ""
                .txtMeas1.Text = ""
                .txtMeas2.Text = ""
                .txtMeas3.Text = ""
                .txtMeas4.Text = ""
                .txtMeas5.Text = ""
                .txtMeas6.Text = ""
                .txtMeas7.Text = ""
                .txtMeas8.Text = ""
                .txtMeas9.Text = ""
                .txtMeas10.Text = ""
                .lblMeas1.Text = ""
                .lblMeas2.Text = ""
                .lblMeas3.Text = ""
                .lblMeas4.Text = ""
                .lblMeas5.Text = ""
                .lblMeas6.Text = ""
                .lblMeas7.Text = ""
                .lblMeas8.Text = ""
                .lblMeas9.Text = ""
                .lblMeas10.Text = ""
            End With
            ' The structure is reset separately from the form because CheckForOptionalData and
            ' SetOptionalMeasures read only the structure. Blanking the boxes alone would leave
            ' the old values in effect.
            udtOptionalChart.ShortLength = 0
            udtOptionalChart.KneeLength = 0
            udtOptionalChart.FloorLength = 0
            udtOptionalChart.InseamLength = 0
            udtOptionalChart.ElbowLength = 0
            udtOptionalChart.WristLength = 0
            udtOptionalChart.UnderBust = 0
            udtOptionalChart.DartPtVert = 0
            udtOptionalChart.DartPtHorz = 0
            udtOptionalChart.HighHipCir = 0
            udtOptionalChart.KneeDepth = 0
            udtOptionalChart.SideseamFloor = 0
            udtOptionalChart.Meas1 = 0
            udtOptionalChart.Meas2 = 0
            udtOptionalChart.Meas3 = 0
            udtOptionalChart.Meas4 = 0
            udtOptionalChart.Meas5 = 0
            udtOptionalChart.Meas6 = 0
            udtOptionalChart.Meas7 = 0
            udtOptionalChart.Meas8 = 0
            udtOptionalChart.Meas9 = 0
            udtOptionalChart.Meas10 = 0
            ' Emptied captions mean that a later SetOptionalMeasures call shows blank labels until
            ' defaults or loaded captions are applied.
            udtOptionalChart.MeasText1 = ""
            udtOptionalChart.MeasText2 = ""
            udtOptionalChart.MeasText3 = ""
            udtOptionalChart.MeasText4 = ""
            udtOptionalChart.MeasText5 = ""
            udtOptionalChart.MeasText6 = ""
            udtOptionalChart.MeasText7 = ""
            udtOptionalChart.MeasText8 = ""
            udtOptionalChart.MeasText9 = ""
            udtOptionalChart.MeasText10 = ""
        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
End Module
