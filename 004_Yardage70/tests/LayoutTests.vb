' The start and the layout jobs (new, setup, calculate), each run from its button as the program
' joins it and checked by what it leaves in CAD1 and on the status bar.
Public Class LayoutTests

    <Xunit.Fact>
    Public Sub Start_OpensInEvaluationModeWithTheExample()
        OnUi(Sub()
                 ' After the start the program is not retail, so the caption ends in Evaluation,
                 ' and five pieces come from the example.
                 StartProgram()
                 Xunit.Assert.True(Main.Visible)
                 Xunit.Assert.False(bStartRetail)
                 Xunit.Assert.EndsWith("Yardage Calculator v7 - Evaluation", Main.Text)
                 Xunit.Assert.True(bStartActive)
                 Xunit.Assert.Equal(5, iStartPieces)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub New_ClearsTheDrawingOnceConfirmed()
        OnUi(Sub()
                 Example()
                 ' Answer 1 at New's prompt keeps the drawing with its five pieces; answer 2
                 ' clears it.
                 qAnswers.Enqueue(1)
                 Main.btnNew.PerformClick()
                 Xunit.Assert.Equal(5, Ents(Yardage70.Constants.objSymbols).Count)
                 qAnswers.Enqueue(2)
                 Main.btnNew.PerformClick()
                 ' Two messages in all: one prompt from each click of New.
                 Xunit.Assert.Equal(2, lstShown.Count)
                 Xunit.Assert.True(Main.CAD1.IsDrawingEmpty())
                 ' The cleared drawing is renamed Drawing 1.
                 Xunit.Assert.Equal("Drawing Name: Drawing 1", Main.sbDrawingName.Caption)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub Setup_RefusesAnEmptyDrawing()
        OnUi(Sub()
                 Example()
                 qAnswers.Enqueue(2)
                 Main.btnNew.PerformClick()
                 Setup("60", False)
                 Xunit.Assert.Equal("Please open a file before proceeding to layout setup", lstShown.Last())
                 ' The refused setup adds nothing to Ents(-1, 48).
                 Xunit.Assert.Empty(Ents(-1, 48))
                 ' Calculate is not left usable: either it is disabled or no layout is set.
                 Xunit.Assert.False(Main.btnCalculate.Enabled AndAlso Yardage70.modYCGlobals.gbLayoutSet)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub Setup_DrawsTheFoldedFabric()
        OnUi(Sub()
                 Example()
                 LayPieces()
                 ' An emptied selvage box: Apply says it failed and sets no layout.
                 WhenShown(Of Yardage70.frmSetup)(Sub(f)
                                                       f.txtFWidth.Text = "60" : f.txtTop.Text = ""
                                                       f.btnApply.PerformClick()
                                                   End Sub)
                 Main.btnSetup.PerformClick()
                 ' The failure message names cmdApply_Click, and gbLayoutSet stays False.
                 Xunit.Assert.Contains("cmdApply_Click", lstShown.Single())
                 Xunit.Assert.False(Yardage70.modYCGlobals.gbLayoutSet)
                 ' True gives a folded spread: 60 in folded puts the bottom wall at y = −30, half
                 ' the width, while the flat 45 in setup in the next test reaches −45.
                 Setup("60", True)
                 Xunit.Assert.True(Yardage70.modYCGlobals.gbLayoutSet)
                 Xunit.Assert.True(Main.btnCalculate.Enabled)
                 Dim x0, y0, x1, y1 As Double
                 Dim lWalls As List(Of Long) = Ents(Yardage70.Constants.objLines, Yardage70.Constants.lyLayout)
                 Xunit.Assert.Equal(4, lWalls.Count)
                 Main.CAD1.GetEntityExtents(lWalls(0), x0, y0, x1, y1)
                 Xunit.Assert.Equal(-30, y0, 6)
                 Main.CAD1.GetEntityExtents(lWalls(3), x0, y0, x1, y1)
                 ' Before Calculate the far wall stands at x = 72.
                 Xunit.Assert.Equal(72, x0, 6)
                 Xunit.Assert.Single(Ents(Yardage70.Constants.objText, Yardage70.Constants.lyLayout))
                 Xunit.Assert.Equal("Current Width: 60 in", Main.lblCurrWidth.Caption)
                 Xunit.Assert.Equal("Spread Type: Folded", Main.lblSpreadType.Caption)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub Calculate_TakesTheLengthFromTheRightmostPiece()
        OnUi(Sub()
                 Example()
                 LayPieces()
                 Setup("45", False)
                 Main.btnCalculate.PerformClick()
                 ' The length of 48 is the rightmost piece's right edge, and 48 / 36 = 1.33 yds;
                 ' the far wall moves from x = 72 to 48.
                 Xunit.Assert.Equal(48, Yardage70.modYCStructures.udtLayout.FLength, 6)
                 Xunit.Assert.Equal("Current Length: 48 in / 1.33 yds", Main.lblCurrLengthIns.Caption)
                 Dim x0, y0, x1, y1 As Double
                 Dim lWalls As List(Of Long) = Ents(Yardage70.Constants.objLines, Yardage70.Constants.lyLayout)
                 Xunit.Assert.Equal(4, lWalls.Count)
                 Main.CAD1.GetEntityExtents(lWalls(3), x0, y0, x1, y1)
                 Xunit.Assert.Equal(48, x0, 6)
                 Xunit.Assert.Equal(-45, y0, 6)
                 ' Setup opened again, its layout not saved, shows and keeps the calculated length.
                 qAnswers.Enqueue(1)
                 Setup("45", False)
                 Xunit.Assert.Equal(48, Yardage70.modYCStructures.udtLayout.FLength, 6)
             End Sub)
    End Sub

    ' After New, Calculate asks for a layout before it measures the pieces opened again.
    <Xunit.Fact>
    Public Sub Calculate_AsksForTheLayoutFirst()
        OnUi(Sub()
                 Example()
                 LayPieces()
                 Setup("45", False)
                 qAnswers.Enqueue(2)
                 Main.btnNew.PerformClick()
                 ' After New, the pieces are loaded straight into CAD1, so Calculate finds no
                 ' layout, refuses, and draws nothing in Ents(-1, 48).
                 Main.CAD1.LoadLAS(Path("\Examples\YCDemo_Blouse.las"))
                 Main.btnCalculate.PerformClick()
                 Xunit.Assert.Equal("Fabric layout must be created first.", lstShown.Last())
                 Xunit.Assert.Empty(Ents(-1, 48))
             End Sub)
    End Sub

    ' A saved layout that another program hands over through Settings, opened by the start in
    ' retail mode: the test begins behind the licence check, with the state a passed check leaves.
    ' Kept as saved (not edited), its fabric rectangle stays and is locked.
    <Xunit.Fact>
    Public Sub Start_OpensTheLayoutHandedOver()
        OnUi(Sub()
                 Example(True)
                 LayPieces()
                 Setup("45", False)
                 ' The laid-out drawing is saved and the canvas cleared, so what appears after
                 ' OpenStyle comes from the file.
                 Main.CAD1.SaveLAS(Path("\Layouts\Handed.lyt"))
                 Main.CAD1.ClearDrawing()
                 ' Settings row 0 names the layout without its extension; LoadSettings reads the
                 ' row before OpenStyle, which is private and so is invoked by reflection.
                 Scalar("UPDATE Settings SET OpenYC = 1, IsLayout = 1, OpenStyleName = 'Handed' WHERE ID = 0")
                 Yardage70.Settings.LoadSettings()
                 ' Answer 1 at the saved-layout prompt keeps the layout as saved.
                 qAnswers.Enqueue(1)
                 GetType(Yardage70.frmYardageMain).GetMethod("OpenStyle", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Main, Nothing)
                 Xunit.Assert.StartsWith("You have a selected a saved layout.", lstShown.Last())
                 Xunit.Assert.Equal(5, Ents(Yardage70.Constants.objSymbols).Count)
                 Xunit.Assert.Equal(4, Ents(Yardage70.Constants.objLines, Yardage70.Constants.lyLayout).Count)
                 Xunit.Assert.True(Yardage70.modYCGlobals.gbLayoutSet)
                 Xunit.Assert.Equal("Drawing Name: Handed.lyt", Main.sbDrawingName.Caption)
                 Main.CAD1.SelectAll()
                 ' Select All picks only the five pieces; the four walls are not selected.
                 Xunit.Assert.Equal(5, Main.CAD1.GetSelectionCount())
                 ' OpenYC is reset to 0 once the layout is open.
                 Xunit.Assert.False(CBool(Scalar("SELECT OpenYC FROM Settings WHERE ID = 0")))
             End Sub)
    End Sub
End Class
