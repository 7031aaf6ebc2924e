' The Tools and Design menus, the docker panels the engine's commands open, the grid, the zooms,
' the status bar's pen, Help and the support ticket: each run from its bar item, docker or engine
' command as a user runs it, and checked by what it leaves in CAD1, a file or a control.
Public Class ToolsDesignHelpTests

    Private Shared ReadOnly Property Cad As CADEngine.NET.CADControl
        Get
            Return PatternEditor70.My.MyProject.Forms.frmMain.CAD1
        End Get
    End Property

    Private Shared ReadOnly Property Dock As PatternEditor70.frmDocker
        Get
            Return PatternEditor70.My.MyProject.Forms.frmDocker
        End Get
    End Property

    Private Shared Function Live() As List(Of Long)
        Dim l As New List(Of Long), h As Long
        Dim b As Boolean = Cad.First(h)
        While b
            If Cad.IsValid(h) Then l.Add(h)
            b = Cad.Next(h)
        End While
        Return l
    End Function

    ' A point given to the running tool (or a pick with none), typed as x,y and sent with Enter.
    Private Shared Sub Click(x As Double, y As Double)
        Dim f As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        For Each c As Char In FormattableString.Invariant($"{x},{y}")
            GetType(Control).GetMethod("OnKeyPress", f).Invoke(Cad, {New KeyPressEventArgs(c)})
        Next
        GetType(Control).GetMethod("OnKeyDown", f).Invoke(Cad, {New KeyEventArgs(Keys.Enter)})
    End Sub

    Private Shared Sub UserClick(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ' A command the engine hands the program, as its NewCommand event does.
    Private Shared Sub EngineCommand(id As Integer)
        Dim f As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        CType(GetType(CADEngine.NET.CADControl).GetField("NewCommandEvent", f).GetValue(Cad), [Delegate]).DynamicInvoke(id)
    End Sub

    ' A command chosen from the control's own menu, the one a right click shows when no tool is running.
    Private Shared Sub ControlMenu(sName As String)
        Dim f As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Dim m As ContextMenuStrip = CType(GetType(CADEngine.NET.CADControl).GetMethod("CommandMenu", f).Invoke(Cad, Nothing), ContextMenuStrip)
        m.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = sName).PerformClick()
    End Sub

    Private Shared Function Line(x1 As Double, y1 As Double, x2 As Double, y2 As Double) As Long
        Cad.AddLine(x1, y1, x2, y2)
        Return Live().Last()
    End Function

    Private Shared Function P(h As Long, i As Integer) As PointF
        Dim x, y As Double
        Cad.GetPoint(h, i, x, y)
        Return New PointF(CSng(Math.Round(x, 4)), CSng(Math.Round(y, 4)))
    End Function

    Private Shared Sub Start()
        StartProgram()
        PatternEditor70.My.MyProject.Forms.frmMain.btnEscape.PerformClick()
    End Sub

    Private Shared Function Zoom() As Double()
        Dim a(3) As Double
        Cad.GetCurrentZoom(a(0), a(1), a(2), a(3))
        Return a
    End Function

    <Xunit.Fact>
    Public Sub ZoomSelected_ShowsTheSelection()
        OnUi(Sub()
                 Start()
                 Selected(300, 300, 310, 304)
                 Menu.btnZoomSelected.PerformClick()
                 Xunit.Assert.Equal({300.0, 300.0, 310.0, 304.0}, Zoom())
             End Sub)
    End Sub

    ' The colour, style and width chosen in the status bar are the pen of the next line drawn.
    <Xunit.Fact>
    Public Sub StatusBarColourStyleAndWidth_AreThePenOfNewLines()
        OnUi(Sub()
                 Start()
                 Dim m As PatternEditor70.frmMain = PatternEditor70.My.MyProject.Forms.frmMain
                 Application.DoEvents()
                 m.sbColorEdit.EditValue = Color.FromArgb(10, 20, 30)
                 m.sbcboStyle.EditValue = m.ricboStyle.Items(3)
                 m.sbcboWidth.EditValue = 2
                 m.btnLine.PerformClick() : Click(400, 400) : Click(402, 400)
                 m.btnEscape.PerformClick()
                 Dim sFile As String = IO.Path.Combine(PatternEditor70.modPEGlobals.gsSystemPath, "Contents", "pen.las")
                 Cad.SaveLAS(sFile)
                 Dim f() As String = IO.File.ReadAllLines(sFile).Last(Function(s) s.StartsWith("ENT" & vbTab)).Split(vbTab(0))
                 Xunit.Assert.Equal({"1", "10,20,30", "41", "3", "400,400;402,400"}, {f(1), f(3), f(4), f(5), f(6)})
                 m.sbColorEdit.EditValue = Color.Black : m.sbcboStyle.EditValue = m.ricboStyle.Items(0) : m.sbcboWidth.EditValue = 0
             End Sub)
    End Sub

    ' Set Grid reports a count that is no number, and draws rows x columns boxes with a centre point
    ' each on the grid layer; View Grid hides it; Delete Grid (answered Yes) removes it.
    <Xunit.Fact>
    Public Sub SetViewAndDeleteGrid()
        OnUi(Sub()
                 Start()
                 Dim m As PatternEditor70.frmMain = PatternEditor70.My.MyProject.Forms.frmMain
                 m.btnSetGrid.PerformClick()
                 Dock.txtGRSts.Text = "1.2.3"
                 Dock.cmdGRApply.PerformClick()
                 Xunit.Assert.Contains("cmdGRApply_Click", lstShown.Last())
                 Dock.txtGRSts.Text = "3" : Dock.txtGRRows.Text = "2" : Dock.txtGRHeight.Text = "10" : Dock.txtGRWidth.Text = "20"
                 Dock.cmdGRApply.PerformClick()
                 Dim l As List(Of Long) = Live().Where(Function(h) Cad.GetLayer(h) = 18).ToList()
                 Xunit.Assert.Equal(24, l.Where(Function(h) Cad.GetKind(h) = PatternEditor70.Constants.objLines).Count())
                 Xunit.Assert.Equal(6, l.Where(Function(h) Cad.GetKind(h) = PatternEditor70.Constants.objPoints).Count())
                 Xunit.Assert.Contains(New PointF(50, 15), l.Where(Function(h) Cad.GetKind(h) = PatternEditor70.Constants.objPoints).Select(Function(h) P(h, 0)))
                 m.btnViewGrid.PerformClick()
                 Xunit.Assert.False(Cad.GetLayerDisplay(18))
                 m.btnViewGrid.PerformClick()
                 Xunit.Assert.True(Cad.GetLayerDisplay(18))
                 iAnswer = 2
                 m.btnDeleteGrid.PerformClick()
                 Xunit.Assert.False(Live().Any(Function(h) Cad.GetLayer(h) = 18))
             End Sub)
    End Sub

    ' Seam allowance, from the control's menu, around two selected lines, at the docker's distance.
    <Xunit.Fact>
    Public Sub SeamAllowance_AddsTheAllowanceAroundTheSelection()
        OnUi(Sub()
                 Start()
                 Dim a As Long = Line(500, 500, 510, 500), b As Long = Line(510, 500, 510, 510)
                 Cad.SetSelected(a, True) : Cad.SetSelected(b, True)
                 Dim lBefore As List(Of Long) = Live()
                 ControlMenu("Seam Allowances")
                 Xunit.Assert.True(Dock.fraSL.Visible)
                 Dock.txtSL.Text = "1"
                 Dock.cmdSLApply.PerformClick()
                 Dim l As List(Of Long) = Live().Except(lBefore).ToList()
                 Xunit.Assert.NotEmpty(l)
                 Xunit.Assert.All(l, Sub(h) Xunit.Assert.Equal(1L, Cad.GetLayer(h)))
                 Xunit.Assert.Contains(New PointF(500, 499), l.SelectMany(Function(h) {P(h, 0), P(h, 1)}))
             End Sub)
    End Sub

    ' Object Manager, from the control's menu: the entry chosen hides its layer, and shows it again.
    <Xunit.Fact>
    Public Sub ObjectManager_HidesAndShowsTheLayerChosen()
        OnUi(Sub()
                 Start()
                 ControlMenu("Object Manager")
                 Xunit.Assert.True(Dock.fraOM.Visible)
                 Dock.lstOM.SelectedIndex = Dock.lstOM.Items.IndexOf("Pattern")
                 Dock.cmdOMHide.PerformClick()
                 Xunit.Assert.False(Cad.GetLayerDisplay(PEServices70.Layer.Pattern))
                 Dock.cmdOMShow.PerformClick()
                 Xunit.Assert.True(Cad.GetLayerDisplay(PEServices70.Layer.Pattern))
             End Sub)
    End Sub

    ' Rounding (engine command 2195): the docker's radius, then the two lines picked.
    <Xunit.Fact>
    Public Sub Rounding_FilletsTwoLines()
        OnUi(Sub()
                 Start()
                 Dim a As Long = Line(600, 600, 610, 600), b As Long = Line(610, 600, 610, 610)
                 Dim lBefore As List(Of Long) = Live()
                 EngineCommand(2195)
                 Xunit.Assert.True(Dock.fraRN.Visible)
                 Dock.txtRN.Text = "2"
                 Dock.cmdRNApply.PerformClick()
                 Click(605, 600) : Click(610, 605)
                 Dim l As List(Of Long) = Live().Except(lBefore).ToList()
                 Xunit.Assert.Equal({8L}, l.Select(Function(h) Cad.GetKind(h)))
                 Dim cx, cy, r, s, e As Double
                 Cad.GetArcData(l(0), cx, cy, r, s, e)
                 Xunit.Assert.Equal({608.0, 602.0, 2.0}, {Math.Round(cx, 4), Math.Round(cy, 4), Math.Round(r, 4)})
             End Sub)
    End Sub

    ' Mitre (engine command 2137): the docker's two distances, then the two lines picked.
    <Xunit.Fact>
    Public Sub Mitre_ChamfersTwoLines()
        OnUi(Sub()
                 Start()
                 Dim a As Long = Line(700, 700, 710, 700), b As Long = Line(710, 700, 710, 710)
                 Dim lBefore As List(Of Long) = Live()
                 EngineCommand(2137)
                 Xunit.Assert.True(Dock.fraMT.Visible)
                 Dock.txtMT0.Text = "2" : Dock.txtMT1.Text = "3"
                 Dock.cmdMTApply.PerformClick()
                 Click(705, 700) : Click(710, 705)
                 Dim l As List(Of Long) = Live().Except(lBefore).ToList()
                 Xunit.Assert.Single(l)
                 Xunit.Assert.Equal({New PointF(708, 700), New PointF(710, 703)}.OrderBy(Function(q) q.X), {P(l(0), 0), P(l(0), 1)}.OrderBy(Function(q) q.X))
             End Sub)
    End Sub

    ' Notches (engine command 2150): the selected edge clicked, then a slit notch from the docker.
    <Xunit.Fact>
    Public Sub Notches_PlacesASlitNotchOnTheEdge()
        OnUi(Sub()
                 Start()
                 Cad.SetSelected(Line(800, 800, 810, 800), True)
                 Dim lBefore As List(Of Long) = Live()
                 EngineCommand(2150)
                 Click(800, 800)
                 Xunit.Assert.True(Dock.fraNT.Visible)
                 UserClick(Dock.optNT0)
                 Dock.txtNTDepth.Text = "0.5" : Dock.txtNTDist.Text = "4"
                 Dock.cmdNTApply.PerformClick()
                 Dim l As List(Of Long) = Live().Except(lBefore).ToList()
                 Xunit.Assert.Equal({14L}, l.Select(Function(h) Cad.GetKind(h)))
                 Xunit.Assert.Equal(New PointF(804, 800), P(l(0), 0))
             End Sub)
    End Sub

    ' A U notch, like the other kinds, tags a line of its symbol with its type in slot 5.
    <Xunit.Fact>
    Public Sub Notches_UNotchTagsItsType()
        OnUi(Sub()
                 Start()
                 Cad.SetSelected(Line(820, 800, 830, 800), True)
                 Dim lBefore As List(Of Long) = Live()
                 EngineCommand(2150)
                 Click(820, 800)
                 UserClick(Dock.optNT2)
                 Dock.txtNTDepth.Text = "0.5" : Dock.txtNTWidth.Text = "0.5" : Dock.txtNTDist.Text = "4"
                 Dock.cmdNTApply.PerformClick()
                 Dim sName As String = Cad.GetSymbolName(Live().Except(lBefore).Single())
                 Dim sFile As String = ProgramFile("Contents", "unotch.las")
                 Cad.SaveLAS(sFile)
                 Dim l As IEnumerable(Of String) = IO.File.ReadAllLines(sFile).SkipWhile(Function(x) Not x.StartsWith("BLOCK" & vbTab & sName & vbTab)).TakeWhile(Function(x) x <> "ENDBLOCK")
                 Xunit.Assert.Contains(l, Function(x) x.StartsWith("ENT" & vbTab) AndAlso x.Split(ControlChars.Tab)(7).Split(";"c).Contains("5=" & PatternEditor70.modLayerConstants.XDataUNotch))
             End Sub)
    End Sub

    ' Program Help: a topic of the index writes and shows its page; an article is shown; a video
    ' goes to the media player.
    <Xunit.Fact>
    Public Sub Help_ShowsTopicsArticlesAndVideos()
        OnUi(Sub()
                 Start()
                 PatternEditor70.My.MyProject.Forms.frmMain.btnHelp.PerformClick()
                 Dim f As PatternEditor70.frmHelp = PatternEditor70.My.MyProject.Forms.frmHelp
                 Xunit.Assert.True(f.Visible)
                 f.tvIndex.SelectedNode = f.tvIndex.Nodes(0).Nodes(0)
                 Xunit.Assert.True(IO.File.Exists(PatternEditor70.modPEGlobals.gsHelpHTML))
                 Xunit.Assert.Contains("Align", IO.File.ReadAllText(PatternEditor70.modPEGlobals.gsHelpHTML))
                 IO.File.WriteAllText(IO.Path.Combine(PatternEditor70.modPEGlobals.gsSystemPath, "Help", "Articles", "GettingStartedArticle.htm"), "<html><body>Getting started</body></html>")
                 f.tvArticles.SelectedNode = f.tvArticles.Nodes(0).Nodes(0)
                 Dim sArticle As String = CStr(GetType(PatternEditor70.frmHelp).GetField("sArticleName", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f))
                 Xunit.Assert.EndsWith("GettingStartedArticle.htm", sArticle)
                 f.tvVideos.SelectedNode = f.tvVideos.Nodes(0).Nodes(1)
                 Xunit.Assert.EndsWith("Points.mp4", f.WPM1.URL)
                 f.tbDone.PerformClick()
             End Sub)
    End Sub

    ' The support ticket: the mail server can't be reached, so the ticket is written to a file.
    <Xunit.Fact>
    Public Sub SupportTicket_IsWrittenToAFile()
        OnUi(Sub()
                 Start()
                 Dim sFile As String = IO.Path.Combine(PatternEditor70.modPEGlobals.gsSystemPath, "TechSupport.txt")
                 If IO.File.Exists(sFile) Then IO.File.Delete(sFile)
                 PatternEditor70.My.MyProject.Forms.frmMain.btnHelp.PerformClick()
                 Dim t As New Timer With {.Interval = 100}
                 AddHandler t.Tick, Sub()
                                        Dim s As PatternEditor70.frmTechSupport = Application.OpenForms.OfType(Of PatternEditor70.frmTechSupport)().FirstOrDefault()
                                        If s Is Nothing OrElse Not s.Visible Then Exit Sub
                                        ' Its load shows the no-connection message first; the harness answers that one, and the
                                        ' message stays modal until its loop ends.
                                        If Application.OpenForms.OfType(Of PatternEditor70.frmDialog)().Any(Function(d) d.Visible OrElse d.Modal) Then Exit Sub
                                        t.Dispose()
                                        s.txtName.Text = "Ann Lee" : s.txtEmail.Text = "ann@example.com" : s.txtTelephone.Text = "555 0100"
                                        s.txtComments.Text = "The notch tool"
                                        s.btnEmail.PerformClick()
                                        If Not s.IsDisposed Then s.btnDone.PerformClick()
                                    End Sub
                 t.Start()
                 PatternEditor70.My.MyProject.Forms.frmHelp.tbSupport.PerformClick()
                 Dim sText As String = IO.File.ReadAllText(sFile)
                 Xunit.Assert.Contains("Registered Owner: Ann Lee", sText)
                 Xunit.Assert.Contains("Email: ann@example.com", sText)
                 Xunit.Assert.Contains("Comments: The notch tool", sText)
             End Sub)
    End Sub
    Private Shared ReadOnly Property Menu As PatternEditor70.frmMain
        Get
            Return PatternEditor70.My.MyProject.Forms.frmMain
        End Get
    End Property

    Private Shared Function Selected(x1 As Double, y1 As Double, x2 As Double, y2 As Double) As Long
        Dim h As Long = Line(x1, y1, x2, y2)
        Cad.SetSelected(h, True)
        Return h
    End Function

    Private Shared Function Ends(h As Long) As PointF()
        Return {P(h, 0), P(h, 1)}
    End Function

    ' Copy Radial: a span of 180 degrees in 2 copies about the centre picked.
    <Xunit.Fact>
    Public Sub CopyRadial_CopiesAroundTheCentre()
        OnUi(Sub()
                 Start()
                 Selected(1100, 1100, 1102, 1100)
                 Dim lBefore As List(Of Long) = Live()
                 Menu.btnCopyRadial.PerformClick()
                 Xunit.Assert.True(Dock.fraRC.Visible)
                 Dock.txtRCDeg.Text = "180" : Dock.txtRCCopies.Text = "2"
                 Dock.cmdRCApply.PerformClick()
                 Click(1100, 1100)
                 Dim l As List(Of Long) = Live().Except(lBefore).ToList()
                 Xunit.Assert.Equal({New PointF(1098, 1100), New PointF(1100, 1102)}, l.Select(Function(h) P(h, 1)).OrderBy(Function(q) q.X))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub FlipVertical_MirrorsTheSelectionLeftToRight()
        OnUi(Sub()
                 Start()
                 Dim h As Long = Selected(1200, 1200, 1202, 1201)
                 Menu.btnFlipV.PerformClick()
                 Xunit.Assert.Equal({New PointF(1202, 1200), New PointF(1200, 1201)}, Ends(h))
             End Sub)
    End Sub

    ' Intersect trims the picked part of a line back to the line crossing it.
    <Xunit.Fact>
    Public Sub Intersect_TrimsToTheCrossingLine()
        OnUi(Sub()
                 Start()
                 Dim lBefore As List(Of Long) = Live()
                 Dim h As Long = Line(1300, 1300, 1310, 1300)
                 Line(1305, 1295, 1305, 1305)
                 Menu.btnIntersect.PerformClick()
                 Click(1308, 1300)
                 Menu.btnEscape.PerformClick()
                 Xunit.Assert.Equal({New PointF(1300, 1300), New PointF(1305, 1300)}, Live().Except(lBefore).Where(Function(x) P(x, 0).Y = 1300 AndAlso P(x, 1).Y = 1300).SelectMany(Function(x) Ends(x)).OrderBy(Function(q) q.X))
             End Sub)
    End Sub

    ' Locate Points: the point clicked on the selected line, then a distance from it.
    <Xunit.Fact>
    Public Sub LocatePoints_AddsAPointAtTheDistance()
        OnUi(Sub()
                 Start()
                 Selected(1450, 1400, 1454, 1400)
                 Dim lBefore As List(Of Long) = Live()
                 Menu.btnLocatePt.PerformClick()
                 Click(1450, 1400)
                 Xunit.Assert.True(Dock.fraLP.Visible)
                 UserClick(Dock.optLP0)
                 Dock.txtLP0.Text = "1"
                 Dock.cmdLPApply.PerformClick()
                 Dim l As List(Of Long) = Live().Except(lBefore).ToList()
                 Xunit.Assert.Equal({New PointF(1451, 1400)}, l.Select(Function(h) P(h, 0)))
             End Sub)
    End Sub

    ' Scissors cuts the part between the two points picked out of the line.
    <Xunit.Fact>
    Public Sub Scissors_CutsOutThePartBetweenThePoints()
        OnUi(Sub()
                 Start()
                 Dim lBefore As List(Of Long) = Live()
                 Line(2100, 2100, 2110, 2100)
                 Menu.btnScissors.PerformClick()
                 Click(2103, 2100) : Click(2106, 2100)
                 Xunit.Assert.Equal({New PointF(2100, 2100), New PointF(2103, 2100), New PointF(2106, 2100), New PointF(2110, 2100)},
                                    Live().Except(lBefore).SelectMany(Function(x) Ends(x)).OrderBy(Function(q) q.X))
             End Sub)
    End Sub

    ' Square Line: the point clicked on the selected line, then a square line of the docker's length;
    ' Flip turns it over.
    <Xunit.Fact>
    Public Sub SquareLine_AddsAPerpendicularLine()
        OnUi(Sub()
                 Start()
                 Selected(2200, 2200, 2204, 2200)
                 Dim lBefore As List(Of Long) = Live()
                 Menu.btnSquareLine.PerformClick()
                 Click(2200, 2200)
                 Xunit.Assert.True(Dock.fraSQ.Visible)
                 Dock.txtSQ.Text = "2"
                 Dock.cmdSQApply.PerformClick()
                 Dim h As Long = Live().Except(lBefore).Single()
                 Dim l As PointF() = Ends(h)
                 Xunit.Assert.Equal(New PointF(2200, 2200), l(0))
                 Xunit.Assert.Equal(2200.0F, l(1).X) : Xunit.Assert.Equal(2.0F, Math.Abs(l(1).Y - 2200.0F))
                 Dock.btnSQFlip.PerformClick()
                 Xunit.Assert.Equal({New PointF(2200, 2200), New PointF(2200, 4400 - l(1).Y)}, Ends(h))
             End Sub)
    End Sub
    ' The lines added since lBefore that end at the same point, and their other ends.
    Private Shared Function Fan(lBefore As List(Of Long)) As Tuple(Of PointF, PointF())
        Dim l As List(Of Long) = Live().Except(lBefore).ToList()
        Dim c As PointF = l.SelectMany(Function(h) Ends(h)).GroupBy(Function(q) q).First(Function(g) g.Count() = l.Count).Key
        Return Tuple.Create(c, l.Select(Function(h) Ends(h).First(Function(q) q <> c)).OrderBy(Function(q) q.X).ThenBy(Function(q) q.Y).ToArray())
    End Function

    ' True Pleat: the seam line, the pleat's fold line, then its other two ends; the three lines
    ' meet where the folded seam crosses the pleat's middle.
    <Xunit.Fact>
    Public Sub TruePleat_AddsThePleatLines()
        OnUi(Sub()
                 Start()
                 Line(3040, 3000, 3050, 3000)
                 Dim lBefore As List(Of Long) = Live()
                 Menu.btnTruePleat.PerformClick()
                 Click(3045, 3000) : Click(3050, 3000) : Click(3050, 2990) : Click(3054, 3000) : Click(3054, 2990)
                 Dim f As Tuple(Of PointF, PointF()) = Fan(lBefore)
                 Xunit.Assert.Equal(3052.0F, f.Item1.X)
                 Xunit.Assert.Equal({New PointF(3050, 3000), New PointF(3052, 2990), New PointF(3054, 3000)}, f.Item2)
             End Sub)
    End Sub

    ' Move Dart Point: the three legs, then the dart point; the docker's distance moves the point
    ' along the first leg and the legs are redrawn to it.
    <Xunit.Fact>
    Public Sub MoveDartPoint_RedrawsTheLegsToTheNewPoint()
        OnUi(Sub()
                 Start()
                 Dim l0 As Long = Line(3100, 3000, 3100, 3010), l1 As Long = Line(3096, 3000, 3100, 3010), l2 As Long = Line(3104, 3000, 3100, 3010)
                 Dim lBefore As List(Of Long) = Live()
                 Menu.btnMoveDart.PerformClick()
                 Click(3100, 3005) : Click(3098, 3005) : Click(3102, 3005) : Click(3100, 3010)
                 Xunit.Assert.True(Dock.fraMD.Visible)
                 Dock.txtMD.Text = "2"
                 Dock.cmdMDApply.PerformClick()
                 Xunit.Assert.False(Cad.IsValid(l0) OrElse Cad.IsValid(l1) OrElse Cad.IsValid(l2))
                 Dim f As Tuple(Of PointF, PointF()) = Fan(lBefore)
                 Xunit.Assert.Equal(New PointF(3100, 3008), f.Item1)
                 Xunit.Assert.Equal({New PointF(3096, 3000), New PointF(3100, 3000), New PointF(3104, 3000)}, f.Item2)
             End Sub)
    End Sub

    ' Selects with the docker's crossing button and goes on with its Apply.
    Private Shared Sub SelectCrossingInDocker(x1 As Double, y1 As Double, x2 As Double, y2 As Double)
        Xunit.Assert.True(Dock.fraSE.Visible)
        UserClick(Dock.cmdSE1)
        Click(x1, y1) : Click(x2, y2)
        Dock.cmdSEApply.PerformClick()
    End Sub

    ' The selection panel's Window picks only what lies wholly inside the two corners given.
    <Xunit.Fact>
    Public Sub SelectionPanelWindow_PicksWhatLiesInside()
        OnUi(Sub()
                 Start()
                 Line(3350, 3300, 3350, 3310)
                 Dim a As Long = Line(3352, 3300, 3354, 3300), b As Long = Line(3353, 3301, 3358, 3301)
                 Menu.btnSlashSpread.PerformClick()
                 Click(3350, 3305)
                 Xunit.Assert.True(Dock.fraSE.Visible)
                 UserClick(Dock.cmdSE2)
                 Click(3351.5, 3299.5) : Click(3355, 3302)
                 Xunit.Assert.Equal({a}, Picked())
                 Menu.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' Dart Transfer: the slash line (two points), the dart's ends; the selection then turns about
    ' the slash point by the docker's share of the dart's angle.
    <Xunit.Fact>
    Public Sub DartTransfer_TurnsTheSelectionByAShareOfTheDart()
        OnUi(Sub()
                 Start()
                 Dim h As Long = Line(3205, 3200, 3210, 3200)
                 Menu.btnDartTransfer.PerformClick()
                 Click(3200, 3190) : Click(3200, 3200) : Click(3200, 3210) : Click(3210, 3200)
                 SelectCrossingInDocker(3204.5, 3199.5, 3210.5, 3200.5)
                 Xunit.Assert.True(Dock.fraDT.Visible)
                 UserClick(Dock.optDT0)
                 Dock.txtDT.Text = "50"
                 Dock.cmdDTApply.PerformClick()
                 Xunit.Assert.Equal({New PointF(3203.5355F, 3203.5355F), New PointF(3207.0711F, 3207.0711F)}, Ends(h))
             End Sub)
    End Sub

    ' Slash/Spread: the slash line clicked, the selection, then moved by the docker's distance.
    <Xunit.Fact>
    Public Sub SlashSpread_MovesTheSelection()
        OnUi(Sub()
                 Start()
                 Line(3300, 3300, 3300, 3310)
                 Dim h As Long = Line(3302, 3300, 3304, 3300)
                 Menu.btnSlashSpread.PerformClick()
                 Click(3300, 3305)
                 SelectCrossingInDocker(3301.5, 3299.5, 3304.5, 3300.5)
                 Xunit.Assert.True(Dock.fraSS.Visible)
                 UserClick(Dock.optSSDirection0)
                 Dock.txtSS.Text = "2"
                 Dock.cmdSSApply.PerformClick()
                 Xunit.Assert.Equal({New PointF(3302, 3302), New PointF(3304, 3302)}, Ends(h))
             End Sub)
    End Sub

    ' Slash/Pivot: the pivot and the slash end, the selection, then turned about the pivot by the
    ' docker's spread at the slash end.
    <Xunit.Fact>
    Public Sub SlashPivot_TurnsTheSelectionAboutThePivot()
        OnUi(Sub()
                 Start()
                 Dim h As Long = Line(3405, 3400, 3408, 3400)
                 Menu.btnSlashPivot.PerformClick()
                 Click(3400, 3400) : Click(3400, 3410)
                 SelectCrossingInDocker(3404.5, 3399.5, 3408.5, 3400.5)
                 Xunit.Assert.True(Dock.fraSV.Visible)
                 UserClick(Dock.optSV0)
                 Dock.txtSV.Text = "1"
                 Dock.cmdSVApply.PerformClick()
                 Xunit.Assert.Equal({New PointF(3404.975F, 3400.4992F), New PointF(3407.96F, 3400.7987F)}, Ends(h))
             End Sub)
    End Sub

    ' Fold Out (engine command 2082): the edge, the side and the fold line picked, then the
    ' docker's measurement and direction.
    <Xunit.Fact>
    Public Sub FoldOut_DrawsTheFoldedOutPart()
        OnUi(Sub()
                 Start()
                 Line(3500, 3500, 3510, 3500) : Line(3500, 3500, 3495, 3510) : Line(3500, 3500, 3505, 3510)
                 Dim lBefore As List(Of Long) = Live()
                 EngineCommand(2082)
                 Click(3505, 3500) : Click(3497.5, 3505) : Click(3502.5, 3505)
                 Xunit.Assert.True(Dock.fraFD.Visible)
                 UserClick(Dock.optFD0)
                 Dock.txtFD.Text = "2"
                 Dock.cmdFDApply.PerformClick()
                 Dim l As List(Of Long) = Live().Except(lBefore).ToList()
                 Xunit.Assert.Equal(3, l.Count)
                 Xunit.Assert.Equal(2, l.Where(Function(x) P(x, 0) = New PointF(3500, 3500)).Count())
             End Sub)
    End Sub
    ' Align: two points on the selection, then the two points they go to.
    <Xunit.Fact>
    Public Sub Align_MovesTheSelectionOntoThePoints()
        OnUi(Sub()
                 Start()
                 Dim h As Long = Selected(3700, 3700, 3702, 3700)
                 Menu.btnAlign.PerformClick()
                 Click(3700, 3700) : Click(3702, 3700) : Click(3710, 3710) : Click(3710, 3712)
                 Xunit.Assert.Equal({New PointF(3710, 3710), New PointF(3710, 3712)}, Ends(h))
             End Sub)
    End Sub

    ' Align horizontal and vertical (engine commands 2002, 2003): two points on the selection; the
    ' line between them is turned level (or upright) about the first.
    <Xunit.Fact>
    Public Sub AlignHorizontalAndVertical_TurnTheSelectionLevelAndUpright()
        OnUi(Sub()
                 Start()
                 Dim h As Long = Selected(3600, 3600, 3603, 3604)
                 EngineCommand(2002)
                 Click(3600, 3600) : Click(3603, 3604)
                 Xunit.Assert.Equal({3600.0F, 3600.0F}, Ends(h).Select(Function(q) q.Y))
                 Xunit.Assert.Equal(5.0F, Math.Abs(P(h, 1).X - P(h, 0).X))
                 Menu.btnEscape.PerformClick()
                 Cad.SetSelected(h, True)
                 EngineCommand(2003)
                 Click(P(h, 0).X, P(h, 0).Y) : Click(P(h, 1).X, P(h, 1).Y)
                 Xunit.Assert.Equal({3600.0F, 3600.0F}, Ends(h).Select(Function(q) q.X))
                 Xunit.Assert.Equal(5.0F, Math.Abs(P(h, 1).Y - P(h, 0).Y))
             End Sub)
    End Sub

    ' Snap mid of two points (engine command 2231) adds a point halfway between the two clicks.
    <Xunit.Fact>
    Public Sub SnapMidOfTwoPoints_AddsThePointBetween()
        OnUi(Sub()
                 Start()
                 Dim lBefore As List(Of Long) = Live()
                 EngineCommand(2231)
                 Click(3900, 3900) : Click(3904, 3902)
                 Dim h As Long = Live().Except(lBefore).Single()
                 Xunit.Assert.Equal(2L, Cad.GetKind(h))
                 Xunit.Assert.Equal(New PointF(3902, 3901), P(h, 0))
             End Sub)
    End Sub

    ' Rotate by Units: the centre and a point, then the docker's length of arc at that point.
    <Xunit.Fact>
    Public Sub RotateByUnits_TurnsTheSelectionByTheArcLength()
        OnUi(Sub()
                 Start()
                 Dim h As Long = Selected(3805, 3800, 3808, 3800)
                 Menu.btnRotateUnits.PerformClick()
                 Click(3800, 3800) : Click(3800, 3810)
                 Xunit.Assert.True(Dock.fraRU.Visible)
                 UserClick(Dock.optRUDirection0)
                 Dock.txtRU.Text = "1"
                 Dock.cmdRUApply.PerformClick()
                 Xunit.Assert.Equal({New PointF(3804.975F, 3800.4992F), New PointF(3807.96F, 3800.7987F)}, Ends(h))
             End Sub)
    End Sub

    ' Object Settings: the docker's colour becomes the pen and the status bar's colour.
    <Xunit.Fact>
    Public Sub ObjectSettings_SetThePen()
        OnUi(Sub()
                 Start()
                 Menu.btnSettings.PerformClick()
                 Xunit.Assert.True(Dock.fraPR.Visible)
                 Dock.cboColorEdit.Color = Color.FromArgb(40, 50, 60)
                 Dock.cmdPRApply.PerformClick()
                 Xunit.Assert.Equal(Color.FromArgb(40, 50, 60), CType(Menu.sbColorEdit.EditValue, Color))
                 Dim h As Long = Line(3950, 3950, 3951, 3950)
                 Dim r, g, b As Long
                 Cad.GetColorRGB(h, r, g, b)
                 Xunit.Assert.Equal({40L, 50L, 60L}, {r, g, b})
                 Menu.sbColorEdit.EditValue = Color.Black
             End Sub)
    End Sub

    ' Selection filter (engine command 2214): after Reset, Apply selects what has the style chosen.
    <Xunit.Fact>
    Public Sub SelectionFilter_SelectsByStyle()
        OnUi(Sub()
                 Start()
                 Dim h As Long = Line(3970, 3950, 3971, 3950)
                 Cad.SetLineType(h, 47)
                 EngineCommand(2214)
                 Xunit.Assert.True(Dock.fraSF.Visible)
                 Dock.cmdSFReset.PerformClick()
                 Dock.cboSFStyle.SelectedIndex = 5
                 Dock.cmdSFApply.PerformClick()
                 Dim l As New List(Of Long), x As Long
                 Dim b As Boolean = Cad.FirstSelected(x)
                 While b
                     l.Add(x) : b = Cad.NextSelected(x)
                 End While
                 Dock.cmdSFReset.PerformClick()
                 Xunit.Assert.Equal({h}, l)
             End Sub)
    End Sub
    ' Pan Once: with it on, the drawing follows a drag of the mouse.
    <Xunit.Fact>
    Public Sub Pan_MovesTheViewWithTheMouse()
        OnUi(Sub()
                 Start()
                 Dim f As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                 Dim m As Action(Of String, MouseButtons, Integer) = Sub(s, b, x) GetType(Control).GetMethod(s, f).Invoke(Cad, {New MouseEventArgs(b, 0, x, 100, 0)})
                 Dim a() As Double = Zoom()
                 Menu.btnPan.Checked = True
                 m("OnMouseMove", MouseButtons.None, 100) : m("OnMouseDown", MouseButtons.Left, 100) : m("OnMouseMove", MouseButtons.Left, 200)
                 m("OnMouseUp", MouseButtons.Left, 200)
                 Menu.btnPan.Checked = False
                 Xunit.Assert.True(Zoom()(0) < a(0) AndAlso Zoom()(2) < a(2))
                 Xunit.Assert.Equal(a(2) - a(0), Zoom()(2) - Zoom()(0), 6)
             End Sub)
    End Sub

    ' Printing an article (licensed): the Articles page's Print previews it; Print there prints it.
    <Xunit.Fact>
    Public Sub HelpPrintArticle_PrintsItsPages()
        OnUi(Sub()
                 Start()
                 PatternEditor70.modPEGlobals.gbRetailMode = True
                 Dim sOut As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Printouts")
                 Dim iBefore As Integer = If(IO.Directory.Exists(sOut), IO.Directory.GetFiles(sOut).Length, 0)
                 Menu.btnHelp.PerformClick()
                 Dim f As PatternEditor70.frmHelp = PatternEditor70.My.MyProject.Forms.frmHelp
                 f.tabAll.SelectedTabPage = f.tabAll.TabPages(2)
                 Dim t As New Timer With {.Interval = 100}
                 AddHandler t.Tick, Sub()
                                        Dim v As Form = Application.OpenForms.OfType(Of DevExpress.XtraPrinting.PrintPreviewFormEx)().FirstOrDefault(Function(x) x.Visible)
                                        If v Is Nothing Then Exit Sub
                                        t.Dispose()
                                        Dim b As ToolStrip = v.Controls.OfType(Of ToolStrip)().First()
                                        For Each s As String In {"Print", "Close"}
                                            b.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = s).PerformClick()
                                        Next
                                    End Sub
                 t.Start()
                 f.tbPrint.PerformClick()
                 f.tbDone.PerformClick()
                 Xunit.Assert.True(IO.Directory.GetFiles(sOut).Length > iBefore)
             End Sub)
    End Sub

    Private Shared Function Picked() As List(Of Long)
        Dim l As New List(Of Long), x As Long
        Dim b As Boolean = Cad.FirstSelected(x)
        While b
            l.Add(x) : b = Cad.NextSelected(x)
        End While
        Return l
    End Function

    ' Measure X/Y (engine command 2138): the point measured shows its x and y in the docker.
    <Xunit.Fact>
    Public Sub MeasureXY_ShowsTheXAndYMeasured()
        OnUi(Sub()
                 Start()
                 EngineCommand(2138)
                 Xunit.Assert.True(Dock.fraMX.Visible)
                 Click(3, 4)
                 Xunit.Assert.Equal({"3", "4"}, {Dock.lblMSDist2.Text, Dock.lblMSDist3.Text})
                 Menu.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' Symbol create (engine command 1090): the selection becomes a symbol of the name typed, based
    ' at the point clicked; Select symbols (engine command 1067) then picks it by that name.
    <Xunit.Fact>
    Public Sub SymbolCreateThenSelectByName()
        OnUi(Sub()
                 Start()
                 Dim a As Long = Line(4500, 4500, 4502, 4500), b As Long = Line(4502, 4500, 4502, 4502)
                 Cad.SetSelected(a, True) : Cad.SetSelected(b, True)
                 Dim lBefore As List(Of Long) = Live()
                 EngineCommand(1090)
                 Click(4501, 4499)
                 Xunit.Assert.True(Dock.fraSymCreate.Visible)
                 Dock.txtSymCreate.Text = "CORNER"
                 Dock.cmdSymCreate.PerformClick()
                 Dim h As Long = Live().Except(lBefore).Single()
                 Xunit.Assert.False(Cad.IsValid(a))
                 Xunit.Assert.Equal("CORNER", Cad.GetSymbolName(h))
                 Xunit.Assert.Equal(New PointF(4501, 4499), P(h, 0))
                 Menu.btnEscape.PerformClick()
                 EngineCommand(1067)
                 Xunit.Assert.True(Dock.fraSymSelect.Visible)
                 Dock.txtSymSelect.Text = "CORNER"
                 Dock.cmdSymSelect.PerformClick()
                 Xunit.Assert.Equal({h}, Picked())
                 Menu.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' Save symbol (engine command 2228): the drawing is saved as a symbol file of the name typed,
    ' which Place Symbol then lists and places, with its lines, in a new drawing.
    <Xunit.Fact>
    Public Sub SaveSymbol_WritesTheSymbolFileThatPlaceSymbolPlaces()
        OnUi(Sub()
                 Start()
                 PatternEditor70.modPEGlobals.gbDrawingHasChanged = False
                 Menu.btnNew.PerformClick()
                 Line(0, 0, 2, 0) : Line(2, 0, 2, 1)
                 Dim sFile As String = ProgramFile("Symbols", "TAB.sym")
                 IO.File.Delete(sFile)
                 EngineCommand(2228)
                 Xunit.Assert.True(Dock.fraSY.Visible)
                 Dock.txtSY.Text = "TAB"
                 Dock.cmdSYApply.PerformClick()
                 Dim c As New CADEngine.NET.CADControl
                 c.LoadLAS(sFile)
                 Dim h As Long
                 c.First(h)
                 Xunit.Assert.Equal("TAB", c.GetSymbolName(h))
                 c.SelectAll() : c.ExplodeTool()
                 Dim l As New List(Of String), b As Boolean = c.First(h)
                 While b
                     Dim x0, y0, x1, y1 As Double
                     c.GetPoint(h, 0, x0, y0) : c.GetPoint(h, 1, x1, y1)
                     If c.IsValid(h) AndAlso c.GetKind(h) = PatternEditor70.Constants.objLines Then l.Add(FormattableString.Invariant($"{x0},{y0} {x1},{y1}"))
                     b = c.Next(h)
                 End While
                 Xunit.Assert.Equal({"0,0 2,0", "2,0 2,1"}, l)
                 PatternEditor70.modPEGlobals.gbDrawingHasChanged = False
                 Menu.btnNew.PerformClick()
                 Menu.btnPlaceSymbol.PerformClick()
                 Dock.cboYP.SelectedItem = "TAB"
                 Dock.txtYPCopies.Text = "1"
                 If Dock.optYPDirection0.Enabled Then UserClick(Dock.optYPDirection0)
                 Dock.cmdYPApply.PerformClick()
                 Dim lBefore As List(Of Long) = Live()
                 Click(50, 50)
                 h = Live().Except(lBefore).Single()
                 Xunit.Assert.Equal("TAB", Cad.GetSymbolName(h))
                 Xunit.Assert.Equal(New PointF(50, 50), P(h, 0))
                 Dim a(3) As Double
                 Cad.GetEntityExtents(h, a(0), a(1), a(2), a(3))
                 Xunit.Assert.Equal({50.0, 50.0, 52.0, 51.0}, a.Select(Function(v) Math.Round(v, 6)))
                 Menu.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' Reverse selection (engine command 1066): what was selected is let go and the rest is picked.
    <Xunit.Fact>
    Public Sub ReverseSelection_PicksTheOthers()
        OnUi(Sub()
                 Start()
                 Dim a As Long = Line(4600, 4600, 4602, 4600)
                 Cad.SetSelected(a, True)
                 EngineCommand(1066)
                 Xunit.Assert.Equal(Live().Where(Function(h) h <> a), Picked())
                 Menu.btnEscape.PerformClick()
             End Sub)
    End Sub
End Class
