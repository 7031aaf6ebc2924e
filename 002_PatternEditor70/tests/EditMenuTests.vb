' The Edit menu and the Select bar: each job from its bar item, the picks typed in the drawing.
Public Class EditMenuTests

    ' On a new drawing (the undo steps start again from the first), a line drawn is taken back.
    <Xunit.Fact>
    Public Sub Undo_TakesBackTheLastTool()
        OnUi(Sub()
                 Ready()
                 iAnswer = 2
                 Main.btnNew.PerformClick()
                 Main.CAD1.AddLine(3490, 3490, 3491, 3490)
                 Dim lBefore As List(Of Long) = Entities()
                 Main.btnLine.PerformClick() : Pt(3500, 3500) : Pt(3503, 3500)
                 Xunit.Assert.Single(NewSince(lBefore))
                 Main.btnUndo.PerformClick()
                 Xunit.Assert.Equal(lBefore.Count, Entities().Count)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub SelectAllCrossingAndByColour_SelectWhatTheyName()
        OnUi(Sub()
                 Ready()
                 Main.btnSelectAll.PerformClick()
                 Xunit.Assert.Equal(Entities(), SelectedOnes())
                 Main.btnEscape.PerformClick()
                 Main.CAD1.AddLine(3600, 3600, 3601, 3600)
                 Dim h As Long = Entities().Last()
                 Main.btnSelectCrossing.PerformClick() : Pt(3600.5, 3599) : Pt(3601.5, 3601)
                 Xunit.Assert.Equal({h}, SelectedOnes())
                 Main.CAD1.SetColor(h, Color.FromArgb(1, 2, 3))
                 Main.CAD1.AddLine(3610, 3600, 3611, 3600)
                 Main.CAD1.SetColor(Entities().Last(), Color.FromArgb(1, 2, 3))
                 Main.btnColorSelect.PerformClick()
                 Xunit.Assert.Equal({h, Entities().Last()}, SelectedOnes())
                 Main.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' One click erases the selection once, with one undo step.
    <Xunit.Fact>
    Public Sub Erase_RemovesTheSelectionOnce()
        OnUi(Sub()
                 Ready()
                 Dim h As Long = PickedLine(3700, 3700, 3702, 3700)
                 Dim iLevel As Integer = PatternEditor70.modPEGlobals.giUndoLevel
                 Main.btnErase.PerformClick()
                 Xunit.Assert.False(Main.CAD1.IsValid(h))
                 Xunit.Assert.Equal(If(iLevel < 25, iLevel + 1, 0), PatternEditor70.modPEGlobals.giUndoLevel)
             End Sub)
    End Sub

    ' Flip horizontal mirrors the selection about the horizontal line through its centre.
    <Xunit.Fact>
    Public Sub FlipHorizontal_MirrorsTheSelection()
        OnUi(Sub()
                 Ready()
                 Dim h As Long = PickedLine(3800, 3800, 3802, 3801)
                 Main.btnFlipH.PerformClick()
                 Xunit.Assert.Equal(New PointF(3800, 3801), PointOf(h, 0))
                 Xunit.Assert.Equal(New PointF(3802, 3800), PointOf(h, 1))
             End Sub)
    End Sub

    ' Group makes one symbol of the selection; Ungroup gives back the lines.
    <Xunit.Fact>
    Public Sub GroupThenUngroup()
        OnUi(Sub()
                 Ready()
                 Dim lBefore As List(Of Long) = Entities()
                 Main.CAD1.AddLine(3900, 3900, 3901, 3900) : Main.CAD1.AddLine(3900, 3901, 3901, 3901)
                 Main.btnSelectCrossing.PerformClick() : Pt(3899, 3899) : Pt(3902, 3902)
                 Main.btnGroup.PerformClick()
                 Dim l As List(Of Long) = NewSince(lBefore)
                 Xunit.Assert.Equal({14L}, l.Select(Function(x) Main.CAD1.GetKind(x)))
                 Pt(3900.5, 3900)
                 Main.btnUngroup.PerformClick()
                 Xunit.Assert.Equal({1L, 1L}, NewSince(lBefore).Select(Function(x) Main.CAD1.GetKind(x)))
             End Sub)
    End Sub
End Class
