' The File menu: each job from its bar item, checked by the drawing or the file it leaves.
Public Class FileMenuTests

    <Xunit.Fact>
    Public Sub EvaluationMode_OpenMergeSaveSaveAsPrintReprintSaySo()
        OnUi(Sub()
                 Ready()
                 lstShown.Clear()
                 For Each b As DevExpress.XtraBars.BarItem In {Main.btnOpen, Main.btnMerge, Main.btnSave, Main.btnSaveAs, Main.btnPrint, Main.btnReprint}
                     b.PerformClick()
                 Next
                 Xunit.Assert.Equal(6, lstShown.Count)
                 Xunit.Assert.All(lstShown, Sub(s) Xunit.Assert.Contains("evaluation mode", s))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub New_ClearsTheDrawing()
        OnUi(Sub()
                 Ready()
                 Main.CAD1.AddLine(0, 0, 1, 1)
                 PatternEditor70.modPEGlobals.gbDrawingHasChanged = True
                 iAnswer = 2
                 Main.btnNew.PerformClick()
                 Xunit.Assert.Empty(Entities())
                 Xunit.Assert.Equal("Drawing 1", PatternEditor70.modPEGlobals.gsDrawingName)
             End Sub)
    End Sub

    ' Save As writes the drawing under the name typed (spaces become "_"); Save then writes to it.
    <Xunit.Fact>
    Public Sub SaveAsThenSave_WriteTheDrawingToTheFileNamed()
        OnUi(Sub()
                 Ready()
                 PatternEditor70.modPEGlobals.gbRetailMode = True
                 Dim sFile As String = ProgramFile("Contents", "my blouse.las"), sSaved As String = ProgramFile("Contents", "my_blouse.las")
                 IO.File.Delete(sSaved)
                 Main.CAD1.AddLine(0, 0, 2, 0)
                 Dim iCount As Integer = Entities().Count
                 ' The last folder saved to is where the dialog opens (the folder must exist for it).
                 PatternEditor70.modPEStructures.udtGlobal.LastSavePath = ProgramFile("Contents")
                 AnswerFileDialog(Main.SD1, sFile)
                 Main.btnSaveAs.PerformClick()
                 Xunit.Assert.Equal("my_blouse.las", PatternEditor70.modPEGlobals.gsDrawingName)
                 Dim c As New CADEngine.NET.CADControl
                 Xunit.Assert.True(c.LoadLAS(sSaved))
                 Xunit.Assert.Equal(iCount, CountOf(c))
                 Main.CAD1.AddLine(0, 1, 2, 1)
                 Main.btnSave.PerformClick()
                 c.ClearDrawing()
                 Xunit.Assert.True(c.LoadLAS(sSaved))
                 Xunit.Assert.Equal(iCount + 1, CountOf(c))
             End Sub)
    End Sub

    ' The open dialog answered as a user does: the folder picked in the tree (from the drive down),
    ' then the file in the file list; or at once the file in the recent list; then Open.
    ' (A DXF file is listed after a click on the dialog's show-all-files label.)
    Friend Shared Sub AnswerOpen(sFile As String, bRecent As Boolean)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f As PatternEditor70.frmOpen = Application.OpenForms.OfType(Of PatternEditor70.frmOpen)().FirstOrDefault()
                               If f Is Nothing OrElse Not f.Visible Then Exit Sub
                               t.Dispose()
                               If sFile.EndsWith(".dxf") Then ClickOn(f.lblShowFiles)
                               If bRecent Then
                                   f.lstRecentFiles.SelectedItem = f.lstRecentFiles.Items.Cast(Of String)().First(Function(x) Norm(x) = sFile)
                               Else
                                   Dim n As TreeNode = f.TreeView.Nodes.Cast(Of TreeNode)().First(Function(x) CStr(x.Tag) = "Computer").Nodes(0)
                                   f.TreeView.SelectedNode = n
                                   For Each sPart As String In IO.Path.GetDirectoryName(sFile).Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
                                       n = n.Nodes.Cast(Of TreeNode)().First(Function(x) x.Text = sPart)
                                       f.TreeView.SelectedNode = n
                                   Next
                                   f.lvwFiles.Items.Cast(Of ListViewItem)().First(Function(x) x.Text = IO.Path.GetFileName(sFile)).Selected = True
                               End If
                               f.btnOpen.PerformClick()
                           End Sub
        t.Start()
    End Sub

    ' Opened from the folder list and again from the recent list of a new dialog (no folder
    ' picked), the drawing replaces the one shown, and Save writes back to the file opened.
    <Xunit.Fact>
    Public Sub Open_FromTheFolderAndTheRecentList_ThenSaveWritesBack()
        OnUi(Sub()
                 Ready()
                 PatternEditor70.modPEGlobals.gbRetailMode = True
                 Dim sFile As String = ProgramFile("Contents", "opened.las")
                 Dim c As New CADEngine.NET.CADControl
                 c.AddLine(0, 0, 3, 0) : c.AddCircle(5, 5, 6, 5)
                 c.SaveLAS(sFile)
                 For Each bRecent As Boolean In {False, True}
                     PatternEditor70.modPEGlobals.gbDrawingHasChanged = False
                     iAnswer = 2
                     If bRecent Then PatternEditor70.My.MyProject.Forms.frmOpen.Dispose() : Main.CAD1.ClearDrawing()
                     AnswerOpen(sFile, bRecent)
                     Main.btnOpen.PerformClick()
                     Xunit.Assert.Equal({1L, 3L}, Entities().Select(Function(h) Main.CAD1.GetKind(h)))
                     Xunit.Assert.Equal(sFile, Norm(PatternEditor70.modPEStructures.udtGlobal.CurrPath & PatternEditor70.modPEGlobals.gsDrawingName))
                     Xunit.Assert.Contains(sFile, PatternEditor70.modPEGlobals.gsRecentFiles.Select(AddressOf Norm))
                 Next
                 Main.CAD1.AddPoint(1, 1)
                 Main.btnSave.PerformClick()
                 c.ClearDrawing()
                 c.LoadLAS(sFile)
                 Xunit.Assert.Equal(3, CountOf(c))
             End Sub)
    End Sub

    ' A DXF drawing opens as its entities.
    <Xunit.Fact>
    Public Sub Open_DxfFile()
        OnUi(Sub()
                 Ready()
                 PatternEditor70.modPEGlobals.gbRetailMode = True
                 Dim c As New CADEngine.NET.CADControl
                 c.AddLine(0, 0, 4, 0) : c.AddArc(0, 0, 1, 1, 2, 0)
                 Dim sDxf As String = ProgramFile("Contents", "opened.dxf")
                 c.SaveDXF(sDxf)
                 PatternEditor70.modPEGlobals.gbDrawingHasChanged = False
                 iAnswer = 2
                 AnswerOpen(sDxf, False)
                 Main.btnOpen.PerformClick()
                 Xunit.Assert.Equal({1L, 8L}, Entities().Select(Function(h) Main.CAD1.GetKind(h)))
             End Sub)
    End Sub

    ' An image opens as a picture entity, 10 pixels to the inch.
    <Xunit.Fact>
    Public Sub Open_ImageFile()
        OnUi(Sub()
                 Ready()
                 PatternEditor70.modPEGlobals.gbRetailMode = True
                 Dim sFile As String = ProgramFile("Contents", "photo.png")
                 Using b As New Bitmap(20, 10)
                     b.Save(sFile, Imaging.ImageFormat.Png)
                 End Using
                 PatternEditor70.modPEGlobals.gbDrawingHasChanged = False
                 iAnswer = 2
                 AnswerOpen(sFile, False)
                 Try
                     Main.btnOpen.PerformClick()
                 Finally
                     ' Mono's Save As dialog makes the thumbnails of the pictures it lists on a thread that
                     ' holds the dialog up when it is answered at once (SaveAs_AnImage lists Contents).
                     IO.File.Delete(sFile)
                 End Try
                 Dim h As Long = Entities().Single()
                 Dim x0, y0, x1, y1 As Double
                 Main.CAD1.GetEntityExtents(h, x0, y0, x1, y1)
                 Xunit.Assert.Equal({10L, 2L, 1L}, {Main.CAD1.GetKind(h), CLng(x1 - x0), CLng(y1 - y0)})
             End Sub)
    End Sub

    ' Save As with the png type chosen writes the drawing as a picture.
    <Xunit.Fact>
    Public Sub SaveAs_AnImage()
        OnUi(Sub()
                 Ready()
                 PatternEditor70.modPEGlobals.gbRetailMode = True
                 Dim sFile As String = ProgramFile("Contents", "shot.png")
                 IO.File.Delete(sFile)
                 PatternEditor70.modPEStructures.udtGlobal.LastSavePath = ProgramFile("Contents")
                 Main.SD1.FilterIndex = 3
                 AnswerFileDialog(Main.SD1, sFile)
                 Main.btnSaveAs.PerformClick()
                 Main.SD1.FilterIndex = 1
                 Using b As New Bitmap(sFile)
                     Xunit.Assert.Equal(800, b.Width)
                 End Using
             End Sub)
    End Sub

    ' Merge puts the file's entities to the right of the drawing.
    <Xunit.Fact>
    Public Sub Merge_AddsTheFileBesideTheDrawing()
        OnUi(Sub()
                 Ready()
                 PatternEditor70.modPEGlobals.gbRetailMode = True
                 Dim sFile As String = ProgramFile("Contents", "merged.las")
                 Dim c As New CADEngine.NET.CADControl
                 c.AddLine(0, 0, 3, 0)
                 c.SaveLAS(sFile)
                 Dim lBefore As List(Of Long) = Entities()
                 Dim x0, y0, x1, y1 As Double
                 Main.CAD1.SelectAll() : Main.CAD1.ZoomSelectedTool() : Main.CAD1.GetCurrentZoom(x0, y0, x1, y1) : Main.CAD1.DeSelectAll()
                 AnswerOpen(sFile, False)
                 Main.btnMerge.PerformClick()
                 Dim l As List(Of Long) = NewSince(lBefore)
                 Xunit.Assert.Single(l)
                 Xunit.Assert.True(PointOf(l(0), 0).X > x1)
             End Sub)
    End Sub

    ' The printer stand-in's pages: Printouts\ in the folder of the program that runs.
    Private Shared Function Page(sName As String) As String
        Dim a As Reflection.Assembly = If(Reflection.Assembly.GetEntryAssembly(), GetType(CADEngine.NET.CADControl).Assembly)
        Return IO.Path.Combine(IO.Path.GetDirectoryName(a.Location), "Printouts", sName & "_p1.png")
    End Function

    ' Print answers Yes to the registration marks and to the blocks; the page is printed, a copy
    ' kept for Reprint, the print help page written. Reprint prints that copy again.
    <Xunit.Fact>
    Public Sub PrintThenReprint_PrintTheDrawingsPages()
        OnUi(Sub()
                 Ready()
                 PatternEditor70.modPEGlobals.gbRetailMode = True
                 PatternEditor70.modPEGlobals.gsDrawingName = "printed.las"
                 Main.CAD1.AddLine(0, 0, 2, 2)
                 IO.File.Delete(Page("printed"))
                 iAnswer = 2
                 lstShown.Clear()
                 Main.btnPrint.PerformClick()
                 Xunit.Assert.True(IO.File.Exists(Page("printed")), Page("printed") & String.Join("|", lstShown))
                 Xunit.Assert.True(IO.File.Exists(ProgramFile("Contents", "Reprints", "PE", "printed.las")))
                 Xunit.Assert.False(IO.File.Exists(ProgramFile("Contents", "printed.las")))
                 Xunit.Assert.True(IO.File.Exists(PatternEditor70.modPEGlobals.gsPrintHelpHTML))
                 IO.File.Delete(Page("printed"))
                 Dim t As New Timer With {.Interval = 100}
                 AddHandler t.Tick, Sub()
                                        Dim f As PatternEditor70.frmReprint = Application.OpenForms.OfType(Of PatternEditor70.frmReprint)().FirstOrDefault()
                                        If f Is Nothing OrElse Not f.Visible Then Exit Sub
                                        t.Dispose()
                                        f.lstPrintFiles.SelectedItem = "printed.las"
                                        f.btnPrint.PerformClick()
                                        f.btnDone.PerformClick()
                                    End Sub
                 t.Start()
                 PatternEditor70.modPEGlobals.gbRetailMode = True
                 Main.btnReprint.PerformClick()
                 Xunit.Assert.True(IO.File.Exists(Page("printed")))
             End Sub)
    End Sub

    ' A path of the program's, with its "\" as this system writes it.
    Private Shared Function Norm(s As String) As String
        Return If(s, "").Replace("\", IO.Path.DirectorySeparatorChar).Replace(IO.Path.DirectorySeparatorChar & IO.Path.DirectorySeparatorChar, IO.Path.DirectorySeparatorChar)
    End Function

    Private Shared Function CountOf(c As CADEngine.NET.CADControl) As Integer
        Dim h As Long, n As Integer, b As Boolean = c.First(h)
        While b
            If c.IsValid(h) Then n += 1
            b = c.Next(h)
        End While
        Return n
    End Function

    ' Reprint's Delete (answered Yes) removes the layout picked from its folder and from the list.
    <Xunit.Fact>
    Public Sub ReprintDelete_RemovesTheLayoutPicked()
        OnUi(Sub()
                 Ready()
                 Dim sFile As String = ProgramFile("Contents", "Reprints", "PE", "old.las")
                 Dim c As New CADEngine.NET.CADControl
                 c.AddLine(0, 0, 2, 2)
                 c.SaveLAS(sFile)
                 Dim iListed As Integer = -1
                 Dim t As New Timer With {.Interval = 100}
                 AddHandler t.Tick, Sub()
                                        Dim f As PatternEditor70.frmReprint = Application.OpenForms.OfType(Of PatternEditor70.frmReprint)().FirstOrDefault()
                                        If f Is Nothing OrElse Not f.Visible Then Exit Sub
                                        t.Dispose()
                                        f.lstPrintFiles.SelectedItem = "old.las"
                                        iAnswer = 2
                                        f.btnDelete.PerformClick()
                                        iListed = f.lstPrintFiles.Items.Cast(Of Object)().Count(Function(x) x.ToString() = "old.las")
                                        f.btnDone.PerformClick()
                                    End Sub
                 t.Start()
                 PatternEditor70.modPEGlobals.gbRetailMode = True
                 Main.btnReprint.PerformClick()
                 Xunit.Assert.False(IO.File.Exists(sFile))
                 Xunit.Assert.Equal(0, iListed)
             End Sub)
    End Sub
End Class
