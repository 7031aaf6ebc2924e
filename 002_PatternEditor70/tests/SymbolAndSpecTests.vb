' Place symbol and the specification (dimension), from their bar items with their docker panels.
Public Class SymbolAndSpecTests

    ' Place Symbol with the 1 inch circle chosen in its panel, then a click at x, y: the symbol placed.
    Private Shared Function PlaceCircle(x As Integer, y As Integer) As Long
        Main.btnPlaceSymbol.PerformClick()
        Docker.cboYP.SelectedItem = "Circle"
        Docker.txtYPCopies.Text = "1" : Docker.txtYPDiam.Text = "1"
        If Docker.optYPDirection0.Enabled Then ClickOn(Docker.optYPDirection0)
        Docker.cmdYPApply.PerformClick()
        Dim lBefore As List(Of Long) = Entities()
        Pt(x, y)
        Return NewSince(lBefore).Single()
    End Function

    ' A 1 inch circle placed where the drawing is clicked, kept as a symbol of its own.
    <Xunit.Fact>
    Public Sub PlaceSymbol_DrawsTheCircleChosen()
        OnUi(Sub()
                 Ready()
                 Dim h As Long = PlaceCircle(2300, 2300)
                 Xunit.Assert.Equal(14L, Main.CAD1.GetKind(h))
                 Xunit.Assert.StartsWith("Circle", Main.CAD1.GetSymbolName(h))
                 Dim x0, y0, x1, y1 As Double
                 Main.CAD1.GetEntityExtents(h, x0, y0, x1, y1)
                 Xunit.Assert.Equal({2299.5, 2299.5, 2300.5, 2300.5}, {Math.Round(x0, 6), Math.Round(y0, 6), Math.Round(x1, 6), Math.Round(y1, 6)})
                 Main.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' Two horizontal 1 inch buttonholes side by side, 0.5 apart: the second as long as the first.
    <Xunit.Fact>
    Public Sub PlaceSymbol_HorizontalButtonholesSideBySide()
        OnUi(Sub()
                 Ready()
                 Main.btnPlaceSymbol.PerformClick()
                 Docker.cboYP.SelectedItem = "Horizontal Buttonhole"
                 Docker.txtYPLength.Text = "1" : Docker.txtYPCopies.Text = "2" : Docker.txtYPOffset.Text = "0.5"
                 ClickOn(Docker.optYPDirection1)
                 Docker.cmdYPApply.PerformClick()
                 Dim lBefore As List(Of Long) = Entities()
                 Pt(2500, 2500)
                 Dim x0, y0, x1, y1 As Double
                 Main.CAD1.GetEntityExtents(NewSince(lBefore).Last(), x0, y0, x1, y1)
                 Xunit.Assert.Equal({2500.5, 2501.5}, {Math.Round(x0, 6), Math.Round(x1, 6)})
                 Main.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' The place-symbol panel's buttons on the symbol selected: flip across and down, grow by the
    ' percentage typed, turn by 45 degrees and tilt by a degree each way.
    <Xunit.Fact>
    Public Sub PlaceSymbolPanel_FlipsScalesTurnsAndTiltsTheSelectedSymbol()
        OnUi(Sub()
                 Ready()
                 Dim h As Long = PlaceCircle(2350, 2350)
                 Main.CAD1.SetSelected(h, True)
                 Dim sx, sy As Double
                 Dim Scale As Func(Of Double()) = Function()
                                                      Main.CAD1.GetSymScale(h, sx, sy)
                                                      Return {Math.Round(sx, 6), Math.Round(sy, 6)}
                                                  End Function
                 Docker.cmdYPFlip0.PerformClick()
                 Xunit.Assert.Equal({-1.0, 1.0}, Scale())
                 Docker.cmdYPFlip1.PerformClick()
                 Xunit.Assert.Equal({-1.0, -1.0}, Scale())
                 ClickOn(Docker.optYPScale2)
                 Docker.txtYP0.Text = "10"
                 Docker.cmdYPScale.PerformClick()
                 Xunit.Assert.Equal({1.1, 1.1}, Scale())
                 Docker.cmdYPRotate.PerformClick()
                 Xunit.Assert.Equal(45.0, Math.Round(Main.CAD1.GetSymAngle(h) * 180 / Math.PI, 6))
                 Docker.cmdYPTilt0.PerformClick()
                 Xunit.Assert.Equal(46.0, Math.Round(Main.CAD1.GetSymAngle(h) * 180 / Math.PI, 6))
                 Docker.cmdYPTilt1.PerformClick() : Docker.cmdYPTilt1.PerformClick()
                 Xunit.Assert.Equal(44.0, Math.Round(Main.CAD1.GetSymAngle(h) * 180 / Math.PI, 6))
                 Main.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' The place-symbol panel's Delete (answered Yes) removes the symbol file chosen and its name.
    <Xunit.Fact>
    Public Sub PlaceSymbolPanel_DeletesTheSymbolFileChosen()
        OnUi(Sub()
                 Ready()
                 Dim sFile As String = ProgramFile("Symbols", "Pocket.sym")
                 Dim c As New CADEngine.NET.CADControl
                 c.AddLine(0, 0, 1, 0)
                 c.SaveLAS(sFile)
                 Main.btnPlaceSymbol.PerformClick()
                 Docker.cboYP.SelectedItem = "Pocket"
                 iAnswer = 2
                 Docker.cmdYPDelete.PerformClick()
                 Xunit.Assert.False(IO.File.Exists(sFile))
                 Xunit.Assert.DoesNotContain("Pocket", Docker.cboYP.Properties.Items.Cast(Of Object)().Select(Function(x) x.ToString()))
                 Main.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' The dimension between two points shows the measurement typed in the panel, at its height.
    <Xunit.Fact>
    Public Sub Specification_DimensionsWithTheTextTyped()
        OnUi(Sub()
                 Ready()
                 Dim lBefore As List(Of Long) = Entities()
                 Main.btnSpec.PerformClick()
                 Pt(2400, 2400) : Pt(2405, 2400)
                 Docker.txtSK.Text = "5 1/2" : Docker.txtSKTextHeight.Text = "0.25"
                 Docker.cmdSKApply.PerformClick()
                 Pt(2402, 2401)
                 Dim h As Long = NewSince(lBefore).Single()
                 Xunit.Assert.Equal(11L, Main.CAD1.GetKind(h))
                 Xunit.Assert.Equal("5 1/2", Main.CAD1.GetTextString(h))
                 Xunit.Assert.Equal(0.25, Main.CAD1.GetTextHeight(h), 6)
             End Sub)
    End Sub

    ' Where the culture writes a decimal comma, the panel's own text height is still half an inch.
    <Xunit.Fact>
    Public Sub Specification_TextHeightUnderADecimalComma()
        OnUi(Sub()
                 Dim oCulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                 Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                 Try
                     Ready()
                     Dim lBefore As List(Of Long) = Entities()
                     Main.btnSpec.PerformClick()
                     Pt(2410, 2400) : Pt(2415, 2400)
                     Docker.cmdSKApply.PerformClick()
                     Pt(2412, 2401)
                     Xunit.Assert.Equal(0.5, Main.CAD1.GetTextHeight(NewSince(lBefore).Single()), 6)
                 Finally
                     Threading.Thread.CurrentThread.CurrentCulture = oCulture
                 End Try
             End Sub)
    End Sub

    ' Fill symbol fills the picked symbol with the colour chosen.
    <Xunit.Fact>
    Public Sub FillSymbol_FillsThePickedSymbol()
        OnUi(Sub()
                 Ready()
                 Main.CAD1.AddLine(4400, 4400, 4402, 4400) : Main.CAD1.AddLine(4402, 4400, 4401, 4401)
                 Main.btnSelectCrossing.PerformClick() : Pt(4399, 4399) : Pt(4403, 4402)
                 Main.btnGroup.PerformClick()
                 Dim h As Long = Entities().Last()
                 Pt(4401, 4400)
                 Main.btnFillSymbol.PerformClick()
                 Docker.cboFIColorEdit.Color = Color.FromArgb(0, 0, 255)
                 Docker.cmdFIApply.PerformClick()
                 Dim sFile As String = ProgramFile("Contents", "filled.las")
                 Main.CAD1.SaveLAS(sFile)
                 Dim f() As String = IO.File.ReadAllLines(sFile).Last(Function(x) x.StartsWith("ENT" & vbTab & "14" & vbTab) AndAlso x.Split(ControlChars.Tab)(8) = Main.CAD1.GetSymbolName(h)).Split(ControlChars.Tab)
                 Xunit.Assert.Equal({"0,0,255", "1"}, {f(3), f(14)})
                 Main.btnEscape.PerformClick()
             End Sub)
    End Sub
End Class
