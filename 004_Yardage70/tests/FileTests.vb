' Open, merge, save, save as and the evaluation mode's refusals, each from its toolbar button.
' The licensed jobs begin behind the licence check: the test sets gbRetailMode as a passed check leaves it.
Public Class FileTests

    <Xunit.Fact>
    Public Sub Evaluation_RefusesOpenMergeSaveSaveAsAndPrint()
        OnUi(Sub()
                 Example()
                 ' Example() is called with no argument here, and the five refusals asserted below
                 ' show that evaluation mode stays in force; each of the five buttons is clicked
                 ' once, so each one must add exactly one message.
                 For Each b As DevExpress.XtraBars.BarItem In {Main.btnOpen, Main.btnMerge, Main.btnSave, Main.btnSaveAs, Main.btnPrint}
                     b.PerformClick()
                 Next
                 Xunit.Assert.Equal(5, lstShown.Count)
                 Xunit.Assert.All(lstShown, Sub(s) Xunit.Assert.StartsWith("This program is running in evaluation mode.", s))
                 ' No open dialog may appear, and the drawing still holds its five symbols, so no
                 ' refused button changed the drawing.
                 Xunit.Assert.False(Application.OpenForms.OfType(Of Yardage70.frmOpen)().Any())
                 Xunit.Assert.Equal(5, Ents(Yardage70.Constants.objSymbols).Count)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub SaveAs_WritesTheLayoutAndItsPicture()
        OnUi(Sub()
                 ' Example(True) is the licensed setup used by the jobs below that must get past
                 ' the evaluation refusals.
                 Example(True)
                 LayPieces()
                 Setup("60", True)
                 Dim sLyt As String = Path("\Layouts\Blouse Two.lyt"), sPng As String = Path("\Layouts\Images\Blouse Two.png")
                 ' Both files are deleted first so that the existence checks below prove this run
                 ' wrote them.
                 If IO.File.Exists(sLyt) Then IO.File.Delete(sLyt)
                 If IO.File.Exists(sPng) Then IO.File.Delete(sPng)
                 ' The handler is registered before the click that opens the save dialog; it names
                 ' the layout and saves it.
                 WhenShown(Of Yardage70.frmSaveLayout)(Sub(f)
                                                            f.txtLayoutName.Text = "Blouse Two"
                                                            f.btnSave.PerformClick()
                                                        End Sub)
                 ' One queued answer is taken by the question about the style record, which the
                 ' next assertion shows is the last message.
                 qAnswers.Enqueue(1)
                 Main.btnSaveAs.PerformClick()
                 Xunit.Assert.Equal("Save layout to a style record?", lstShown.Last())
                 Xunit.Assert.True(IO.File.Exists(sPng))
                 ' Only lines that begin with "ENT" and a tab are kept, and they are then counted
                 ' by their leading tab-separated fields.
                 Dim lEnts As String() = IO.File.ReadAllLines(sLyt).Where(Function(s) s.StartsWith("ENT" & vbTab)).ToArray()
                 Xunit.Assert.Equal(5, lEnts.Count(Function(s) s.StartsWith("ENT" & vbTab & "14" & vbTab)))
                 Xunit.Assert.Equal(4, lEnts.Count(Function(s) s.StartsWith("ENT" & vbTab & "1" & vbTab & "48" & vbTab)))
                 Xunit.Assert.Equal(2, lEnts.Count(Function(s) s.StartsWith("ENT" & vbTab & "7" & vbTab & "15" & vbTab)))
                 ' The remembered path in Config has no .lyt extension.
                 Xunit.Assert.Equal(Path("\Layouts\Blouse Two"), Scalar("SELECT YCLastSavedFile1 FROM Config WHERE ID = 0"))
                 Xunit.Assert.Equal("Drawing Name: Blouse Two", Main.sbDrawingName.Caption)
                 ' A saved layout can be set up again without the "not saved" question.
                 Dim iShown As Integer = lstShown.Count
                 ' The count of messages is taken before Setup and compared after it, so any "not
                 ' saved" question would fail the test.
                 Setup("45", False)
                 Xunit.Assert.Equal(iShown, lstShown.Count)
                 Xunit.Assert.Equal("Current Width: 45 in", Main.lblCurrWidth.Caption)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub Save_PutsTheYardageOnAnUnnamedLayoutAndAsksForAName()
        OnUi(Sub()
                 Example(True)
                 LayPieces()
                 ' The width set here is 45 in, and it is echoed in the second yardage line.
                 Setup("45", False)
                 Dim sLyt As String = Path("\Layouts\Unnamed.lyt")
                 If IO.File.Exists(sLyt) Then IO.File.Delete(sLyt)
                 WhenShown(Of Yardage70.frmSaveLayout)(Sub(f)
                                                            f.txtLayoutName.Text = "Unnamed"
                                                            f.btnSave.PerformClick()
                                                        End Sub)
                 qAnswers.Enqueue(1)
                 Main.btnSave.PerformClick()
                 ' The texts on the text layer are read in entity order: the first holds the
                 ' length, and the second holds the width.
                 Dim lText As List(Of String) = Ents(Yardage70.Constants.objText, Yardage70.Constants.lyText).Select(Function(h) Main.CAD1.GetTextString(h)).ToList()
                 ' 48 in / 36 = 1.333…, which is shown to two places as 1.33 yds.
                 Xunit.Assert.Equal("Fabric Length: 48 in    Fabric Length: 1.33 yds", lText(0))
                 Xunit.Assert.StartsWith("Fabric Width: 45 in", lText(1))
                 Xunit.Assert.True(IO.File.Exists(sLyt))
             End Sub)
    End Sub

    ' In centimetres the layout's yardage text gives the length as the status bar does, and the
    ' width in centimetres as Setup then shows it.
    <Xunit.Fact>
    Public Sub Save_PutsTheYardageInCentimetres()
        OnUi(Sub()
                 Example(True)
                 LayPieces()
                 Setup("45", False)
                 ' The units button switches to centimetres; the Finally block clicks it again so
                 ' that later tests start in inches.
                 Main.btnUnits.PerformClick()
                 Try
                     ' The save dialog is cancelled, yet the yardage text asserted below has
                     ' already been written by the Save click.
                     WhenShown(Of Yardage70.frmSaveLayout)(Sub(f) f.btnCancel.PerformClick())
                     Main.btnSave.PerformClick()
                     ' 48 in × 2.54 = 121.92 cm, and 1.2192 m is rounded to 1.22 m.
                     Xunit.Assert.Equal("Fabric Length: 121.92 cm    Fabric Length: 1.22 m", Main.CAD1.GetTextString(Ents(Yardage70.Constants.objText, Yardage70.Constants.lyText)(0)))
                     ' 45 in × 2.54 = 114.3 cm.
                     Xunit.Assert.StartsWith("Fabric Width: 114.3 cm", Main.CAD1.GetTextString(Ents(Yardage70.Constants.objText, Yardage70.Constants.lyText)(1)))
                     WhenShown(Of Yardage70.frmSetup)(Sub(f)
                                                           f.btnCancel.PerformClick()
                                                           ' Setup's width box shows the same 114.3, and it is
                                                           ' read after Cancel is clicked.
                                                           Xunit.Assert.Equal("114.3", f.txtFWidth.Text)
                                                       End Sub)
                     Main.btnSetup.PerformClick()
                 Finally
                     Main.btnUnits.PerformClick()
                 End Try
             End Sub)
    End Sub

    ' A layout whose name holds a dot is listed by its whole name, and Save As over it writes that file.
    <Xunit.Fact>
    Public Sub SaveAs_OverALayoutWithADotInItsName()
        OnUi(Sub()
                 Example(True)
                 Dim sLyt As String = Path("\Layouts\Coat.v2.lyt")
                 ' An empty Coat.v2.lyt is created so that the dialog lists it; any Coat.lyt is
                 ' removed so the last assertion can show that the name was not cut at its first
                 ' dot.
                 IO.File.WriteAllText(sLyt, "")
                 If IO.File.Exists(Path("\Layouts\Coat.lyt")) Then IO.File.Delete(Path("\Layouts\Coat.lyt"))
                 Dim sListed As String = ""
                 WhenShown(Of Yardage70.frmSaveLayout)(Sub(f)
                                                            ' The first list entry that starts with "Coat" is
                                                            ' selected, and the name box is read back to see how
                                                            ' the entry was listed.
                                                            f.lstStyles.SelectedIndex = f.lstStyles.Items.Cast(Of Object)().ToList().FindIndex(Function(o) o.ToString().StartsWith("Coat"))
                                                            sListed = f.txtLayoutName.Text
                                                            f.btnSave.PerformClick()
                                                        End Sub)
                 ' Two answers are queued, and they are taken in this order by the questions that
                 ' Save As asks.
                 qAnswers.Enqueue(2) : qAnswers.Enqueue(1)
                 Main.btnSaveAs.PerformClick()
                 Xunit.Assert.Equal("Coat.v2", sListed)
                 ' The empty file now holds five lines whose first fields are "ENT" and "14", so
                 ' Save As wrote over it.
                 Xunit.Assert.Equal(5, IO.File.ReadAllLines(sLyt).Count(Function(s) s.StartsWith("ENT" & vbTab & "14" & vbTab)))
                 Xunit.Assert.False(IO.File.Exists(Path("\Layouts\Coat.lyt")))
             End Sub)
    End Sub

    ' Once saved as a layout, Save writes the same .lyt again without asking for a name.
    <Xunit.Fact>
    Public Sub Save_AfterSaveAsWritesTheLayoutInPlace()
        OnUi(Sub()
                 Example(True)
                 LayPieces()
                 Setup("45", False)
                 If IO.File.Exists(Path("\Layouts\In Place.lyt")) Then IO.File.Delete(Path("\Layouts\In Place.lyt"))
                 WhenShown(Of Yardage70.frmSaveLayout)(Sub(f)
                                                            f.txtLayoutName.Text = "In Place"
                                                            f.btnSave.PerformClick()
                                                        End Sub)
                 qAnswers.Enqueue(1)
                 Main.btnSaveAs.PerformClick()
                 ' One symbol is selected and deleted so that the rewritten file can be told apart
                 ' from the Save As copy.
                 Main.CAD1.SetSelected(Ents(Yardage70.Constants.objSymbols)(0), True)
                 Main.btnDel.PerformClick()
                 qAnswers.Enqueue(1)
                 Main.btnSave.PerformClick()
                 Xunit.Assert.Equal("Add yardage details to a style record?", lstShown.Last())
                 ' Four such lines instead of five show that Save wrote the current drawing to the
                 ' same path.
                 Xunit.Assert.Equal(4, IO.File.ReadAllLines(Path("\Layouts\In Place.lyt")).Count(Function(s) s.StartsWith("ENT" & vbTab & "14" & vbTab)))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub Open_LoadsTheChosenFileAndRemembersIt()
        OnUi(Sub()
                 Example(True)
                 Dim sDir As String = IO.Path.Combine(Yardage70.modYCGlobals.gsSystemPath, "Layouts")
                 ' A copy of the example file is placed under Layouts, overwriting any earlier
                 ' copy.
                 IO.File.Copy(Path("\Examples\YCDemo_Blouse.las"), IO.Path.Combine(sDir, "Opened.las"), True)
                 qAnswers.Enqueue(1)
                 Main.btnNew.PerformClick()
                 ' The added line makes the layout changed, so Open must first ask about saving.
                 Main.CAD1.AddLine(0, 0, 5, 5)
                 WhenShown(Of Yardage70.frmOpen)(Sub(f) OpenIn(f, sDir, "Opened.las"))
                 ' Answer 1 goes to the save question and answer 2 to the clear question, in the
                 ' order that lstShown records them.
                 qAnswers.Enqueue(1) : qAnswers.Enqueue(2)
                 Main.btnOpen.PerformClick()
                 ' Skip(1) drops the message left by the New click.
                 Xunit.Assert.Equal({"The current layout has changed.  Save the changes?", "Clear the drawing screen before opening file?"}, lstShown.Skip(1))
                 Xunit.Assert.Equal(5, Ents(Yardage70.Constants.objSymbols).Count)
                 ' The total entity count equals the five symbols, so the line added above is no
                 ' longer in the drawing.
                 Xunit.Assert.Equal(5, Ents().Count)
                 Xunit.Assert.Equal("Opened.las", Yardage70.modYCGlobals.gsDrawingName)
                 ' Recent1 stores the full path, not only the name kept in gsDrawingName.
                 Xunit.Assert.Equal(sDir & "\Opened.las", Scalar("SELECT Recent1 FROM YCRecentFiles WHERE ID = 0"))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub Open_FromTheRecentList()
        OnUi(Sub()
                 Example(True)
                 Dim sFile As String = Path("\Layouts\Recent.las")
                 IO.File.Copy(Path("\Examples\YCDemo_Blouse.las"), sFile, True)
                 ' An earlier open left it first in the recent list.
                 Yardage70.Settings.GetRecentFiles() : Yardage70.Settings.WriteRecentFiles(sFile)
                 qAnswers.Enqueue(2)
                 Main.btnNew.PerformClick()
                 WhenShown(Of Yardage70.frmOpen)(Sub(f)
                                                      ' The file is chosen from the recent list rather
                                                      ' than by browsing.
                                                      f.lstRecentFiles.SelectedItem = sFile
                                                      f.btnOpen.PerformClick()
                                                  End Sub)
                 Main.btnOpen.PerformClick()
                 Xunit.Assert.Equal(5, Ents(Yardage70.Constants.objSymbols).Count)
                 ' The status bar shows the name without its .las extension.
                 Xunit.Assert.Equal("Drawing Name: Recent", Main.sbDrawingName.Caption)
                 Xunit.Assert.Equal(sFile, Scalar("SELECT Recent1 FROM YCRecentFiles WHERE ID = 0"))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub Merge_AddsTheFileToTheRightOfTheDrawing()
        OnUi(Sub()
                 Example(True)
                 Dim sDir As String = IO.Path.Combine(Yardage70.modYCGlobals.gsSystemPath, "Examples")
                 WhenShown(Of Yardage70.frmOpen)(Sub(f) OpenIn(f, sDir, "YCDemo_Blouse.las"))
                 Main.btnMerge.PerformClick()
                 Dim l As List(Of Long) = Ents(Yardage70.Constants.objSymbols)
                 ' Ten symbols are the five already in the drawing plus the five merged ones.
                 Xunit.Assert.Equal(10, l.Count)
                 Dim x0, y0, x1, y1 As Double
                 ' l(5) is the first symbol after the five that were there before the merge,
                 ' assuming Ents returns them in order of creation.
                 Main.CAD1.GetEntityExtents(l(5), x0, y0, x1, y1)
                 ' Its left edge must be at 49 to six decimal places, which places the merged file
                 ' to the right of the drawing.
                 Xunit.Assert.Equal(49, x0, 6)
             End Sub)
    End Sub
End Class
