Imports System.Reflection
Imports Xunit

' Full screen (with its open, change and number pad dialogs), the report editor and the help
' centre of 003, each run as a user runs it: the start, a passed licence check (set by the test),
' the Classic interface, a skirt drafted, then the job's buttons.
Public Class FullScreenReportHelpTests

    ' The entities of a drawing as "kind:x,y;x,y..." lines, in order.
    Private Shared Function frEntities(cad As CADEngine.NET.CADControl) As List(Of String)
        ' Each entry is built from the entity's kind, a colon, then up to four points as "x,y;".
        ' Reading stops at the first index for which GetPoint returns False, so a two-point entity
        ' yields two pairs. For example, a kind-1 entity from (0,-30) to (10,-30) becomes
        ' "1:0,-30;10,-30;". An empty drawing makes First return False, and the list comes back
        ' empty.
        Dim lst As New List(Of String)
        Dim h As Long
        Dim ok As Boolean = cad.First(h)
        While ok
            Dim s As String = cad.GetKind(h) & ":"
            Dim x, y As Double
            For i As Integer = 0 To 3
                If Not cad.GetPoint(h, i, x, y) Then Exit For
                ' Rounding to three places with the invariant culture keeps the text the same on
                ' any machine. A value such as 2.50049 prints as "2.5", and a comma never stands
                ' for the decimal point, so the asserts can compare exact strings.
                s &= Math.Round(x, 3).ToString(Globalization.CultureInfo.InvariantCulture) & "," & Math.Round(y, 3).ToString(Globalization.CultureInfo.InvariantCulture) & ";"
            Next
            lst.Add(s)
            ' Next moves h on to the following entity and returns False after the last one, which
            ' ends the walk in drawing order.
            ok = cad.Next(h)
        End While
        Return lst
    End Function

    ' Selects the folders of sPath one after the other in frmOpen's tree, as a user opens them.
    Private Shared Sub frOpenFolder(tv As TreeView, sPath As String)
        ' The walk starts at the top node tagged "Computer". First throws if there is none, so the
        ' dialog's tree must already be filled.
        Dim n As TreeNode = tv.Nodes.Cast(Of TreeNode)().First(Function(x) CStr(x.Tag) = "Computer")
        tv.SelectedNode = n
        Do
            ' At each level it picks the child whose tag is the longest prefix of sPath. This
            ' makes a deeper folder win over a shorter one that only shares its start. If no
            ' child's tag is a prefix, First throws and the test fails here.
            n = n.Nodes.Cast(Of TreeNode)().Where(Function(x) sPath.StartsWith(CStr(x.Tag))).OrderByDescending(Function(x) CStr(x.Tag).Length).First()
            tv.SelectedNode = n
            ' Each node is selected in turn and DoEvents runs after it. The dialog then handles
            ' every step as if a user had clicked it, which may fill in the next level's children
            ' before the loop reads them.
            Application.DoEvents()
        Loop Until CStr(n.Tag).TrimEnd("/"c) = sPath.TrimEnd("/"c)
    End Sub

    ''' <summary>
    ''' Gives one point of entity h as "x,y", rounded and formatted as in frEntities, so the result
    ''' can be checked against the same kind of literal.
    ''' </summary>
    Private Shared Function frPoint(cad As CADEngine.NET.CADControl, h As Long, i As Integer) As String
        Dim x, y As Double
        cad.GetPoint(h, i, x, y)
        Return Math.Round(x, 3).ToString(Globalization.CultureInfo.InvariantCulture) & "," & Math.Round(y, 3).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Shared Sub frSelect(cad As CADEngine.NET.CADControl, ParamArray h() As Long)
        ' Clearing the selection first makes the next toolbar command act only on the handles
        ' passed in. With no handles, nothing is left selected.
        cad.DeSelectAll()
        For Each x As Long In h
            cad.SetSelected(x, True)
        Next
    End Sub

    ' Job 4: the drafted skirt in full screen, each tool on the toolbar, the open, change and number
    ' pad dialogs, select by colour, then Save (a .las that loads back the same) and the DXF export.
    <Fact>
    Public Sub frFullScreenToolsOpenChangeSaveAndDXF()
        ' The test collects one labelled line per step in lst and asserts on it only after tsRun
        ' returns. A failing assert can then print every step through sAll.
        Dim sDir As String = tsNewFolder()
        Dim lst As New List(Of String)
        Dim lstSaved As New List(Of String), lstLoaded As New List(Of String)
        ' A drawing of one line to open into the pattern set.
        Dim sPiece As String = IO.Path.Combine(sDir, "Drawings", "Piece.las")
        ' The piece's folder is created before the drawing is saved, since SaveLAS is handed a
        ' path inside it.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(sPiece))
        Using c As New CADEngine.NET.CADControl()
            c.AddLine(0, 0, 4, 0)
            ' A drawing holding only the line (0,0)-(4,0) is saved, so the later open step can be
            ' recognised by its last point ending in ",0;".
            c.SaveLAS(sPiece)
        End Using
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmSkirts.tbFullScreen.PerformClick() : Application.DoEvents()
                        Dim fs As ElraDor.frmFullScreen = F.frmFullScreen
                        Dim cad As CADEngine.NET.CADControl = fs.CADAll
                        ' The count of entities already in the set is recorded so the first assert
                        ' can require the drafted skirt to be present (count above 0).
                        lst.Add("full screen " & fs.Visible & " pieces' entities " & frEntities(cad).Count)
                        ' Line and arc.
                        fs.tbLI.PerformClick() : cad.SetXYPoint(0, -30) : cad.SetXYPoint(10, -30) : Application.DoEvents()
                        ' The new line's handle is kept in hL for the move-point step. The arc's
                        ' handle is kept in hA in the same way.
                        Dim hL As Long = cad.GetLastHandle()
                        lst.Add("line " & frEntities(cad).Last())
                        fs.tbAR.PerformClick() : cad.SetXYPoint(0, -40) : cad.SetXYPoint(5, -35) : cad.SetXYPoint(10, -40) : Application.DoEvents()
                        Dim hA As Long = cad.GetLastHandle()
                        lst.Add("arc " & frEntities(cad).Last())
                        ' Flip the arc about its middle, across then up and down.
                        frSelect(cad, hA) : fs.tbFH.PerformClick() : Application.DoEvents()
                        lst.Add("flip H " & frPoint(cad, hA, 1))
                        frSelect(cad, hA) : fs.tbFV.PerformClick() : Application.DoEvents()
                        lst.Add("flip V " & frPoint(cad, hA, 0))
                        ' Move the line's end point.
                        fs.tbMP.PerformClick() : cad.SetXYPoint(10, -30) : cad.SetXYPoint(12, -28) : Application.DoEvents()
                        lst.Add("move point " & frPoint(cad, hL, 1))
                        ' Measure a distance and an angle.
                        fs.tbMS.PerformClick() : cad.SetXYPoint(0, -50) : cad.SetXYPoint(3, -46) : Application.DoEvents()
                        ' TotalDist is a private field, so it is read through reflection. From
                        ' (0,-50) to (3,-46) the offsets are 3 and 4, and the distance is
                        ' sqrt(9+16) = 5, which the "measure 5" assert expects.
                        lst.Add("measure " & CDbl(GetType(ElraDor.frmFullScreen).GetField("TotalDist", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(fs)))
                        ' Enter ends the measure before the angle tool starts. The three angle
                        ' clicks then go to the new tool.
                        cad.ProcessEnterKey() : Application.DoEvents()
                        ' The clicks make a vertical leg (0,-50) to (0,-55), then a horizontal leg
                        ' to (5,-55), so the command line should read a right angle.
                        fs.tbMA.PerformClick() : cad.SetXYPoint(0, -50) : cad.SetXYPoint(0, -55) : cad.SetXYPoint(5, -55) : Application.DoEvents()
                        lst.Add("angle " & fs.lblCmd.Text)
                        ' Intersect: a line crossed by another, its right part taken off.
                        cad.AddLine(0, -80, 10, -80) : Dim hT As Long = cad.GetLastHandle()
                        cad.AddLine(5, -85, 5, -75)
                        ' The horizontal line at y = -80 is crossed by the vertical line at x = 5,
                        ' and the click at (8,-80) picks its right part. The assert only requires
                        ' hT's ends to differ from the original (0,-80) and (10,-80).
                        fs.tbIN.PerformClick() : cad.SetXYPoint(8, -80) : cad.ProcessEnterKey() : Application.DoEvents()
                        lst.Add("intersect " & frPoint(cad, hT, 0) & ";" & frPoint(cad, hT, 1))
                        ' Align the arc's ends onto a vertical target.
                        frSelect(cad, hA) : fs.tbAL.PerformClick()
                        ' After the flips, the arc's ends sit at (0,-35) and (10,-35). These two
                        ' clicks pick those source points, and the last two give the vertical
                        ' target from (20,-60) to (20,-70).
                        cad.SetXYPoint(0, -35) : cad.SetXYPoint(10, -35) : cad.SetXYPoint(20, -60) : cad.SetXYPoint(20, -70) : Application.DoEvents()
                        lst.Add("align " & frPoint(cad, hA, 0) & ";" & frPoint(cad, hA, 2))
                        ' Group the line and the arc, then ungroup them.
                        Dim n0 As Integer = frEntities(cad).Count
                        frSelect(cad, hA, hL) : fs.tbGP.PerformClick() : Application.DoEvents()
                        lst.Add("group " & (n0 - frEntities(cad).Count) & " " & frEntities(cad).Last())
                        ' The group is the last entity, so its handle is selected for the ungroup
                        ' command.
                        frSelect(cad, cad.GetLastHandle()) : fs.tbGX.PerformClick() : Application.DoEvents()
                        ' Skip(n0 - 2) shows the last two entries, where the two members should
                        ' reappear after ungrouping.
                        lst.Add("ungroup " & (frEntities(cad).Count - n0) & " " & String.Join(" ", frEntities(cad).Skip(n0 - 2)))
                        ' Construction points and zooms.
                        Dim bCP As Boolean = cad.GetConstructionPoint()
                        fs.tbCP.PerformClick() : Application.DoEvents()
                        lst.Add("construction points " & (cad.GetConstructionPoint() <> bCP))
                        Dim a0, b0, a1, b1, w As Double
                        ' w is the width of the starting view. Zoom in must narrow it. Two
                        ' zoom-outs must widen it past w. Zoom all must return to w within 0.001,
                        ' so the starting view is expected to already be the full-extents view.
                        cad.GetCurrentZoom(a0, b0, a1, b1) : w = a1 - a0
                        fs.tbZI.PerformClick() : cad.GetCurrentZoom(a0, b0, a1, b1)
                        lst.Add("zoom in " & (a1 - a0 < w))
                        fs.tbZO.PerformClick() : fs.tbZO.PerformClick() : cad.GetCurrentZoom(a0, b0, a1, b1)
                        lst.Add("zoom out " & (a1 - a0 > w))
                        fs.tbZA.PerformClick() : cad.GetCurrentZoom(a0, b0, a1, b1)
                        lst.Add("zoom all " & (Math.Abs(a1 - a0 - w) < 0.001))
                        ' Colour and width of the last entity, then everything of its colour.
                        Dim hC As Long = cad.GetLastHandle()
                        frSelect(cad, hC) : fs.tbCH.PerformClick() : Application.DoEvents()
                        F.frmChange.cboColorEdit.EditValue = Color.Red
                        F.frmChange.btnWidth2.Checked = True
                        ' The colour and width are set on the change dialog before Apply, so both
                        ' go out in one apply. Red must read back as 255,0,0.
                        F.frmChange.btnApply.PerformClick() : Application.DoEvents()
                        Dim r, g, b As Long
                        cad.GetColorRGB(hC, r, g, b)
                        lst.Add("change " & r & "," & g & "," & b)
                        frSelect(cad, hC) : fs.tbColor.PerformClick() : Application.DoEvents()
                        ' After the change, only one entity in the set is red, so selecting by its
                        ' colour must select exactly 1.
                        lst.Add("select by colour " & cad.GetSelectionCount())
                        ' The number pad types a line's length into the command line; Enter draws it.
                        fs.tbNumbers.PerformClick() : Application.DoEvents()
                        ' The number pad is opened before the line tool takes its first point at
                        ' (0,-90). The pad's buttons then type into the command line instead of
                        ' placing points.
                        fs.tbLI.PerformClick() : cad.SetXYPoint(0, -90) : Application.DoEvents()
                        F.frmTouchMode.btn2.PerformClick() : F.frmTouchMode.btnDecimal.PerformClick() : F.frmTouchMode.btn5.PerformClick()
                        lst.Add("number pad " & fs.lblCmd.Text)
                        fs.tbEnter.PerformClick() : Application.DoEvents()
                        Dim dLen As Double
                        cad.EntityLength(cad.GetLastHandle(), dLen)
                        lst.Add("typed line " & cad.GetKind(cad.GetLastHandle()) & " " & Math.Round(dLen, 3))
                        ' Open a .las into the set.
                        Dim nBefore As Integer = frEntities(cad).Count
                        ' The dialog handler is assigned before the Open button is clicked,
                        ' because the button is what raises the dialog. Set afterwards, it would
                        ' not act on this dialog.
                        tsOnDialog = Sub(dlg As Form)
                                         Dim fo As ElraDor.frmOpen = dlg
                                         frOpenFolder(fo.TreeView, IO.Path.GetDirectoryName(sPiece))
                                         ' Only Piece.las is selected before Open, so exactly one
                                         ' entity is expected to be added, and its last point is
                                         ' (4,0).
                                         fo.lvwFiles.Items.Cast(Of ListViewItem)().First(Function(li) li.Text = "Piece.las").Selected = True
                                         fo.btnOpen.PerformClick()
                                     End Sub
                        fs.tbFO.PerformClick() : Application.DoEvents()
                        lst.Add("open " & (frEntities(cad).Count - nBefore) & " " & frEntities(cad).Last())
                        ' Save and DXF.
                        lstSaved = frEntities(cad)
                        tsClick(fs.lblSave)
                        tsClick(fs.btnDXF)
                        ' Done goes back to the skirt.
                        fs.tbDone.PerformClick() : Application.DoEvents()
                        ' Done is expected to set the form flag back to frmSkirts and show the
                        ' skirt form again.
                        lst.Add("done " & ElraDor.modGlobals.gsFormFlag & " " & F.frmSkirts.Visible)
                    End Sub, bClassic:=True, iGarment:=8)
        lst.Add(String.Join(" / ", tsShown))
        ' The saved drawing is loaded outside the program's forms, in a separate control. If the
        ' file is absent, lstLoaded stays empty and the equality assert fails along with the
        ' existence assert.
        Dim sLas As String = IO.Path.Combine(sDir, "Contents", "FullScreen.las")
        If IO.File.Exists(sLas) Then
            Using c As New CADEngine.NET.CADControl()
                c.LoadLAS(sLas)
                lstLoaded = frEntities(c)
            End Using
        End If
        Dim sDXF As String = IO.Path.Combine(sDir, "Contents", "Pattern_Skirt.DXF")
        Dim sAll As String = String.Join(vbLf, lst)
        ' The first entry must read "full screen True", and its last word, the entity count, must
        ' be above zero.
        Assert.True(lst(0).StartsWith("full screen True") AndAlso CInt(lst(0).Split(" "c).Last()) > 0, sAll)
        Assert.Contains("line 1:0,-30;10,-30;", lst)
        Assert.Contains("arc 8:0,-40;5,-35;10,-40;", lst)
        Assert.Contains("flip H 5,-40", lst)
        Assert.Contains("flip V 10,-35", lst)
        Assert.Contains("move point 12,-28", lst)
        Assert.Contains("measure 5", lst)
        Assert.Contains("angle Angle: 90 deg.", lst)
        Assert.True(lst.Any(Function(x) x.StartsWith("intersect ") AndAlso x <> "intersect 0,-80;10,-80"), sAll)
        Assert.Contains("align 20,-70;20,-60", lst)
        Assert.True(lst.Any(Function(x) x.StartsWith("group 1 14:")), sAll)
        Assert.True(lst.Any(Function(x) x.StartsWith("ungroup 0 ")), sAll)
        Assert.Contains("construction points True", lst)
        Assert.Contains("zoom in True", lst)
        Assert.Contains("zoom out True", lst)
        Assert.Contains("zoom all True", lst)
        Assert.Contains("change 255,0,0", lst)
        Assert.Contains("select by colour 1", lst)
        Assert.Contains("number pad 2.5", lst)
        Assert.Contains("typed line 1 2.5", lst)
        Assert.True(lst.Any(Function(x) x.StartsWith("open 1 1:") AndAlso x.EndsWith(",0;")), sAll)
        Assert.Contains("done frmSkirts True", lst)
        Assert.True(IO.File.Exists(sLas), sAll)
        Assert.Equal(lstSaved, lstLoaded)
        ' The colour change must reach the file. Some line must start with "ENT", a tab and "8",
        ' and hold the tab-separated fields 255,0,0, 0 and 3.
        Assert.Contains(IO.File.ReadAllLines(sLas), Function(l) l.StartsWith("ENT" & vbTab & "8" & vbTab) AndAlso l.Contains(vbTab & "255,0,0" & vbTab & "0" & vbTab & "3" & vbTab))
        Assert.True(IO.File.Exists(sDXF), sAll)
        Assert.Contains("ENTITIES", IO.File.ReadAllText(sDXF))
        Assert.Empty(tsShown)
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' Full screen's Open lists pictures beside the drawings: a shipped picture opened is added to
    ' the set as a picture.
    <Fact>
    Public Sub frFullScreenOpensAPicture()
        ' lst gets two numbers: how many entities the open added, and the kind of the last one.
        Dim sDir As String = tsNewFolder(), lst As New List(Of Integer)
        tsRun(sDir, Sub()
                        ElraDor.My.MyProject.Forms.frmSkirts.tbFullScreen.PerformClick() : Application.DoEvents()
                        Dim cad As CADEngine.NET.CADControl = ElraDor.My.MyProject.Forms.frmFullScreen.CADAll
                        Dim n As Integer = frEntities(cad).Count
                        tsOnDialog = Sub(dlg As Form)
                                         Dim fo As ElraDor.frmOpen = dlg
                                         ' The picture is looked for in Drawings\Images under the
                                         ' test folder, where the file "Classic Shirt.png" is
                                         ' expected to be listed.
                                         frOpenFolder(fo.TreeView, IO.Path.Combine(sDir, "Drawings", "Images"))
                                         fo.lvwFiles.Items.Cast(Of ListViewItem)().First(Function(li) li.Text = "Classic Shirt.png").Selected = True
                                         fo.btnOpen.PerformClick()
                                     End Sub
                        ElraDor.My.MyProject.Forms.frmFullScreen.tbFO.PerformClick() : Application.DoEvents()
                        lst.Add(frEntities(cad).Count - n)
                        lst.Add(cad.GetKind(cad.GetLastHandle()))
                    End Sub, bClassic:=True, iGarment:=8)
        ' Exactly one entity must be added, and its kind must equal KIND_BITMAP.
        Assert.Equal({1, CInt(CADEngine.NET.Kind.KIND_BITMAP)}, lst)
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' Job 4's clicks in full screen: each click on the drawing gives the tool one point, so two
    ' clicks with the line tool draw one line, also after a length typed into the command line and
    ' sent with Enter; the distance measured between two clicks stays on the command line after
    ' the second.
    <Fact>
    Public Sub frFullScreenEachClickPlacesOnePoint()
        Dim lst As New List(Of String)
        tsRun(tsNewFolder(), Sub()
                                 Dim F = ElraDor.My.MyProject.Forms
                                 F.frmSkirts.tbFullScreen.PerformClick() : Application.DoEvents()
                                 Dim fs As ElraDor.frmFullScreen = F.frmFullScreen
                                 Dim cad As CADEngine.NET.CADControl = fs.CADAll
                                 ' OnMouseDown and OnMouseUp are protected members of Control, so
                                 ' they are called through reflection on the CAD control. This
                                 ' gives it a real left click at pixel (x, 5), not a point set
                                 ' directly through SetXYPoint.
                                 Dim click As Action(Of Integer) = Sub(x)
                                                                       For Each sEvent As String In {"OnMouseDown", "OnMouseUp"}
                                                                           GetType(Control).GetMethod(sEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cad, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, 5, 0)})
                                                                       Next
                                                                   End Sub
                                 Dim n As Integer = frEntities(cad).Count
                                 ' Two clicks at pixels 5 and 45 with the line tool must add one
                                 ' entity. A count above 1 would mean a click placed more than one
                                 ' point.
                                 fs.tbLI.PerformClick() : click(5) : click(45) : Application.DoEvents()
                                 lst.Add("line " & (frEntities(cad).Count - n) & " " & cad.GetKind(cad.GetLastHandle()))
                                 fs.tbLI.PerformClick() : click(5)
                                 ' A "3" and then Enter are sent as key events after one click.
                                 ' The next line drawn by two clicks must still add exactly one
                                 ' entity, so typed input must not leave extra points behind.
                                 GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cad, New Object() {New KeyPressEventArgs("3"c)})
                                 GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cad, New Object() {New KeyEventArgs(Keys.Enter)})
                                 n = frEntities(cad).Count
                                 fs.tbLI.PerformClick() : click(5) : click(45) : Application.DoEvents()
                                 lst.Add("line after typed " & (frEntities(cad).Count - n))
                                 fs.tbMS.PerformClick() : click(5) : click(45) : Application.DoEvents()
                                 ' After two measure clicks, the command line must still start
                                 ' with "Segment: ".
                                 lst.Add(fs.lblCmd.Text)
                             End Sub, bClassic:=True, iGarment:=8)
        Assert.Equal({"line 1 1", "line after typed 1"}, lst.Take(2))
        Assert.StartsWith("Segment: ", lst(2))
    End Sub

    ' Full screen's right-click menu (the CAD control's own, with no tool running): Zoom In
    ' narrows the view and Zoom All brings the whole set back.
    <Fact>
    Public Sub frFullScreenMenuZooms()
        ' w(0) is the view width before any menu item, w(1) after Zoom In and w(2) after Zoom All.
        Dim w(2) As Double
        tsRun(tsNewFolder(), Sub()
                                 ElraDor.My.MyProject.Forms.frmSkirts.tbFullScreen.PerformClick() : Application.DoEvents()
                                 Dim cad As CADEngine.NET.CADControl = ElraDor.My.MyProject.Forms.frmFullScreen.CADAll
                                 ' CommandMenu is a non-public method of the control, reached
                                 ' through reflection. It returns the ContextMenuStrip whose items
                                 ' are then clicked by their text.
                                 Dim m As ContextMenuStrip = CType(GetType(CADEngine.NET.CADControl).GetMethod("CommandMenu", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cad, Nothing), ContextMenuStrip)
                                 For i As Integer = 0 To 2
                                     ' For i = 0 nothing is clicked and the starting width is
                                     ' recorded. The empty first entry of the text array is
                                     ' therefore never looked up.
                                     If i > 0 Then m.Items.Cast(Of ToolStripItem)().First(Function(x) x.Text = {"", "Zoom In", "Zoom All"}(i)).PerformClick() : Application.DoEvents()
                                     Dim a0, b0, a1, b1 As Double
                                     cad.GetCurrentZoom(a0, b0, a1, b1)
                                     w(i) = a1 - a0
                                 Next
                             End Sub, bClassic:=True, iGarment:=8)
        Assert.True(w(1) < w(0), "Zoom In kept the width " & w(1))
        ' Zoom All must give back the starting width to six decimal places, so the first view is
        ' expected to show the whole set.
        Assert.Equal(w(0), w(2), 6)
    End Sub

    ' A drag across the whole drafted skirt in full screen selects it; the status bar shows the
    ' lengths of its lines, arcs and ellipses, each counted once (labels and symbols add none).
    <Fact>
    Public Sub frFullScreenDragSelectionMeasuresEachLengthOnce()
        Dim sShown As String = "", dSum As Double
        tsRun(tsNewFolder(), Sub()
                                 Dim F = ElraDor.My.MyProject.Forms
                                 F.frmSkirts.tbFullScreen.PerformClick() : Application.DoEvents()
                                 Dim cad As CADEngine.NET.CADControl = F.frmFullScreen.CADAll
                                 ' Zoom all runs before the drag so the whole drafted skirt fits
                                 ' inside the control. A drag from pixel (1,1) to one pixel short
                                 ' of the far corner then covers all of it.
                                 F.frmFullScreen.tbZA.PerformClick() : Application.DoEvents()
                                 ' The drag is a down, a move and an up, sent through reflection
                                 ' in that order. Each one is a protected Control method, and the
                                 ' move carries the far corner so the window spans the control.
                                 For Each a As Object() In {New Object() {"OnMouseDown", 1, 1}, New Object() {"OnMouseMove", cad.Width - 1, cad.Height - 1}, New Object() {"OnMouseUp", cad.Width - 1, cad.Height - 1}}
                                     GetType(Control).GetMethod(CStr(a(0)), BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cad, New Object() {New MouseEventArgs(MouseButtons.Left, 1, CInt(a(1)), CInt(a(2)), 0)})
                                 Next
                                 Application.DoEvents()
                                 Dim h As Long
                                 Dim ok As Boolean = cad.FirstSelected(h)
                                 While ok
                                     Dim d As Double
                                     ' Only entities whose kind is one of objLines, objCircles or
                                     ' objArcs, and whose length EntityLength returns, are added
                                     ' up. Other selected kinds contribute nothing to the expected
                                     ' sum.
                                     If {ElraDor.modConstants.objLines, ElraDor.modConstants.objCircles, ElraDor.modConstants.objArcs}.Contains(CInt(cad.GetKind(h))) AndAlso cad.EntityLength(h, d) Then dSum += d
                                     ok = cad.NextSelected(h)
                                 End While
                                 ' What full screen's selection handler runs (frmFullScreen.CADAll_OnSelectObject).
                                 ElraDor.modMarkings.GetSelectedLengths()
                                 sShown = F.frmMain.sbShowMeas.Caption
                             End Sub, bClassic:=True, iGarment:=8)
        Assert.True(dSum > 10, "The drag measured " & dSum)
        ' The status bar caption must start with the same sum rounded to three places, followed by
        ' a space. A length counted twice would change the number.
        Assert.StartsWith(Math.Round(dSum, 3).ToString() & " ", sShown)
    End Sub

    Private Shared Function frAllControls(c As Control) As IEnumerable(Of Control)
        ' Returns each child and then all of its descendants, depth first, so controls nested in
        ' panels of the dialog are found too.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(frAllControls(x)))
    End Function

    ' Types a full file name into the open-file dialog and presses its Open button.
    Private Shared Sub frChooseFile(dlg As Form, sFile As String)
        ' The first combo box that is not a DropDownList is taken as the file-name box. A
        ' DropDownList box cannot be typed into.
        Dim cbo As ComboBox = frAllControls(dlg).OfType(Of ComboBox)().First(Function(x) x.DropDownStyle <> ComboBoxStyle.DropDownList)
        cbo.Text = sFile
        ' The Open button is matched with its ampersand removed, so a mnemonic such as "&Open"
        ' still matches.
        frAllControls(dlg).OfType(Of Button)().First(Function(x) x.Text.Replace("&", "") = "Open").PerformClick()
    End Sub

    Private Shared Function frPrintouts() As Integer
        ' Counts the .png files in the Printouts folder beside the test program, or 0 when the
        ' folder does not exist. The tests compare this count before and after printing to prove a
        ' print was made.
        Dim s As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Printouts")
        Return If(IO.Directory.Exists(s), IO.Directory.GetFiles(s, "*.png").Length, 0)
    End Function

    ' Job 9: the home screen's Report button, a page opened into the editor, saved as RTF, PDF and
    ' DOCX next to it, and printed.
    <Fact>
    Public Sub frReportEditorOpenSaveAndPrint()
        Dim sDir As String = tsNewFolder()
        Dim lst As New List(Of String)
        Dim sPage As String = IO.Path.Combine(sDir, "Summaries", "Skirts", "Garden Skirt.htm")
        ' WriteAllText does not create folders, so this relies on Summaries\Skirts already
        ' existing in the test folder.
        IO.File.WriteAllText(sPage, "<html><body><h1>Garden Skirt</h1><p>Flared skirt with side pockets.</p></body></html>")
        Dim nPrinted As Integer = frPrintouts()
        Dim sText As String = "", sText2 As String = ""
        Dim sPage2 As String = IO.Path.Combine(sDir, "Summaries", "Skirts", "Town Skirt.htm")
        IO.File.WriteAllText(sPage2, "<html><body><p>Straight skirt with a back vent.</p></body></html>")
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmWelcome.btnReport.PerformClick() : Application.DoEvents()
                        ' After the Report button, the report form must be visible, and the form
                        ' flag is recorded beside it.
                        lst.Add("report " & F.frmReport.Visible & " " & ElraDor.modGlobals.gsFormFlag)
                        tsOnDialog = Sub(dlg As Form)
                                         frChooseFile(dlg, sPage)
                                     End Sub
                        F.frmReport.btnOpen.PerformClick() : Application.DoEvents()
                        sText = F.frmReport.rtfEdit.Text
                        ' Each save is clicked and its events are processed before the next, so
                        ' the RTF, PDF and DOCX are each written next to the opened page under its
                        ' base name.
                        F.frmReport.btnSaveRTF.PerformClick() : Application.DoEvents()
                        F.frmReport.btnSavePDF.PerformClick() : Application.DoEvents()
                        F.frmReport.btnSaveDOCX.PerformClick() : Application.DoEvents()
                        F.frmReport.btnPrint.PerformClick() : Application.DoEvents()
                        F.frmReport.btnDone.PerformClick() : Application.DoEvents()
                        lst.Add("done " & ElraDor.modGlobals.gsFormFlag)
                        ' A page handed to the editor to load, as the catalog and the charts do.
                        ElraDor.modGlobals.gsReportName = sPage2 : ElraDor.modGlobals.gsFooter = "Town Skirt"
                        ElraDor.modGlobals.gsFormFlag = "frmReport"
                        ElraDor.modStartUp.ShowForm("frmReport") : Application.DoEvents()
                        sText2 = F.frmReport.rtfEdit.Text
                        F.frmReport.btnSaveDOCX.PerformClick() : Application.DoEvents()
                    End Sub, bClassic:=True)
        ' sBase is the opened page's path without ".htm". The three saved files are expected at
        ' sBase with .rtf, .pdf and .docx.
        Dim sBase As String = IO.Path.Combine(sDir, "Summaries", "Skirts", "Garden Skirt")
        lst.Add("text " & sText)
        lst.Add(String.Join(" / ", tsShown))
        ' The names of the files in the page's folder are added to lst only for the failure
        ' messages.
        lst.Add(String.Join(",", IO.Directory.GetFiles(IO.Path.GetDirectoryName(sBase))))
        Dim sAll As String = String.Join(vbLf, lst)
        Assert.True(sText.Contains("Flared skirt with side pockets"), sAll)
        Assert.True(IO.File.Exists(sBase & ".rtf"), sAll)
        Assert.Contains("Flared skirt with side pockets", IO.File.ReadAllText(sBase & ".rtf"))
        Assert.True(IO.File.Exists(sBase & ".pdf"), sAll)
        ' A PDF file begins with the bytes "%PDF", which is checked as text.
        Assert.StartsWith("%PDF", IO.File.ReadAllText(sBase & ".pdf"))
        Assert.True(IO.File.Exists(sBase & ".docx"), sAll)
        Using rtf As New DevExpress.XtraRichEdit.RichEditControl()
            ' The DOCX is read back with a separate RichEditControl as OpenXml. Its text must hold
            ' the page's paragraph, not just exist as a file.
            rtf.LoadDocument(sBase & ".docx", DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
            Assert.Contains("Flared skirt with side pockets", rtf.Text)
        End Using
        Assert.Contains("Preview", tsShown)
        Assert.Contains("done frmWelcome", lst)
        Assert.True(sText2.Contains("Straight skirt with a back vent"), sAll)
        ' For the second page, ChangeExtension turns "Town Skirt.htm" into "Town Skirt.docx" in
        ' the same folder.
        Assert.True(IO.File.Exists(IO.Path.ChangeExtension(sPage2, ".docx")), sAll)
        Assert.True(frPrintouts() > nPrinted, sAll)
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' In evaluation mode the home screen's Report button opens the editor on the sample summary.
    <Fact>
    Public Sub frReportEditorShowsTheSampleInEvaluation()
        Dim sDir As String = tsNewFolder()
        Dim sText As String = ""
        tsRun(sDir, Sub()
                        ElraDor.My.MyProject.Forms.frmWelcome.btnReport.PerformClick() : Application.DoEvents()
                        sText = ElraDor.My.MyProject.Forms.frmReport.rtfEdit.Text
                    End Sub, iStart:=tsStart.Evaluation)
        ' Under the Evaluation start, the editor's text must hold "Style Summary: Sample" without
        ' any file being chosen.
        Assert.Contains("Style Summary: Sample", sText)
    End Sub

    Private Shared Function frNode(tv As TreeView, sText As String) As TreeNode
        ' all is declared as Nothing first so the lambda on the next line can call itself by name.
        Dim all As Func(Of TreeNodeCollection, IEnumerable(Of TreeNode)) = Nothing
        ' The walk is pre-order: each node comes before its children. First then returns the
        ' earliest node with the given text, or throws when none matches.
        all = Function(nc) nc.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(all(n.Nodes)))
        Return all(tv.Nodes).First(Function(n) n.Text = sText)
    End Function

    Private Shared Function frFirstLeaf(tv As TreeView) As TreeNode
        ' Follows the first child down to a node with no children. The tree must hold at least one
        ' node, or Nodes(0) throws.
        Dim n As TreeNode = tv.Nodes(0)
        While n.Nodes.Count > 0
            n = n.Nodes(0)
        End While
        Return n
    End Function

    ' Opens tab iTab of the help centre h, selects the first topic of tv and tells whether page sPage
    ' holds its name.
    Private Shared Function frHelpTopic(h As ElraDor.frmHelp, iTab As Integer, tv As TreeView, sPage As String) As Boolean
        ' The tab is switched and its events processed before the tree is read, so the tree is
        ' filled for that tab.
        h.tabAll.SelectedTabPageIndex = iTab : Application.DoEvents()
        Dim n As TreeNode = frFirstLeaf(tv)
        tv.SelectedNode = n : Application.DoEvents()
        ' The page file is read from disk after the selection, and the check is only that it
        ' contains the selected node's text.
        Return frRead(sPage).Contains(n.Text)
    End Function

    Private Shared Function frRead(sFile As String) As String
        ' A missing file gives the text "(missing)" instead of throwing. The Contains checks then
        ' simply fail, and the failure message still prints.
        Return If(IO.File.Exists(sFile), IO.File.ReadAllText(sFile), "(missing)")
    End Function

    ' Job 10: the home screen's Help button, a topic of the contents, index, settings and sewing
    ' glossary pages, an article, a video through the player, printing, and the support ticket,
    ' which falls back to TechSupport.txt as no mail server can be reached.
    <Fact>
    Public Sub frHelpCentrePagesVideoPrintAndTicket()
        Dim sDir As String = tsNewFolder()
        Dim lst As New List(Of String)
        Dim sHTML As String = IO.Path.Combine(sDir, "Contents", "HTML")
        ' The program runs from its folder, where the help centre finds the media player's program
        ' file (Program Files is the working folder under Mono).
        Dim sCwd As String = Environment.CurrentDirectory
        Dim nPrinted As Integer = frPrintouts()
        ' Try/Finally puts the working folder back even if tsRun throws, so later tests start from
        ' the original folder.
        Try
            Environment.CurrentDirectory = sDir
            tsRun(sDir, Sub()
                            Dim F = ElraDor.My.MyProject.Forms
                            F.frmWelcome.btnHelp.PerformClick() : Application.DoEvents()
                            Dim h As ElraDor.frmHelp = F.frmHelp
                            lst.Add("help " & h.Visible)
                            ' Tabs 1, 2, 3 and 6 hold the contents, index, settings and glossary
                            ' trees. Each is checked against the HTML page written under
                            ' Contents\HTML.
                            lst.Add("contents " & frHelpTopic(h, 1, h.tvContents, IO.Path.Combine(sHTML, "PMHelp.htm")))
                            lst.Add("index " & frHelpTopic(h, 2, h.tvIndex, IO.Path.Combine(sHTML, "PMHelp.htm")))
                            lst.Add("settings " & frHelpTopic(h, 3, h.tvSettings, IO.Path.Combine(sHTML, "Settings.htm")))
                            lst.Add("glossary " & frHelpTopic(h, 6, h.tvGlossary, IO.Path.Combine(sHTML, "Glossary.htm")))
                            h.tbPrint.PerformClick() : Application.DoEvents()
                            ' The glossary text is kept to compare with the saved DOCX and with
                            ' the article shown next.
                            Dim sGlossary As String = h.rtfEdit.Text.Trim()
                            ' Save (shown outside release mode) writes the page printed to Glossary.docx.
                            h.btnSave.PerformClick() : Application.DoEvents()
                            Using rtf As New DevExpress.XtraRichEdit.RichEditControl()
                                rtf.LoadDocument(IO.Path.Combine(sDir, "Contents", "Glossary.docx"), DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
                                ' The saved page must be non-empty and match the glossary shown,
                                ' once both are trimmed.
                                lst.Add("saved page " & (sGlossary <> "" AndAlso rtf.Text.Trim() = sGlossary))
                            End Using
                            h.tabAll.SelectedTabPageIndex = 4 : Application.DoEvents()
                            h.tvArticles.SelectedNode = h.tvArticles.Nodes(0) : Application.DoEvents()
                            ' The article must show text that is neither empty nor the glossary's,
                            ' so the text is known to come from the article.
                            h.tvArticles.SelectedNode = frNode(h.tvArticles, "Get Fit") : Application.DoEvents()
                            lst.Add("article " & (h.rtfEdit.Text.Trim() <> "" AndAlso h.rtfEdit.Text.Trim() <> sGlossary))
                            h.tbPrint.PerformClick() : Application.DoEvents()
                            h.tabAll.SelectedTabPageIndex = 5 : Application.DoEvents()
                            ' The video node tagged "0" is searched for among the top-level nodes
                            ' and their direct children only, two levels deep.
                            h.tvVideos.SelectedNode = h.tvVideos.Nodes.Cast(Of TreeNode)().SelectMany(Function(x) {x}.Concat(x.Nodes.Cast(Of TreeNode)())).First(Function(x) CStr(x.Tag) = "0") : Application.DoEvents()
                            lst.Add("video " & h.WPM1.URL)
                            tsOnDialog = Sub(dlg As Form)
                                             Dim ts As ElraDor.frmTechSupport = dlg
                                             ts.txtName.Text = "Ann Client" : ts.txtEmail.Text = "ann@mail.example" : ts.txtTelephone.Text = "555 0100"
                                             ts.txtComments.Text = "The sleeve is too long."
                                             ' Email is pressed before Done. The test then expects
                                             ' the ticket text in TechSupport.txt in the test
                                             ' folder.
                                             ts.btnEmail.PerformClick()
                                             ts.btnDone.PerformClick()
                                         End Sub
                            h.tbSupport.PerformClick() : Application.DoEvents()
                        End Sub, bClassic:=True)
        Finally
            Environment.CurrentDirectory = sCwd
        End Try
        Dim sTicket As String = frRead(IO.Path.Combine(sDir, "TechSupport.txt"))
        lst.Add("ticket " & sTicket)
        lst.Add(String.Join(" / ", tsShown))
        ' The errors and messages.txt are added to sAll so a failing assert shows what the program
        ' logged.
        Dim sAll As String = String.Join(vbLf, lst) & vbLf & tsErrors(sDir) & frRead(IO.Path.Combine(sDir, "messages.txt"))
        Assert.True(lst.Contains("help True"), sAll)
        Assert.True(lst.Contains("contents True"), sAll)
        Assert.True(lst.Contains("index True"), sAll)
        Assert.True(lst.Contains("settings True"), sAll)
        Assert.True(lst.Contains("glossary True"), sAll)
        Assert.True(lst.Contains("saved page True"), sAll)
        Assert.True(lst.Contains("article True"), sAll)
        Assert.True(lst.Contains("video " & sDir & "\Movies\IntroToPM.mp4"), sAll)
        ' Two Preview entries are expected, one for each print: the glossary and the article.
        Assert.True(tsShown.Where(Function(x) x = "Preview").Count() = 2, sAll)
        Assert.True(frPrintouts() > nPrinted, sAll)
        ' The ticket file must hold the registered owner line with the name typed in and the
        ' comments line with the text typed.
        Assert.True(sTicket.Contains("Registered Owner: Ann Client") AndAlso sTicket.Contains("Comments: The sleeve is too long."), sAll)
    End Sub

End Class
