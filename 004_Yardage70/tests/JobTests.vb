' The other jobs of the main window and its dialogs, each from its button as the program joins it.
Public Class JobTests

    ' Layout Setup and Calculate on the example's pieces laid on 45 in of fabric.
    Private Shared Sub Laid(Optional bRetail As Boolean = False)
        ' Example receives the retail flag; the SaveAs, Print and Reprint jobs pass True, and the
        ' other jobs pass the default False.
        Example(bRetail)
        LayPieces()
        ' With False the spread is flat, so after Calculate the far wall reaches y = -45, the full
        ' 45 in, as LayoutTests checks.
        Setup("45", False)
    End Sub

    ''' <summary>
    ''' The layout is saved by name and then attached to the chosen style; the second style shows
    ''' that only the chosen one is marked as having a saved layout.
    ''' </summary>
    <Xunit.Fact>
    Public Sub SaveAs_AttachesTheLayoutToAStyle()
        OnUi(Sub()
                 Laid(True)
                 Scalar("INSERT INTO StyleOptions(StyleName, GarmentType, LayoutSaved) VALUES ('Classic Shirt', 2, 0)")
                 Scalar("INSERT INTO StyleOptions(StyleName, GarmentType, LayoutSaved) VALUES ('Classic Skirt', 8, 0)")
                 ' Calculate runs first so the Length column gets the 48 in it measures; the Width
                 ' of 45 comes from the setup.
                 Main.btnCalculate.PerformClick()
                 ' Both form handlers are registered before the button is pressed because the
                 ' forms open during that click.
                 WhenShown(Of Yardage70.frmSaveLayout)(Sub(f)
                                                            f.txtLayoutName.Text = "Shirt Layout"
                                                            f.btnSave.PerformClick()
                                                        End Sub)
                 WhenShown(Of Yardage70.frmStyleName)(Sub(f)
                                                           ' This tree shows the style's name as inserted,
                                                           ' "Classic Shirt", while frmLayoutDetails lists
                                                           ' styles in upper case.
                                                           f.tvStyles.SelectedNode = f.tvStyles.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "Classic Shirt")
                                                           f.btnSave.PerformClick()
                                                       End Sub)
                 ' Two answers for the job's two prompts, taken first in, first out.
                 qAnswers.Enqueue(2) : qAnswers.Enqueue(2)
                 Main.btnSaveAs.PerformClick()
                 ' The last message shown names both the layout and the style it went to.
                 Xunit.Assert.Equal("Layout details for Shirt Layout have been saved to Classic Shirt.", lstShown.Last())
                 Xunit.Assert.Equal("Classic Shirt", Scalar("SELECT StyleName FROM Layouts WHERE LayoutName = 'Shirt Layout'"))
                 Xunit.Assert.Equal(48.0, CDbl(Scalar("SELECT Length FROM Layouts WHERE LayoutName = 'Shirt Layout'")))
                 Xunit.Assert.Equal(45.0, CDbl(Scalar("SELECT Width FROM Layouts WHERE LayoutName = 'Shirt Layout'")))
                 Xunit.Assert.True(CBool(Scalar("SELECT LayoutSaved FROM StyleOptions WHERE StyleName = 'Classic Shirt'")))
                 ' Classic Skirt's flag stays 0, so only the chosen style is marked.
                 Xunit.Assert.False(CBool(Scalar("SELECT LayoutSaved FROM StyleOptions WHERE StyleName = 'Classic Skirt'")))
             End Sub)
    End Sub

    ''' <summary>
    ''' The checks cover the page images, the help page, and the print kept for reprint under
    ''' Contents\Reprints\YC rather than Contents.
    ''' </summary>
    <Xunit.Fact>
    Public Sub Print_RendersTheLayoutAndKeepsAReprint()
        OnUi(Sub()
                 Laid(True)
                 Main.btnCalculate.PerformClick()
                 ' The drawing name sets the file stems the outputs are found by: pages
                 ' Printed_p*.png and the kept print Printed.las.
                 Yardage70.modYCGlobals.gsDrawingName = "Printed.lyt"
                 IO.Directory.CreateDirectory(Printouts())
                 ' Old pages and an old reprint file are removed first, so the assertions see only
                 ' what this print wrote.
                 For Each s As String In IO.Directory.GetFiles(Printouts(), "Printed_p*.png") : IO.File.Delete(s) : Next
                 Dim sReprint As String = IO.Path.Combine(Yardage70.modYCGlobals.gsSystemPath, "Contents", "Reprints", "YC", "Printed.las")
                 If IO.File.Exists(sReprint) Then IO.File.Delete(sReprint)
                 ' Marks on, yardage printed, fabric rectangle kept.
                 qAnswers.Enqueue(2) : qAnswers.Enqueue(2) : qAnswers.Enqueue(2)
                 Main.btnPrint.PerformClick()
                 Xunit.Assert.NotEmpty(IO.Directory.GetFiles(Printouts(), "Printed_p*.png"))
                 Xunit.Assert.True(IO.File.Exists(Path("\Contents\HTML\PMPrintHelp.htm")))
                 Xunit.Assert.False(IO.File.Exists(Path("\Contents\Printed.las")))
                 Xunit.Assert.True(IO.File.Exists(sReprint))
                 ' After printing, the drawing holds exactly two text entities on lyText.
                 Xunit.Assert.Equal(2, Ents(Yardage70.Constants.objText, Yardage70.Constants.lyText).Count)
             End Sub)
    End Sub

    ''' <summary>
    ''' The file that SaveLAS writes into Reprints\YC appears in the reprint list by name, and
    ''' printing it writes its pages.
    ''' </summary>
    <Xunit.Fact>
    Public Sub Reprint_ListsAndPrintsAPastPrint()
        OnUi(Sub()
                 Laid(True)
                 Main.CAD1.SaveLAS(IO.Path.Combine(Yardage70.modYCGlobals.gsSystemPath, "Contents", "Reprints", "YC", "Again.las"))
                 IO.Directory.CreateDirectory(Printouts())
                 For Each s As String In IO.Directory.GetFiles(Printouts(), "Again_p*.png") : IO.File.Delete(s) : Next
                 WhenShown(Of Yardage70.frmReprint)(Sub(f)
                                                         ' The list is selected by file name with its
                                                         ' extension, the form its items take.
                                                         f.lstPrintFiles.SelectedItem = "Again.las"
                                                         f.btnPrint.PerformClick()
                                                         f.btnDone.PerformClick()
                                                     End Sub)
                 ' One answer for the reprint's prompt.
                 qAnswers.Enqueue(1)
                 Main.btnReprint.PerformClick()
                 Xunit.Assert.NotEmpty(IO.Directory.GetFiles(Printouts(), "Again_p*.png"))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub ReprintDelete_RemovesThePastPrint()
        OnUi(Sub()
                 Example()
                 Dim sFile As String = IO.Path.Combine(Yardage70.modYCGlobals.gsSystemPath, "Contents", "Reprints", "YC", "Old.las")
                 Main.CAD1.SaveLAS(sFile)
                 ' The list's items are copied inside the handler, before Done closes the form and
                 ' its list.
                 Dim lLeft As New List(Of String)
                 WhenShown(Of Yardage70.frmReprint)(Sub(f)
                                                         f.lstPrintFiles.SelectedItem = "Old.las"
                                                         f.btnDelete.PerformClick()
                                                         lLeft.AddRange(f.lstPrintFiles.Items.Cast(Of Object)().Select(Function(o) o.ToString()))
                                                         f.btnDone.PerformClick()
                                                     End Sub)
                 ' Answer 2 confirms the delete prompt checked below, and both the file and its
                 ' list entry go.
                 qAnswers.Enqueue(2)
                 Main.btnReprint.PerformClick()
                 Xunit.Assert.Equal("This command cannot be undone.  Delete print layout Old.las ?", lstShown.Last())
                 Xunit.Assert.False(IO.File.Exists(sFile))
                 Xunit.Assert.DoesNotContain("Old.las", lLeft)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub Units_ShowsTheYardageInCentimetres()
        OnUi(Sub()
                 Laid()
                 ' Worked numbers: 48 in × 2.54 = 121.92 cm, also shown as 1.22 m; 45 in × 2.54 =
                 ' 114.3 cm; back in inches, 48 / 36 = 1.33 yds.
                 Main.btnCalculate.PerformClick()
                 Main.btnUnits.PerformClick()
                 ' Units is a toggle, so the click in Finally puts inches back even when an
                 ' assertion fails, leaving Main in inches for the next test.
                 Try
                     Xunit.Assert.Equal("Units: CM", Main.btnUnits.Caption)
                     Xunit.Assert.Equal("Current Length: 121.92 cm / 1.22 m", Main.lblCurrLengthIns.Caption)
                     Xunit.Assert.Equal("Current Width: 114.3 cm", Main.lblCurrWidth.Caption)
                 Finally
                     Main.btnUnits.PerformClick()
                 End Try
                 ' The second click restores the inch caption as well as the unit.
                 Xunit.Assert.Equal("Current Length: 48 in / 1.33 yds", Main.lblCurrLengthIns.Caption)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub UngroupAndGroup_MakeLooseLinesAPieceAgain()
        OnUi(Sub()
                 Laid()
                 ' Index 4 is the last of the five pieces the example lays.
                 Main.CAD1.SetSelected(Ents(Yardage70.Constants.objSymbols)(4), True)
                 qAnswers.Enqueue(2)
                 Main.btnUngroup.PerformClick()
                 ' Ungroup removes one piece, 5 to 4, and leaves its outline as 7 loose entities
                 ' on layer 105.
                 Xunit.Assert.Equal(4, Ents(Yardage70.Constants.objSymbols).Count)
                 Dim lLoose As List(Of Long) = Ents().Where(Function(e) Main.CAD1.GetLayer(e) = 105).ToList()
                 Xunit.Assert.Equal(7, lLoose.Count)
                 ' Setup now refuses the loose lines.
                 Setup("45", False)
                 Xunit.Assert.StartsWith("This file contains patterns that have not been grouped.", lstShown.Last())
                 ' Clears the pending form handlers so that none left unused by the refused setup
                 ' acts on a later form.
                 lstUser.Clear()
                 For Each e As Long In lLoose : Main.CAD1.SetSelected(e, True) : Next
                 Main.btnGroup.PerformClick()
                 ' Grouping the 7 loose entities gives back the fifth piece, and only symbols may
                 ' remain on layer 105.
                 Xunit.Assert.Equal(5, Ents(Yardage70.Constants.objSymbols).Count)
                 Xunit.Assert.Empty(Ents().Where(Function(e) Main.CAD1.GetLayer(e) = 105 AndAlso Main.CAD1.GetKind(e) <> Yardage70.Constants.objSymbols))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub CopyFlipRotate_ChangeTheSelectedPiece()
        OnUi(Sub()
                 Laid()
                 Main.CAD1.SetSelected(Ents(Yardage70.Constants.objSymbols)(0), True)
                 ' Copy adds one piece, 5 to 6.
                 Main.btnCopy.PerformClick()
                 Xunit.Assert.Equal(6, Ents(Yardage70.Constants.objSymbols).Count)
                 Dim hFront As Long = Ents(Yardage70.Constants.objSymbols)(0)
                 ' Each command below starts from a single selection of hFront.
                 Main.CAD1.DeSelectAll() : Main.CAD1.SetSelected(hFront, True)
                 Main.btnFlipH.PerformClick()
                 Dim sx, sy As Double
                 Main.CAD1.GetSymScale(hFront, sx, sy)
                 ' After one horizontal flip the product of the scales is −1, so exactly one axis
                 ' is mirrored.
                 Xunit.Assert.Equal(-1, sx * sy, 6)
                 Main.CAD1.DeSelectAll() : Main.CAD1.SetSelected(hFront, True)
                 Main.btnFlipV.PerformClick()
                 Main.CAD1.GetSymScale(hFront, sx, sy)
                 ' A vertical flip then mirrors the other axis too, giving (−1, −1); flipping
                 ' horizontally again returns x to 1, giving (1, −1).
                 Xunit.Assert.Equal({-1.0, -1.0}, {sx, sy})
                 Main.CAD1.DeSelectAll() : Main.CAD1.SetSelected(hFront, True)
                 Main.btnFlipH.PerformClick()
                 Main.CAD1.GetSymScale(hFront, sx, sy)
                 Xunit.Assert.Equal({1.0, -1.0}, {sx, sy})
                 Main.CAD1.DeSelectAll() : Main.CAD1.SetSelected(hFront, True)
                 Main.btnRotate.PerformClick()
                 ' Rotate turns the piece by π/4 (45°); only the size of the angle is checked, not
                 ' its sign.
                 Xunit.Assert.Equal(Math.PI / 4, Math.Abs(Main.CAD1.GetSymAngle(hFront)), 6)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub Undo_TakesBackTheLastCommand()
        OnUi(Sub()
                 Laid()
                 Main.CAD1.SetSelected(Ents(Yardage70.Constants.objSymbols)(0), True)
                 Main.btnCopy.PerformClick()
                 Xunit.Assert.Equal(6, Ents(Yardage70.Constants.objSymbols).Count)
                 ' Undo takes back only the copy, 6 back to 5.
                 Main.btnUndo.PerformClick()
                 Xunit.Assert.Equal(5, Ents(Yardage70.Constants.objSymbols).Count)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub Delete_ErasesTheSelection()
        OnUi(Sub()
                 Laid()
                 Main.CAD1.SetSelected(Ents(Yardage70.Constants.objSymbols)(2), True)
                 ' Delete removes only the selected piece, 5 to 4.
                 Main.btnDel.PerformClick()
                 Xunit.Assert.Equal(4, Ents(Yardage70.Constants.objSymbols).Count)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub ZoomsAndSelectAll_FitTheDrawingAndTheSelection()
        OnUi(Sub()
                 Laid()
                 Dim a(3), b(3) As Double
                 Main.CAD1.SetSelected(Ents(Yardage70.Constants.objSymbols)(4), True)
                 ' a holds the zoom window fitted to one piece and b the window of the whole
                 ' drawing; the width (x1 − x0) must grow, and the right edge reaches at least x =
                 ' 72, where Setup puts the fabric's far wall before Calculate.
                 Main.btnZoomSelected.PerformClick()
                 Main.CAD1.GetCurrentZoom(a(0), a(1), a(2), a(3))
                 Main.btnZoomAll.PerformClick()
                 Main.CAD1.GetCurrentZoom(b(0), b(1), b(2), b(3))
                 Xunit.Assert.True(b(2) - b(0) > a(2) - a(0))
                 Xunit.Assert.True(b(2) >= 72)
                 Main.btnSelectAll.PerformClick()
                 ' At least the five pieces are selected; the exact count is not fixed.
                 Xunit.Assert.True(Main.CAD1.GetSelectionCount() >= 5)
             End Sub)
    End Sub

    ' Zoom Window from two clicks on the canvas, then Pan by dragging it 60 pixels to the right.
    <Xunit.Fact>
    Public Sub ZoomWindowAndPan_MoveTheView()
        OnUi(Sub()
                 Laid()
                 Dim a(3), b(3), c(3) As Double
                 Main.CAD1.GetCurrentZoom(a(0), a(1), a(2), a(3))
                 Main.btnZoomWindow.PerformClick()
                 ' Two clicks 60 × 40 pixels apart mark the window's corners, and the new view
                 ' must be less than half the old width.
                 Mouse("OnMouseDown", 100, 100) : Mouse("OnMouseUp", 100, 100)
                 Mouse("OnMouseDown", 160, 140) : Mouse("OnMouseUp", 160, 140)
                 Main.CAD1.GetCurrentZoom(b(0), b(1), b(2), b(3))
                 Xunit.Assert.True(b(2) - b(0) < (a(2) - a(0)) / 2)
                 Main.btnPan.PerformClick()
                 ' The drag goes down, moves 1 pixel, moves on to 60 pixels right, then goes up,
                 ' in the order a mouse reports it; the view keeps its width and y, and its left
                 ' edge moves left as the drawing follows the mouse to the right.
                 Mouse("OnMouseDown", 100, 100) : Mouse("OnMouseMove", 101, 100) : Mouse("OnMouseMove", 161, 100) : Mouse("OnMouseUp", 161, 100)
                 Main.CAD1.GetCurrentZoom(c(0), c(1), c(2), c(3))
                 Xunit.Assert.Equal(b(2) - b(0), c(2) - c(0), 6)
                 Xunit.Assert.Equal(b(1), c(1), 6)
                 Xunit.Assert.True(c(0) < b(0))
             End Sub)
    End Sub

    ' The canvas keys: Space repeats the last command on the new selection; Escape ends the tool
    ' and drops the selection, and so does the side toolbar's Escape.
    <Xunit.Fact>
    Public Sub Keys_SpaceRepeatsTheCommandAndEscapeEndsIt()
        OnUi(Sub()
                 Laid()
                 Main.CAD1.SetSelected(Ents(Yardage70.Constants.objSymbols)(0), True)
                 Main.btnCopy.PerformClick()
                 Main.CAD1.DeSelectAll() : Main.CAD1.SetSelected(Ents(Yardage70.Constants.objSymbols)(1), True)
                 ' Space repeats Copy on the newly selected piece, 6 to 7.
                 Key(Keys.Space)
                 Xunit.Assert.Equal(7, Ents(Yardage70.Constants.objSymbols).Count)
                 Key(Keys.Escape)
                 Xunit.Assert.False(Main.CAD1.IsAnythingSelected())
                 ' After Escape, glCurrUserTool is back to 0.
                 Xunit.Assert.Equal(0, Yardage70.modYCGlobals.glCurrUserTool)
                 Main.btnText.PerformClick()
                 Main.btnESC.PerformClick()
                 Xunit.Assert.Equal(0L, Main.CAD1.GetCurrentToolId())
                 Xunit.Assert.Equal(0, Yardage70.modYCGlobals.glCurrUserTool)
             End Sub)
    End Sub

    ' Select Multiple Objects on: a click on a second piece adds it to the selection.
    <Xunit.Fact>
    Public Sub SelectMultiple_AddsEachClickedPiece()
        OnUi(Sub()
                 Laid()
                 ' btnSelect toggles Select Multiple Objects; the click in Finally turns it off
                 ' again, so later tests click with it off.
                 Main.btnSelect.PerformClick()
                 Try
                     ' Each click lands on the piece's outline through ClickOn, so a count of 2
                     ' shows that the second click added to the selection.
                     ClickOn(Ents(Yardage70.Constants.objSymbols)(0)) : ClickOn(Ents(Yardage70.Constants.objSymbols)(1))
                     Xunit.Assert.Equal(2, Main.CAD1.GetSelectionCount())
                 Finally
                     Main.btnSelect.PerformClick()
                 End Try
             End Sub)
    End Sub

    Private Shared Sub Key(k As Keys)
        ' OnKeyDown is a protected Control method, so it is reached by reflection with Instance or
        ' NonPublic binding and given the key in a KeyEventArgs.
        Main.CAD1.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Main.CAD1, {New KeyEventArgs(k)})
    End Sub

    ' A click on the canvas where piece h's outline crosses its middle height, rightmost.
    Private Shared Sub ClickOn(h As Long)
        ' The press and the release are at the same pixel, which makes a click, not a drag.
        Dim p As Point = PointOn(h)
        Mouse("OnMouseDown", p.X, p.Y) : Mouse("OnMouseUp", p.X, p.Y)
    End Sub

    ' The pixel of the canvas where piece h's outline crosses its middle height, rightmost, and the
    ' pixels to a unit (the control shows its zoom window centred, with a 3% margin).
    Private Shared Function PointOn(h As Long, Optional ByRef s As Double = 0) As Point
        Dim x0, y0, x1, y1, w(3) As Double
        Main.CAD1.GetEntityExtents(h, x0, y0, x1, y1)
        ' The extents are in drawing units; y is the piece's middle height.
        Dim y As Double = (y0 + y1) / 2
        ' Samples 201 points from the right edge x1 leftwards to x0 in steps of 1/200 of the width
        ' and keeps the first where FindEntity returns h, the rightmost hit; First throws
        ' InvalidOperationException if no sample hits the piece.
        Dim x As Double = Enumerable.Range(0, 201).Select(Function(i) x1 - (x1 - x0) * i / 200).First(Function(v) Main.CAD1.FindEntity(v, y) = h)
        Main.CAD1.GetCurrentZoom(w(0), w(1), w(2), w(3))
        Dim sz As Size = Main.CAD1.ClientSize
        ' s is pixels per unit for the zoom window fitted to the client area; for example, 600 ×
        ' 400 pixels and a window of 100 × 50 units give min(6, 8) / 1.06 ≈ 5.66.
        s = Math.Min(sz.Width / (w(2) - w(0)), sz.Height / (w(3) - w(1))) / 1.06
        ' Offsets from the window's centre are scaled by s; the y offset is subtracted because
        ' pixel rows grow downward while drawing y grows upward.
        Return New Point(CInt(sz.Width / 2 + (x - (w(0) + w(2)) / 2) * s), CInt(sz.Height / 2 - (y - (w(1) + w(3)) / 2) * s))
    End Function

    ' Laying a piece on the fabric: a click selects it, and a drag that starts on it moves it down
    ' below the fabric line (the drawing marked changed); Calculate then takes the length from it.
    <Xunit.Fact>
    Public Sub Drag_LaysThePieceOnTheFabric()
        OnUi(Sub()
                 Example()
                 Setup("45", False)
                 Main.btnCalculate.PerformClick()
                 ' Before any piece is moved, Calculate gives a length of 0 for the pieces as
                 ' Example places them.
                 Xunit.Assert.Equal(0, Yardage70.modYCStructures.udtLayout.FLength, 6)
                 Dim h As Long = Ents(Yardage70.Constants.objSymbols)(0), x0, y0, x1, y1, s As Double
                 Main.CAD1.GetEntityExtents(h, x0, y0, x1, y1)
                 ClickOn(h)
                 ' Cleared here so that the later check shows the drag itself marked the drawing
                 ' changed.
                 Yardage70.modYCGlobals.gbDrawingHasChanged = False
                 ' iDown is enough pixels to carry the piece's top y1 at least 1 unit below 0; for
                 ' example, y1 = 10 and s = 5.66 give ceiling(62.26) = 63 pixels, 63 / 5.66 ≈
                 ' 11.13 units, so the top ends near −1.13.
                 Dim p As Point = PointOn(h, s), iDown As Integer = CInt(Math.Ceiling((y1 + 1) * s))
                 Mouse("OnMouseDown", p.X, p.Y) : Mouse("OnMouseMove", p.X, p.Y + 10) : Mouse("OnMouseMove", p.X, p.Y + iDown) : Mouse("OnMouseUp", p.X, p.Y + iDown)
                 Dim a0, b0, a1, b1 As Double
                 Main.CAD1.GetEntityExtents(h, a0, b0, a1, b1)
                 ' The drag is straight down, so the right edge x1 is unchanged and the top falls
                 ' by exactly iDown / s.
                 Xunit.Assert.Equal(x1, a1, 6)
                 Xunit.Assert.Equal(y1 - iDown / s, b1, 6)
                 Xunit.Assert.True(b1 < 0)
                 Xunit.Assert.True(Yardage70.modYCGlobals.gbDrawingHasChanged)
                 Main.btnCalculate.PerformClick()
                 ' Calculate now measures the moved piece by its right edge x1, rounded to 2
                 ' places.
                 Xunit.Assert.Equal(Math.Round(x1, 2), Yardage70.modYCStructures.udtLayout.FLength, 6)
             End Sub)
    End Sub

    ' The left mouse button at x, y in CAD1, as the mouse gives it.
    Private Shared Sub Mouse(sEvent As String, x As Integer, y As Integer)
        ' A single left-button click count with no wheel delta, invoked by reflection in the same
        ' way as Key.
        Dim m As New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)
        Main.CAD1.GetType().GetMethod(sEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Main.CAD1, {m})
    End Sub

    <Xunit.Fact>
    Public Sub ObjectInfo_DescribesTheSelectedPiece()
        OnUi(Sub()
                 Laid()
                 Main.CAD1.SetSelected(Ents(Yardage70.Constants.objSymbols)(0), True)
                 Dim sInfo As String = ""
                 WhenShown(Of Yardage70.frmObjectInfo)(Sub(f)
                                                            sInfo = f.txtObjectInfo.Text
                                                            f.cmdClose.PerformClick()
                                                        End Sub)
                 Main.btnObjectInfo.PerformClick()
                 ' The info text for the first piece is checked only for containing "101".
                 Xunit.Assert.Contains("101", sInfo)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub Text_PlacesTheTypedTextWhereClicked()
        OnUi(Sub()
                 Laid()
                 WhenShown(Of Yardage70.frmTextEditor)(Sub(f)
                                                            f.txtText.Text = "Blue cotton, 45 in"
                                                            f.btnApply.PerformClick()
                                                        End Sub)
                 Main.btnText.PerformClick()
                 ' The Text button first shows this prompt and then waits for a click on the
                 ' canvas.
                 Xunit.Assert.Equal("Click to place the text insertion point", lstShown.Last())
                 ' The click is at the canvas centre, using integer halves of the width and
                 ' height; the editor handler set above fills in and applies the text.
                 Dim m As New MouseEventArgs(MouseButtons.Left, 1, Main.CAD1.Width \ 2, Main.CAD1.Height \ 2, 0)
                 Dim fl As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                 Main.CAD1.GetType().GetMethod("OnMouseDown", fl).Invoke(Main.CAD1, {m})
                 Main.CAD1.GetType().GetMethod("OnMouseUp", fl).Invoke(Main.CAD1, {m})
                 ' Exactly one text entity carries the typed string.
                 Xunit.Assert.Single(Ents(Yardage70.Constants.objText).Where(Function(h) Main.CAD1.GetTextString(h) = "Blue cotton, 45 in"))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub PrintMarks_Toggles()
        OnUi(Sub()
                 Example()
                 Dim b As Boolean = Yardage70.modYCStructures.udtPrint.PrintMarks
                 Main.btnPrintMarks.PerformClick()
                 ' One click flips PrintMarks, and the caption ends in ON or OFF for the new
                 ' state; the second click restores the starting value for later tests.
                 Xunit.Assert.Equal(Not b, Yardage70.modYCStructures.udtPrint.PrintMarks)
                 Xunit.Assert.EndsWith(If(b, "OFF", "ON"), Main.btnPrintMarks.Caption)
                 Main.btnPrintMarks.PerformClick()
                 Xunit.Assert.Equal(b, Yardage70.modYCStructures.udtPrint.PrintMarks)
             End Sub)
    End Sub

    ' Color Select: with one red line selected, the other red line is selected as well, the blue one not.
    <Xunit.Fact>
    Public Sub ColorSelect_PicksTheSelectedObjectsColour()
        OnUi(Sub()
                 Example()
                 Dim c As CADEngine.NET.CADControl = Main.CAD1
                 c.ClearDrawing()
                 For i As Integer = 0 To 2 : c.AddLine(0, i, 5, i) : Next
                 Dim h As List(Of Long) = Ents()
                 ' Only the middle line, h(1), is blue.
                 For i As Integer = 0 To 2 : c.SetColor(h(i), If(i = 1, Color.Blue, Color.Red)) : Next
                 c.SetSelected(h(0), True)
                 Main.btnColorSelect.PerformClick()
                 Dim n As Long
                 ' SortSelected returns the selection; the count it gives through n is not
                 ' checked.
                 Xunit.Assert.Equal({h(0), h(2)}, c.SortSelected(n).Cast(Of Long)().ToArray())
             End Sub)
    End Sub
End Class
