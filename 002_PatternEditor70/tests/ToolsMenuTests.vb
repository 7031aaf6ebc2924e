' The Tools menu: each tool from its bar item, its picks typed in the drawing and its values typed
' into the docker's panel.
Public Class ToolsMenuTests

    ' Mirror copies the selection about the line clicked next, which is erased.
    <Xunit.Fact>
    Public Sub Mirror_CopiesTheSelectionAboutTheAxisClicked()
        OnUi(Sub()
                 Ready()
                 Main.CAD1.AddLine(1402, 1400, 1402, 1402)
                 ' The axis handle is taken as the last one listed right after AddLine, before
                 ' PickedLine adds the line that gets mirrored.
                 Dim hAxis As Long = Entities().Last()
                 PickedLine(1400, 1400, 1401, 1401)
                 Dim lBefore As List(Of Long) = Entities()
                 Main.btnMirror.PerformClick()
                 ' This click lands on the vertical axis at x = 1402 (its ends are at y 1400 and
                 ' 1402), so it picks the axis rather than the selected line.
                 Pt(1402, 1401)
                 Dim h As Long = NewSince(lBefore).Single()
                 ' Reflecting across x = 1402 maps x to 2·1402 − x while Y is unchanged: 1400
                 ' becomes 1404 and 1401 becomes 1403.
                 Xunit.Assert.Equal(New PointF(1404, 1400), PointOf(h, 0))
                 Xunit.Assert.Equal(New PointF(1403, 1401), PointOf(h, 1))
                 Xunit.Assert.False(Main.CAD1.IsValid(hAxis))
                 Main.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' Copy with 2 copies from the base point to the second point.
    <Xunit.Fact>
    Public Sub Copy_MakesTheCopiesAskedFor()
        OnUi(Sub()
                 Ready()
                 PickedLine(1500, 1500, 1501, 1500)
                 Dim lBefore As List(Of Long) = Entities()
                 Main.btnCopy.PerformClick()
                 Docker.txtCO.Text = "2"
                 Docker.cmdCOApply.PerformClick()
                 ' The displacement from the base point to the second point is (0, 2), so the two
                 ' copies start at y 1502 and 1504.
                 Pt(1500, 1500) : Pt(1500, 1502)
                 Main.btnEscape.PerformClick()
                 Dim l As List(Of Long) = NewSince(lBefore)
                 ' NewSince gives no guaranteed order, so the start points are sorted by Y before
                 ' they are compared.
                 Xunit.Assert.Equal({New PointF(1500, 1502), New PointF(1500, 1504)}, l.Select(Function(h) PointOf(h, 0)).OrderBy(Function(p) p.Y))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub ScaleGrow_DoublesTheSelection()
        OnUi(Sub()
                 Ready()
                 Dim h As Long = PickedLine(1600, 1600, 1602, 1600)
                 Main.btnScale.PerformClick()
                 ClickOn(Docker.optScale2)
                 Docker.txtSZ0.Text = "100" : Docker.txtSZ1.Text = "100"
                 Docker.cmdSZApply.PerformClick()
                 ' With optScale2 and 100 in both boxes, the 2-unit line ends up 2 · (1 + 100/100)
                 ' = 4 long.
                 Xunit.Assert.Equal(4.0, LengthOf(h), 6)
             End Sub)
    End Sub

    ' Shrink by the percentage stepped down from 11 to 10 with the arrow (both boxes, as they are
    ' proportional).
    <Xunit.Fact>
    Public Sub ScaleShrink_ByThePercentageSteppedDown()
        OnUi(Sub()
                 Ready()
                 Dim h As Long = PickedLine(1650, 1600, 1652, 1600)
                 Main.btnScale.PerformClick()
                 ClickOn(Docker.optScale1)
                 Docker.txtSZ0.Text = "11"
                 Docker.cmdSZDown0.PerformClick()
                 ' Stepping the first box down also changes the second, because the two boxes are
                 ' proportional.
                 Xunit.Assert.Equal({"10", "10"}, {Docker.txtSZ0.Text, Docker.txtSZ1.Text})
                 Docker.cmdSZApply.PerformClick()
                 ' With optScale1, 10 takes the length down: 2 · (1 − 10/100) = 1.8.
                 Xunit.Assert.Equal(1.8, LengthOf(h), 6)
             End Sub)
    End Sub

    ' Offset by the preset 1: the line picked, then the side.
    <Xunit.Fact>
    Public Sub Offset_CopiesTheLineAtTheDistance()
        OnUi(Sub()
                 Ready()
                 Main.CAD1.AddLine(1700, 1700, 1703, 1700)
                 Dim lBefore As List(Of Long) = Entities()
                 Main.btnOffset.PerformClick()
                 ' Ticking this preset puts 1 in the distance box, which the next line checks.
                 ClickOn(Docker.chkOF7)
                 Xunit.Assert.Equal("1", Docker.txtOF.Text)
                 Docker.cmdOFApply.PerformClick()
                 ' The first click is the line's midpoint, which picks the line. The second click,
                 ' at y 1705 above it, chooses the side, so the copy lies one unit up at y 1701.
                 Pt(1701.5, 1700) : Pt(1701.5, 1705)
                 Main.btnEscape.PerformClick()
                 Dim h As Long = NewSince(lBefore).Single()
                 Xunit.Assert.Equal(1701.0F, PointOf(h, 0).Y)
                 ' An offset copy of a straight line keeps its length of 3.
                 Xunit.Assert.Equal(3.0, LengthOf(h), 6)
             End Sub)
    End Sub

    ' Segment cuts the selected line into the number of lines asked for.
    <Xunit.Fact>
    Public Sub Segment_CutsTheLineIntoEqualParts()
        OnUi(Sub()
                 Ready()
                 Dim hLine As Long = PickedLine(1800, 1800, 1804, 1800)
                 Dim lBefore As List(Of Long) = Entities()
                 Main.btnSegment.PerformClick()
                 Docker.txtSG.Text = "4"
                 Docker.cmdSGApply.PerformClick()
                 Dim l As List(Of Long) = NewSince(lBefore)
                 Xunit.Assert.False(Main.CAD1.IsValid(hLine))
                 Xunit.Assert.Equal(4, l.Count)
                 Xunit.Assert.All(l, Sub(h) Xunit.Assert.Equal(1.0, LengthOf(h), 6))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub LocateMidPoint_PutsAPointHalfwayAlong()
        OnUi(Sub()
                 Ready()
                 PickedLine(1900, 1900, 1904, 1900)
                 Dim lBefore As List(Of Long) = Entities()
                 Main.btnLocateMid.PerformClick()
                 Dim h As Long = NewSince(lBefore).Single()
                 Xunit.Assert.Equal(2L, Main.CAD1.GetKind(h))
                 ' The midpoint of x 1900 to 1904 at y 1900 is (1902, 1900).
                 Xunit.Assert.Equal(New PointF(1902, 1900), PointOf(h, 0))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub MovePoint_MovesTheEndPicked()
        OnUi(Sub()
                 Ready()
                 Main.CAD1.AddLine(2000, 2000, 2002, 2000)
                 Dim h As Long = Entities().Last()
                 Main.btnMovePoint.PerformClick()
                 ' The first click is on end 1, (2002, 2000), so that end moves and end 0 stays at
                 ' (2000, 2000).
                 Pt(2002, 2000) : Pt(2002, 2003)
                 Xunit.Assert.Equal(New PointF(2002, 2003), PointOf(h, 1))
             End Sub)
    End Sub

    ' Rotate: centre, a point, and where it goes; by angle: the centre clicked and 90 typed.
    <Xunit.Fact>
    Public Sub RotateAndRotateByAngle_TurnTheSelection()
        OnUi(Sub()
                 Ready()
                 Dim h As Long = PickedLine(2100, 2100, 2102, 2100)
                 Main.btnRotate.PerformClick()
                 ' The turn that takes (2102, 2100) to (2100, 2102) about the centre (2100, 2100)
                 ' is 90°, carrying +X onto +Y. The checks below allow three decimal places for
                 ' rounding in the trigonometry.
                 Pt(2100, 2100) : Pt(2102, 2100) : Pt(2100, 2102)
                 Xunit.Assert.Equal(2100.0F, PointOf(h, 1).X, 3)
                 Xunit.Assert.Equal(2102.0F, PointOf(h, 1).Y, 3)
                 Main.btnEscape.PerformClick()
                 ' After Escape, this click lands on the line, which now runs vertically from
                 ' (2100, 2100) to (2100, 2102), so the line can be picked for Rotate by Angle.
                 Pt(2100, 2101)
                 Main.btnRotateAngle.PerformClick()
                 Pt(2100, 2100)
                 Docker.txtRA.Text = "90"
                 Docker.cmdRAApply.PerformClick()
                 Xunit.Assert.Equal(2100.0F, PointOf(h, 0).X, 3)
                 Xunit.Assert.Equal(2100.0F, PointOf(h, 0).Y, 3)
                 ' Turning the line another 90° in the same direction about its own end 0 leaves
                 ' that end fixed and sends (2100, 2102) to (2098, 2100).
                 Xunit.Assert.Equal(2098.0F, PointOf(h, 1).X, 3)
                 Xunit.Assert.Equal(2100.0F, PointOf(h, 1).Y, 3)
             End Sub)
    End Sub
End Class
