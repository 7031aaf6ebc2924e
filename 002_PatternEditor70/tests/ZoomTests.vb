' The zooms, each from its bar item.
Public Class ZoomTests

    ''' <summary>
    ''' Reads the view's corners through the ByRef arguments of GetCurrentZoom and narrows them to
    ''' Single, so whole views can be compared with Assert.Equal.
    ''' </summary>
    Private Shared Function Zoom() As RectangleF
        Dim x0, y0, x1, y1 As Double
        Main.CAD1.GetCurrentZoom(x0, y0, x1, y1)
        Return RectangleF.FromLTRB(CSng(x0), CSng(y0), CSng(x1), CSng(y1))
    End Function

    <Xunit.Fact>
    Public Sub Zooms_InOutAllAndPrevious()
        OnUi(Sub()
                 Ready()
                 Main.btnZoomAll.PerformClick()
                 Dim rAll As RectangleF = Zoom()
                 Main.btnZoomIn.PerformClick()
                 Xunit.Assert.True(Zoom().Width < rAll.Width)
                 ' Zoom previous must give back exactly the view saved before zooming in.
                 Main.btnZoomPrevious.PerformClick()
                 Xunit.Assert.Equal(rAll, Zoom())
                 Main.btnZoomOut.PerformClick()
                 Xunit.Assert.True(Zoom().Width > rAll.Width)
                 ' After the window tool starts, Pt is given the points (0, 0) and (2, 1). The new
                 ' view must contain that 2 by 1 box and be narrower than the full view.
                 Main.btnZoomWindow.PerformClick() : Pt(0, 0) : Pt(2, 1)
                 Xunit.Assert.True(Zoom().Contains(New RectangleF(0, 0, 2, 1)) AndAlso Zoom().Width < rAll.Width)
             End Sub)
    End Sub
End Class
