' The Design menu: each from its bar item, the picks typed in the drawing.
Public Class DesignMenuTests

    ' True dart: the seam line picked, then the legs' ends and the dart's far end. The seam's copy
    ' is folded over the dart and three lines meet where the dart's centre line crosses it.
    <Xunit.Fact>
    Public Sub TrueDart_DrawsThreeLinesToOnePoint()
        OnUi(Sub()
                 Ready()
                 Main.CAD1.AddLine(2197, 2200, 2200, 2200)
                 Dim lBefore As List(Of Long) = Entities()
                 Main.btnTrueDart.PerformClick()
                 Pt(2198.5, 2200) : Pt(2200, 2200) : Pt(2201, 2202) : Pt(2202, 2200)
                 Dim l As List(Of Long) = NewSince(lBefore)
                 Xunit.Assert.Equal(3, l.Count)
                 Xunit.Assert.Equal({New PointF(2200, 2200), New PointF(2201, 2202), New PointF(2202, 2200)}, l.Select(Function(h) PointOf(h, 0)))
                 Dim pMeet As PointF = PointOf(l(0), 1)
                 Xunit.Assert.All(l, Sub(h) Xunit.Assert.Equal(pMeet, PointOf(h, 1)))
                 Xunit.Assert.Equal(2201.0F, pMeet.X, 3)
             End Sub)
    End Sub
End Class
