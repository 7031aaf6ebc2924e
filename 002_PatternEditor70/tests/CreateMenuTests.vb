' The Create menu: each tool from its bar item, its points typed in the drawing.
Public Class CreateMenuTests

    ' Runs the tool of bar item b with the points given (and Enter at the end when bEnter), and
    ' returns the kinds of the entities it made.
    Private Shared Function Drawn(b As DevExpress.XtraBars.BarItem, bEnter As Boolean, ParamArray p() As Double) As List(Of Long)
        ' This snapshot lets NewSince return only the handles the tool made.
        Dim lBefore As List(Of Long) = Entities()
        b.PerformClick()
        ' p is read as x,y pairs, so it needs an even count.
        For i As Integer = 0 To p.Length - 1 Step 2
            Pt(p(i), p(i + 1))
        Next
        ' An empty Typed sends Enter alone, which ends tools that keep taking points until Enter.
        If bEnter Then Typed("")
        ' Escape ends the tool, so the next Drawn call starts with no tool running.
        Main.btnEscape.PerformClick()
        Return NewSince(lBefore)
    End Function

    <Xunit.Fact>
    Public Sub LineCircleRectangleAndPoint()
        OnUi(Sub()
                 Ready()
                 ' From (0,0) to (3,4) the length is √(9+16) = 5.
                 Dim l As List(Of Long) = Drawn(Main.btnLine, False, 0, 0, 3, 4)
                 Dim d As Double
                 Main.CAD1.EntityLength(l.Single(), d)
                 Xunit.Assert.Equal(5.0, d, 6)
                 ' A centre of (10,10) and a rim point of (12,10) give radius 2, so the length is
                 ' 4π ≈ 12.566, checked to 3 places.
                 l = Drawn(Main.btnCircle, False, 10, 10, 12, 10)
                 Xunit.Assert.Equal(3L, Main.CAD1.GetKind(l.Single()))
                 Main.CAD1.EntityLength(l.Single(), d)
                 Xunit.Assert.Equal(4 * Math.PI, d, 3)
                 l = Drawn(Main.btnRectangle, False, 20, 20, 22, 23)
                 Xunit.Assert.Equal(4L, Main.CAD1.GetKind(l.Single()))
                 l = Drawn(Main.btnPoint, False, 30, 31)
                 Xunit.Assert.Equal(2L, Main.CAD1.GetKind(l.Single()))
                 Xunit.Assert.Equal(New PointF(30, 31), PointOf(l.Single(), 0))
                 Xunit.Assert.Equal(8L, Main.CAD1.GetLayer(l.Single()))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub ContinuousLine_DrawsASegmentPerPoint()
        OnUi(Sub()
                 Ready()
                 ' Three points and Enter should give two segments, and point 1 of the second
                 ' segment is the last point typed.
                 Dim l As List(Of Long) = Drawn(Main.btnContLine, True, 0, 0, 1, 0, 1, 1)
                 Xunit.Assert.Equal({1L, 1L}, l.Select(Function(h) Main.CAD1.GetKind(h)))
                 Xunit.Assert.Equal(New PointF(1, 1), PointOf(l(1), 1))
             End Sub)
    End Sub

    ' Arc, curve and continuous curve pass through their three points.
    <Xunit.Fact>
    Public Sub ArcCurveAndContinuousCurve()
        OnUi(Sub()
                 Ready()
                 ' The points (0,0), (1,1) and (2,0) all lie on the circle of radius 1 about
                 ' (1,0).
                 Dim l As List(Of Long) = Drawn(Main.btnArc, False, 0, 0, 1, 1, 2, 0)
                 Dim cx, cy, r, a0, a1 As Double
                 Main.CAD1.GetArcData(l.Single(), cx, cy, r, a0, a1)
                 Xunit.Assert.Equal(1.0, r, 6) : Xunit.Assert.Equal(1.0, cx, 6) : Xunit.Assert.Equal(0.0, cy, 6)
                 For Each b As DevExpress.XtraBars.BarItem In {Main.btnCurve, Main.btnContinuousCurve}
                     ' Both curve tools get the same points, and point index 2 must be the third
                     ' point given.
                     l = Drawn(b, False, 0, 0, 1, 2, 2, 0)
                     Xunit.Assert.Equal(102L, Main.CAD1.GetKind(l.Single()))
                     Xunit.Assert.Equal(New PointF(2, 0), PointOf(l.Single(), 2))
                 Next
             End Sub)
    End Sub

    ' Text: the click places the editor's text where it was given.
    <Xunit.Fact>
    Public Sub Text_PlacesTheTypedTextAtTheClick()
        OnUi(Sub()
                 Ready()
                 Dim lBefore As List(Of Long) = Entities()
                 Main.btnText.PerformClick()
                 Pt(40, 41)
                 ' After the click the tool opens the editor instead of placing an entity, and the
                 ' entity appears only on Apply.
                 Dim f As PatternEditor70.frmTextEditor = PatternEditor70.My.MyProject.Forms.frmTextEditor
                 Xunit.Assert.True(f.Visible)
                 f.txtText.Text = "FRONT"
                 f.btnApply.PerformClick()
                 Dim h As Long = NewSince(lBefore).Single()
                 Xunit.Assert.Equal("FRONT", Main.CAD1.GetTextString(h))
                 Xunit.Assert.Equal(New PointF(40, 41), PointOf(h, 0))
             End Sub)
    End Sub

    ' Text with one text selected: the editor opens with it, and Apply puts the new words in its
    ' place, in its colour.
    <Xunit.Fact>
    Public Sub Text_EditsTheSelectedText()
        OnUi(Sub()
                 Ready()
                 ' The text is placed far from the example drawing. The later Pt, with no tool
                 ' running after Ready, picks it and so selects it.
                 Main.CAD1.AddText(4300, 4300, "BACK")
                 Dim hOld As Long = Entities().Last()
                 Main.CAD1.SetColor(hOld, Color.FromArgb(255, 0, 0))
                 Pt(4300, 4300)
                 ' The snapshot is taken after BACK exists, so the single new handle proves Apply
                 ' made a new entity and erased the old one.
                 Dim lBefore As List(Of Long) = Entities()
                 Main.btnText.PerformClick()
                 Dim f As PatternEditor70.frmTextEditor = PatternEditor70.My.MyProject.Forms.frmTextEditor
                 Xunit.Assert.Equal("BACK", f.txtText.Text)
                 f.txtText.Text = "BACK - cut 1"
                 f.btnApply.PerformClick()
                 Dim h As Long = NewSince(lBefore).Single()
                 Xunit.Assert.False(Main.CAD1.IsValid(hOld))
                 Xunit.Assert.Equal("BACK - cut 1", Main.CAD1.GetTextString(h))
                 Xunit.Assert.Equal(New PointF(4300, 4300), PointOf(h, 0))
                 Dim r, g, b As Long
                 Main.CAD1.GetColorRGB(h, r, g, b)
                 Xunit.Assert.Equal({255L, 0L, 0L}, {r, g, b})
             End Sub)
    End Sub

    ' Text with several texts selected: the docker's height and angle go to each of them.
    <Xunit.Fact>
    Public Sub Text_ChangesTheSelectedTexts()
        OnUi(Sub()
                 Ready()
                 Main.CAD1.AddText(4400, 4400, "A")
                 Dim a As Long = Entities().Last()
                 Main.CAD1.AddText(4400, 4410, "B")
                 Dim b As Long = Entities().Last()
                 ' With two texts selected, the Text tool shows the docker's change frame instead
                 ' of the editor.
                 Main.CAD1.SetSelected(a, True) : Main.CAD1.SetSelected(b, True)
                 Main.btnText.PerformClick()
                 Xunit.Assert.True(Docker.fraTEChange.Visible)
                 Docker.cboTEChangeHeight.Text = "2"
                 Docker.txtTEChangeRotation.Text = "90"
                 Docker.cmdTEChangeApply.PerformClick()
                 For Each h As Long In {a, b}
                     ' The 90 typed in degrees is expected back in radians as π/2. Rounding to 10
                     ' places keeps floating-point noise out of the comparison.
                     Xunit.Assert.Equal({2.0, Math.Round(Math.PI / 2, 10)}, {Main.CAD1.GetTextHeight(h), Math.Round(Main.CAD1.GetTextAngle(h), 10)})
                 Next
             End Sub)
    End Sub

    ' The editor's height, angle, colour and centring go to the text placed.
    <Xunit.Fact>
    Public Sub Text_TakesTheEditorsHeightAngleColourAndCentring()
        OnUi(Sub()
                 Ready()
                 Dim lBefore As List(Of Long) = Entities()
                 Main.btnText.PerformClick()
                 Pt(4450, 4450)
                 Dim f As PatternEditor70.frmTextEditor = PatternEditor70.My.MyProject.Forms.frmTextEditor
                 f.txtText.Text = "HEM"
                 f.cboHeight.Text = "2" : f.txtRotation.Text = "90"
                 f.cboColorEdit.Color = Color.FromArgb(0, 0, 200)
                 ' A radio button has no PerformClick, so the click is raised through OnClick.
                 ClickOn(f.optJustify2)
                 f.btnApply.PerformClick()
                 Dim h As Long = NewSince(lBefore).Single()
                 Dim r, g, b As Long
                 Main.CAD1.GetColorRGB(h, r, g, b)
                 Xunit.Assert.Equal({0L, 0L, 200L}, {r, g, b})
                 Xunit.Assert.Equal({2.0, Math.Round(Math.PI / 2, 10)}, {Main.CAD1.GetTextHeight(h), Math.Round(Main.CAD1.GetTextAngle(h), 10)})
                 ' The drawing is saved as LAS in the program's Contents folder so that the stored
                 ' text fields can be read directly.
                 Dim sFile As String = ProgramFile("Contents", "text.las")
                 Main.CAD1.SaveLAS(sFile)
                 ' The last line holding the tab-delimited HEM is split on tabs, and field index
                 ' 13 is expected to be "67".
                 Xunit.Assert.Equal("67", IO.File.ReadAllLines(sFile).Last(Function(s) s.Contains(vbTab & "HEM" & vbTab)).Split(ControlChars.Tab)(13))
                 ' udtText is shared module state that the editor writes into. Resetting its
                 ' colour and angle keeps later tests from inheriting this test's blue, rotated
                 ' text.
                 PatternEditor70.modPEStructures.udtText.TextColor = Color.Black : PatternEditor70.modPEStructures.udtText.TextAngle = 0
             End Sub)
    End Sub

    ' Save as default: the height and angle set are what the editor shows when it opens again.
    <Xunit.Fact>
    Public Sub Text_DefaultIsShownAgainAsSet()
        OnUi(Sub()
                 Ready()
                 Main.btnText.PerformClick()
                 Pt(4450, 4450)
                 Dim f As PatternEditor70.frmTextEditor = PatternEditor70.My.MyProject.Forms.frmTextEditor
                 f.cboHeight.Text = "2" : f.txtRotation.Text = "90"
                 ' Checking the box before Close should keep height 2 and angle 90 for the next
                 ' time the editor opens.
                 f.chkDefault.Checked = True
                 f.Close()
                 Main.btnText.PerformClick()
                 Pt(4450, 4450)
                 ' The editor is fetched again because the form closed.
                 f = PatternEditor70.My.MyProject.Forms.frmTextEditor
                 Xunit.Assert.Equal({"2", "90"}, {f.cboHeight.Text, f.txtRotation.Text})
                 f.Close()
                 ' This restores the text defaults the test changed, a height of 0.5 and an angle
                 ' of 0, so that other tests see the usual values.
                 PatternEditor70.modPEStructures.udtText.TextHeight = 0.5 : PatternEditor70.modPEStructures.udtText.TextAngle = 0
             End Sub)
    End Sub
End Class
