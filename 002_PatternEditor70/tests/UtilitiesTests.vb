' The rest of the Edit menu and the Utilities menu: each from its bar item, checked by the drawing,
' the entity's record in a saved drawing, or the caption shown.
Public Class UtilitiesTests

    ' The .las record of entity h (its fields, tab-separated), from the drawing saved to a file.
    Private Shared Function Record(h As Long) As String()
        Dim sFile As String = ProgramFile("Contents", "record.las")
        Main.CAD1.SaveLAS(sFile)
        Dim p0 As PointF = PointOf(h, 0), p1 As PointF = PointOf(h, 1)
        Dim sPts As String = FormattableString.Invariant($"{p0.X},{p0.Y};{p1.X},{p1.Y}")
        Return IO.File.ReadAllLines(sFile).Last(Function(s) s.StartsWith("ENT" & vbTab) AndAlso s.Split(ControlChars.Tab)(6) = sPts).Split(ControlChars.Tab)
    End Function

    ' Change: the colour and width ticked in the panel go to the selected line.
    <Xunit.Fact>
    Public Sub Change_GivesTheSelectionTheColourAndWidthChosen()
        OnUi(Sub()
                 Ready()
                 Dim h As Long = PickedLine(4000, 4000, 4002, 4000)
                 Main.btnChange.PerformClick()
                 Docker.chkCHColor.Checked = True : Docker.chkCHWidth.Checked = True
                 Docker.cboCHColorEdit.EditValue = Color.FromArgb(0, 128, 0)
                 ClickOn(Docker.chbtnCHWidth3)
                 Docker.btnCHApply.PerformClick()
                 Dim f() As String = Record(h)
                 Xunit.Assert.Equal({"0,128,0", "3"}, {f(3), f(5)})
                 Main.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' Delete invalid objects erases a line too short to cut and says how many went.
    <Xunit.Fact>
    Public Sub EraseInvalid_RemovesTooShortLines()
        OnUi(Sub()
                 Ready()
                 Main.CAD1.AddLine(4100, 4100, 4100.1, 4100)
                 Dim h As Long = Entities().Last()
                 lstShown.Clear()
                 Main.btnEraseInvalid.PerformClick()
                 Xunit.Assert.False(Main.CAD1.IsValid(h))
                 Xunit.Assert.Contains(lstShown, Function(s) s.EndsWith("invalid objects erased."))
             End Sub)
    End Sub

    ' With Select checked, a second pick adds to the selection instead of replacing it.
    <Xunit.Fact>
    Public Sub AddToSelection_KeepsThePicksBefore()
        OnUi(Sub()
                 Ready()
                 Main.btnSelect.Checked = True
                 Dim a As Long = PickedLine(4200, 4200, 4202, 4200), b As Long = PickedLine(4200, 4210, 4202, 4210)
                 Xunit.Assert.Equal({a, b}, SelectedOnes())
                 Main.btnSelect.Checked = False
                 Main.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' Construction points, units and registration marks each switch and switch back.
    <Xunit.Fact>
    Public Sub ConstructionPointsUnitsAndPrintMarks_Toggle()
        OnUi(Sub()
                 Ready()
                 Dim b As Boolean = Main.CAD1.GetConstructionPoint()
                 Main.btnConstPt.PerformClick()
                 Xunit.Assert.Equal(Not b, Main.CAD1.GetConstructionPoint())
                 Main.btnConstPt.PerformClick()
                 Xunit.Assert.Equal(b, Main.CAD1.GetConstructionPoint())
                 Main.btnUnits.PerformClick()
                 Xunit.Assert.Equal({"Units: CM", "2.54"}, {Main.btnUnits.Caption, CStr(PatternEditor70.modPEStructures.udtGlobal.dUnits)})
                 Main.btnUnits.PerformClick()
                 Xunit.Assert.Equal({"Units: IN", "1"}, {Main.btnUnits.Caption, CStr(PatternEditor70.modPEStructures.udtGlobal.dUnits)})
                 Dim bMarks As Boolean = PatternEditor70.modPEStructures.udtPrint.PrintMarks
                 Main.btnPrintMarks.PerformClick()
                 Xunit.Assert.Equal(Not bMarks, PatternEditor70.modPEStructures.udtPrint.PrintMarks)
                 Xunit.Assert.EndsWith(If(bMarks, "OFF", "ON"), Main.btnPrintMarks.Caption)
                 Main.btnPrintMarks.PerformClick()
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub DecimalChart_ShowsItsPanel()
        OnUi(Sub()
                 Ready()
                 Main.btnDecimalChart.PerformClick()
                 Xunit.Assert.True(Docker.Visible)
                 Xunit.Assert.True(Docker.fraDC.Visible)
                 Main.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' A drawing opened with a sloper on layer 44: Show Sloper hides the sloper and shows it again.
    <Xunit.Fact>
    Public Sub ShowSloper_HidesAndShowsTheSloperLayers()
        OnUi(Sub()
                 Ready()
                 PatternEditor70.modPEGlobals.gbRetailMode = True
                 Dim sFile As String = ProgramFile("Contents", "sloper.las")
                 Dim c As New CADEngine.NET.CADControl
                 c.AddLine(0, 0, 3, 0) : c.SetLayer(c.GetLastHandle(), 44)
                 c.SaveLAS(sFile)
                 PatternEditor70.modPEGlobals.gbDrawingHasChanged = False
                 iAnswer = 2
                 FileMenuTests.AnswerOpen(sFile, False)
                 Main.btnOpen.PerformClick()
                 Main.btnShowSloper.PerformClick()
                 Xunit.Assert.False(Main.CAD1.GetLayerDisplay(44))
                 Main.btnShowSloper.PerformClick()
                 Xunit.Assert.True(Main.CAD1.GetLayerDisplay(44))
             End Sub)
    End Sub

    ' Reset Docker puts the docker back at its first place.
    <Xunit.Fact>
    Public Sub ResetDocker_PutsTheDockerBack()
        OnUi(Sub()
                 Ready()
                 Main.btnDecimalChart.PerformClick()
                 Docker.Location = New Point(20, 30)
                 Main.btnResetDocker.PerformClick()
                 Xunit.Assert.Equal(New Point(500, 400), Docker.Location)
                 Main.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' Touch mode shows the number pad and the touch bar and hides them again; Hide Toolbars hides
    ' the bars and shows them again.
    <Xunit.Fact>
    Public Sub TouchModeAndHideToolbars_ShowAndHideTheBars()
        OnUi(Sub()
                 Ready()
                 Main.btnTablet.PerformClick()
                 Xunit.Assert.Equal({True, True}, {Main.barNumberPad.Visible, Main.barTouchMode.Visible})
                 Main.btnTablet.PerformClick()
                 Xunit.Assert.Equal({False, False}, {Main.barNumberPad.Visible, Main.barTouchMode.Visible})
                 Main.btnHide.PerformClick()
                 Xunit.Assert.Equal({False, False, "Show Toolbars"}, {Main.barTools.Visible, Main.barFile.Visible, Main.btnHide.Caption})
                 Main.btnHide.PerformClick()
                 Xunit.Assert.Equal({True, True, "Hide Toolbars"}, {Main.barTools.Visible, Main.barFile.Visible, Main.btnHide.Caption})
                 Main.barNumberPad.Visible = False : Main.barTouchMode.Visible = False
             End Sub)
    End Sub
End Class
