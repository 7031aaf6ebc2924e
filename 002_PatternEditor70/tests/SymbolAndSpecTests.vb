' Place symbol and the specification (dimension), from their bar items with their docker panels.
Public Class SymbolAndSpecTests

    ' A 1 inch circle placed where the drawing is clicked, kept as a symbol of its own.
    <Xunit.Fact>
    Public Sub PlaceSymbol_DrawsTheCircleChosen()
        OnUi(Sub()
                 Ready()
                 Main.btnPlaceSymbol.PerformClick()
                 Docker.cboYP.SelectedItem = "Circle"
                 Docker.txtYPCopies.Text = "1" : Docker.txtYPDiam.Text = "1"
                 If Docker.optYPDirection0.Enabled Then ClickOn(Docker.optYPDirection0)
                 Docker.cmdYPApply.PerformClick()
                 Dim lBefore As List(Of Long) = Entities()
                 Pt(2300, 2300)
                 Dim h As Long = NewSince(lBefore).Single()
                 Xunit.Assert.Equal(14L, Main.CAD1.GetKind(h))
                 Xunit.Assert.StartsWith("Circle", Main.CAD1.GetSymbolName(h))
                 Dim x0, y0, x1, y1 As Double
                 Main.CAD1.GetEntityExtents(h, x0, y0, x1, y1)
                 Xunit.Assert.Equal({2299.5, 2299.5, 2300.5, 2300.5}, {Math.Round(x0, 6), Math.Round(y0, 6), Math.Round(x1, 6), Math.Round(y1, 6)})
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
