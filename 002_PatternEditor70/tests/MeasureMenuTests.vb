' The Measure menu and the calculators: each from its bar item, checked by the value shown.
Public Class MeasureMenuTests

    Private Shared ReadOnly Property Forms As PatternEditor70.My.MyProject.MyForms
        Get
            Return PatternEditor70.My.MyProject.Forms
        End Get
    End Property

    <Xunit.Fact>
    Public Sub MeasureDistanceAndAngle_ShowTheirValuesInTheDocker()
        OnUi(Sub()
                 Ready()
                 ' The distance tool is given the points (0,0) and (3,4), so the docker shows the
                 ' hypotenuse sqrt(3² + 4²) = sqrt(25) = 5, written with the inch unit.
                 Main.btnMeasure.PerformClick()
                 Pt(0, 0) : Pt(3, 4)
                 Xunit.Assert.Equal("5 in", Forms.frmDocker.lblMSDist0.Text)
                 ' Escape ends the distance tool before the angle tool starts, and the test ends
                 ' with Escape again, so no tool is left running.
                 Main.btnEscape.PerformClick()
                 Main.btnMeasureAngle.PerformClick()
                 ' The expected 90 shows that the middle point is the vertex. The rays to (1,0)
                 ' and (0,1) lie along the axes. Had (1,0) been the vertex, the angle would be 45.
                 Pt(1, 0) : Pt(0, 0) : Pt(0, 1)
                 ' The angle is read from lblMSDist4, while the distance was read from lblMSDist0.
                 Xunit.Assert.Equal("90 deg.", Forms.frmDocker.lblMSDist4.Text)
                 Main.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' The tape measure takes the lengths of two picked lines and adds them.
    <Xunit.Fact>
    Public Sub TapeMeasure_AddsTwoPickedLengths()
        OnUi(Sub()
                 Ready()
                 Main.btnTapeMeasure.PerformClick()
                 Dim f As PatternEditor70.frmTapeMeas = Forms.frmTapeMeas
                 PickedLine(1000, 1000, 1003, 1000)
                 ' btnTM0 takes the length of the line just picked into txtTM0, so each PickedLine
                 ' call must come before its button: the first gives 3, the second gives 2.
                 f.btnTM0.PerformClick()
                 PickedLine(1000, 1010, 1002, 1010)
                 f.btnTM1.PerformClick()
                 ' Only after TMSign0 is clicked does lblTM0 hold the result, 3 + 2 = 5.
                 f.TMSign0.PerformClick()
                 Xunit.Assert.Equal("3", f.txtTM0.Text) : Xunit.Assert.Equal("2", f.txtTM1.Text)
                 Xunit.Assert.Equal("5", f.lblTM0.Text)
                 f.btnDone.PerformClick()
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub Calculator_Adds()
        OnUi(Sub()
                 Ready()
                 Main.btnCalculator.PerformClick()
                 Dim f As PatternEditor70.frmCalc = Forms.frmCalc
                 Xunit.Assert.True(f.Visible)
                 ' The keys are pressed in the order typed on a calculator, 7 + 5 =, which gives
                 ' 12.
                 f.btn7.PerformClick() : f.btnPlus.PerformClick() : f.btn5.PerformClick() : f.btnEquals.PerformClick()
                 Xunit.Assert.Equal("12", f.lblDisplay.Text)
                 ' Closing disposes this default instance, so the next test's Forms.frmCalc gets a
                 ' new calculator with an empty display.
                 f.Close()
             End Sub)
    End Sub

    ' An operator pressed right after Clear takes the empty display as 0.
    <Xunit.Fact>
    Public Sub Calculator_OperatorRightAfterClear()
        OnUi(Sub()
                 Ready()
                 Main.btnCalculator.PerformClick()
                 Dim f As PatternEditor70.frmCalc = Forms.frmCalc
                 ' Clear empties the display after the 7. The plus then works from 0, so the
                 ' result is 0 + 5 = 5. Had the 7 survived, the result would be 12.
                 f.btn7.PerformClick() : f.btnClear.PerformClick()
                 f.btnPlus.PerformClick() : f.btn5.PerformClick() : f.btnEquals.PerformClick()
                 Xunit.Assert.Equal("5", f.lblDisplay.Text)
                 f.Close()
             End Sub)
    End Sub

    ' The calculator's circle buttons: a quarter arc of 15.71 has a radius of 10, and a radius of 10
    ' a circumference of 62.75 to the nearest quarter.
    <Xunit.Fact>
    Public Sub CalculatorCircle_ArcToRadiusAndRadiusToCircumference()
        OnUi(Sub()
                 Ready()
                 Main.btnCalculator.PerformClick()
                 Dim f As PatternEditor70.frmCalc = Forms.frmCalc
                 ' The buttons type 15.71, a value with a decimal point.
                 For Each b As DevExpress.XtraEditors.SimpleButton In {f.btn1, f.btn5, f.btnPeriod, f.btn7, f.btn1}
                     b.PerformClick()
                 Next
                 ' With the quarter circle chosen, 15.71 is a quarter of the circumference: 15.71
                 ' × 4 = 62.84, and 62.84 / 2π ≈ 10.0, shown as 10.
                 ClickOn(f.optQuarterCircle)
                 f.cmdConvertCircle.PerformClick()
                 Xunit.Assert.Equal("10", f.lblDisplay.Text)
                 ' From the radius 10 now in the display, 2π × 10 ≈ 62.83. The nearest quarter to
                 ' that is 62.75, which is 0.08 away, while 63.00 is 0.17 away.
                 f.cmdConvertRadians.PerformClick()
                 Xunit.Assert.Equal("62.75", f.lblDisplay.Text)
                 f.Close()
             End Sub)
    End Sub

    ' Calculate and scale: a 10 long line scaled from 10 to 8.
    <Xunit.Fact>
    Public Sub CalcScale_ScalesTheSelectionByToOverFrom()
        OnUi(Sub()
                 Ready()
                 ' The line runs 10 along x and its handle is kept, so its length can be read
                 ' after scaling.
                 Dim h As Long = PickedLine(1100, 1100, 1110, 1100)
                 Main.btnCalcScale.PerformClick()
                 Dim f As PatternEditor70.frmCalcScale = Forms.frmCalcScale
                 f.txtScaleFrom.Text = "10" : f.txtScaleTo.Text = "8"
                 ' Scaling from 10 to 8 applies the factor 8 / 10 = 0.8, so the line becomes 10 ×
                 ' 0.8 = 8 long.
                 f.cmdCalcScaleApply.PerformClick()
                 Dim d As Double
                 Main.CAD1.EntityLength(h, d)
                 Xunit.Assert.Equal(8.0, d, 6)
                 f.Close()
             End Sub)
    End Sub

    ' Object information reports the picked line.
    <Xunit.Fact>
    Public Sub ObjectInfo_ReportsTheSelection()
        OnUi(Sub()
                 Ready()
                 ' This is the 3-4-5 triangle again: from (1200,1200) to (1203,1204) the length is
                 ' 5, so the shown text must contain 5.
                 PickedLine(1200, 1200, 1203, 1204)
                 Dim sShown As String = ObjectInfoShown()
                 Xunit.Assert.Contains("Line", sShown)
                 Xunit.Assert.Contains("5", sShown)
             End Sub)
    End Sub

    ' In centimetres, shown to one place, a circle of 1 inch radius has a radius of 2.5.
    <Xunit.Fact>
    Public Sub ObjectInfo_CircleRadiusInCentimetres()
        OnUi(Sub()
                 Ready()
                 ' The circle is centred at (1300,1300) and passes through a point 1 away, so its
                 ' radius is 1 inch, and 1 × 2.54 = 2.54 cm shows as 2.5 to one place.
                 Main.CAD1.AddCircle(1300, 1300, 1301, 1300)
                 Main.CAD1.SetSelected(Entities().Last(), True)
                 Main.btnUnits.PerformClick()
                 Dim sShown As String = ObjectInfoShown()
                 ' btnUnits is pressed again once the text is taken, after the reading in
                 ' centimetres.
                 Main.btnUnits.PerformClick()
                 ' Carriage returns are dropped, so the match holds whether lines in the box end
                 ' in CrLf or in Lf alone.
                 Xunit.Assert.Contains("Radius: " & vbTab & "2.5" & vbLf, sShown.Replace(vbCr, ""))
             End Sub)
    End Sub

    ' Opens Object Information on the selection and returns the text it shows, then closes it.
    Private Shared Function ObjectInfoShown() As String
        Dim sShown As String = Nothing
        ' The form is read from a timer because the code relies on the click below not returning
        ' until the form is closed, while the timer's ticks keep running on the UI thread. If the
        ' form never appears, Nothing is returned.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f As PatternEditor70.frmPEObjects = Application.OpenForms.OfType(Of PatternEditor70.frmPEObjects)().FirstOrDefault()
                               If f Is Nothing OrElse Not f.Visible Then Exit Sub
                               ' The timer is disposed before Done is clicked, so the text is read
                               ' and Done pressed only once.
                               t.Dispose()
                               sShown = f.txtObjectInfo.Text
                               f.btnDone.PerformClick()
                           End Sub
        t.Start()
        Main.btnObjectInfo.PerformClick()
        Return sShown
    End Function
End Class
