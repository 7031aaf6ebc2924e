Imports System.Reflection
Imports Xunit

' Save, print, guide sheet, full screen, catalog, wild styles, designer, collections, report editor
' and help centre of 003, each run as a user runs it: the start, a passed licence check (set by the
' test), the Classic interface, a garment drafted, then the job's buttons.
Public Class SavePrintTests

    ' The entities of a CAD view, and of a .las file loaded into a new one.
    Private Shared Function spCount(cad As CADEngine.NET.CADControl) As Integer
        Dim h As Long, n As Integer
        Dim ok As Boolean = cad.First(h)
        While ok
            n += 1
            ok = cad.Next(h)
        End While
        Return n
    End Function

    Private Shared Function spLoadCount(sFile As String) As Integer
        Using cad As New CADEngine.NET.CADControl
            Assert.True(cad.LoadLAS(sFile), sFile & " does not load.")
            Return spCount(cad)
        End Using
    End Function

    ' The printer stand-ins' folders: the CAD control prints beside its entry program (here the
    ' test host's copy of CADEngine.dll), the printing system beside the test.
    Private Shared ReadOnly Property spCadPrintouts As String
        Get
            Return IO.Path.Combine(IO.Path.GetDirectoryName(If(Assembly.GetEntryAssembly(), GetType(CADEngine.NET.CADControl).Assembly).Location), "Printouts")
        End Get
    End Property

    Private Shared ReadOnly Property spDocPrintouts As String
        Get
            Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Printouts")
        End Get
    End Property

    Private Shared Function spPrintJobs() As String()
        If Not IO.Directory.Exists(spDocPrintouts) Then Return New String() {}
        Return IO.Directory.GetFiles(spDocPrintouts, "Print_*.png")
    End Function

    ' Toolbar Save on the drafted skirt, the style name typed, then Save.
    Private Shared Sub spSaveSkirt(sStyle As String)
        ElraDor.My.MyProject.Forms.frmSkirts.tbSave.PerformClick()
        Application.DoEvents()
        ElraDor.My.MyProject.Forms.frmSave.txtStyleName.Text = sStyle
        ElraDor.My.MyProject.Forms.frmSave.btnSave.PerformClick()
        Application.DoEvents()
    End Sub

    ' frmSaveNext's Open Style, then the saved style sStyle (a skirt unless iGarment says) viewed
    ' in the catalog.
    Private Shared Sub spViewStyle(sStyle As String, Optional iGarment As Integer = 8)
        ElraDor.My.MyProject.Forms.frmSaveNext.btnOpenStyle.PerformClick()
        Application.DoEvents()
        ElraDor.My.MyProject.Forms.frmCatalog.GetOpenStyleName(sStyle, iGarment)
    End Sub

    ' The height of what is drawn on layer iLayer.
    Private Shared Function spLayerHeight(iLayer As Integer) As Double
        Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
        Dim y0 As Double = Double.MaxValue, y1 As Double = Double.MinValue, h As Long, a, b, c, d As Double
        Dim ok As Boolean = cad.First(h)
        While ok
            If cad.GetLayer(h) = iLayer AndAlso cad.GetEntityExtents(h, a, b, c, d) Then y0 = Math.Min(y0, b) : y1 = Math.Max(y1, d)
            ok = cad.Next(h)
        End While
        Return y1 - y0
    End Function

    Private Shared Function spText(sFile As String) As String
        Dim s As String = Text.RegularExpressions.Regex.Replace(IO.File.ReadAllText(sFile), "<[^>]*>", " ")
        Return Text.RegularExpressions.Regex.Replace(s.Replace("&nbsp;", " "), "\s+", " ")
    End Function

    ' Toolbar Save on a drafted skirt, a style name, the RTF summary, Save: the pattern set and the
    ' two views under Patterns\Skirts, the style's rows, the summary, then frmSaveNext and its Print.
    <Fact>
    Public Sub spSaveWritesPatternsRecordAndSummary()
        Dim sDir As String = tsNewFolder()
        Dim iSet As Integer
        Dim bNext As Boolean
        Dim sPrint As String = ""
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmSkirts.tbSave.PerformClick()
                        Application.DoEvents()
                        F.frmSave.txtStyleName.Text = "Test Skirt"
                        tsClick(F.frmSave.optFormat2)
                        F.frmSave.btnSave.PerformClick()
                        Application.DoEvents()
                        iSet = spCount(F.frmSave.CADAll)
                        bNext = F.frmSaveNext.Visible
                        F.frmSaveNext.btnPrint.PerformClick()
                        Application.DoEvents()
                        sPrint = ElraDor.modGlobals.gsFormFlag & "|" & F.frmPrint.Visible & "|" & (spCount(F.frmPrint.CADAll) > 0)
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Dim sPatterns As String = IO.Path.Combine(sDir, "Patterns", "Skirts")
        Assert.True(iSet > 0, "The set is empty.")
        Assert.Equal(iSet, spLoadCount(IO.Path.Combine(sPatterns, "Test_Skirt.las")))
        ' The views hold the sketch, drawn from the symbol libraries of Drawings\JALTELIX7 (none ship).
        spLoadCount(IO.Path.Combine(sPatterns, "Images", "Test_Skirt_FrontView.las"))
        spLoadCount(IO.Path.Combine(sPatterns, "Images", "Test_Skirt_BackView.las"))
        For Each sTable As String In {"StyleOptions", "StyleSettings", "StyleSettings2", "StyleText"}
            Assert.Equal({"Test_Skirt|8"}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT StyleName, GarmentType FROM " & sTable))
        Next
        Dim sSummary As String = IO.Path.Combine(sDir, "Summaries", "Skirts", "Test_Skirt.rtf")
        Assert.True(IO.File.Exists(sSummary), "No summary.")
        Assert.StartsWith("{\rtf", IO.File.ReadAllText(sSummary))
        Assert.Contains("Skirt", IO.File.ReadAllText(sSummary))
        Assert.True(bNext, "frmSaveNext is not shown.")
        Assert.Equal("frmPrint|True|True", sPrint)
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' The Style Summary tab of a Twist top, of a Peplum top with a belted front of width 3, and of
    ' an Armband Case (the designer catalog's Styles rows hold them): the summary gives Twist's
    ' center front dart, the belt width, and the case's opening height and width.
    <Fact>
    Public Sub spStyleSummaryGivesTheStyleDetails()
        Dim sDir As String = tsNewFolder()
        tsRows(sDir, "JALTELIX7Designer.sdf", "INSERT INTO Styles(Tops, TopsImage, TopsTags, Accessories, AccessoriesImage, AccessoriesTags) VALUES ('Peplum', 'Peplum', 5, 'Armband Case', 'ArmbandCase', 5)")
        tsRows(sDir, "JALTELIX7Designer.sdf", "INSERT INTO Styles(Tops, TopsImage, TopsTags) VALUES ('Twist', 'Twist', 6)")
        Dim sSummary As String = IO.Path.Combine(sDir, "Contents", "HTML", "Summary.htm")
        Dim sTwist As String = "", sBelted As String = "", sArmband As String = ""
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmBlouses.lstMainStyles.SelectedIndex = F.frmBlouses.lstMainStyles.Items.IndexOf("Twist")
                        tsClick(F.frmBlouses.lstMainStyles)
                        F.frmBlouses.tabPatterns.SelectedTabPageIndex = 1
                        Application.DoEvents()
                        sTwist = spText(sSummary)
                        F.frmBlouses.tabPatterns.SelectedTabPageIndex = 0
                        F.frmBlouses.lstMainStyles.SelectedIndex = F.frmBlouses.lstMainStyles.Items.IndexOf("Peplum")
                        tsClick(F.frmBlouses.lstMainStyles)
                        tsClick(F.frmBlouses.chkBeltFront)
                        F.frmBlouses.cmbBeltWidth.SelectedIndex = F.frmBlouses.cmbBeltWidth.Properties.Items.IndexOf(3.0)
                        F.frmBlouses.tabPatterns.SelectedTabPageIndex = 1
                        Application.DoEvents()
                        sBelted = spText(sSummary)
                    End Sub, bClassic:=True, iGarment:=2, iAnswer:=2)
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmAccessories.lstMainStyles.SelectedIndex = F.frmAccessories.lstMainStyles.Items.IndexOf("Armband Case")
                        tsClick(F.frmAccessories.lstMainStyles)
                        F.frmAccessories.tabPatterns.SelectedTabPageIndex = 1
                        Application.DoEvents()
                        sArmband = spText(sSummary)
                    End Sub, bClassic:=True, iGarment:=9, iAnswer:=2)
        Assert.Contains("Front Darts: Center Front ", sTwist)
        Assert.Contains("Belted Front: Yes", sBelted)
        Assert.Contains("Belt Width: 3 ", sBelted)
        Assert.Contains("Style: Armband Case", sArmband)
        Assert.Contains("Opening Height: 4 Opening Width: 3 ", sArmband)
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' A skirt saved, then, back on the skirt, saved again under its name with the question to
    ' replace it answered No: the saved pattern set is left as it was.
    <Fact>
    Public Sub spSaveAnsweredNoLeavesTheSavedStyle()
        Dim sDir As String = tsNewFolder()
        Dim sSet As String = IO.Path.Combine(sDir, "Patterns", "Skirts", "Keep_Skirt.las")
        Dim dSaved As New DateTime(2020, 1, 1)
        tsRun(sDir, Sub()
                        spSaveSkirt("Keep Skirt")
                        IO.File.SetLastWriteTime(sSet, dSaved)
                        ElraDor.My.MyProject.Forms.frmSaveNext.btnSE.PerformClick()
                        Application.DoEvents()
                        tsAnswer = 1
                        spSaveSkirt("Keep Skirt")
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Assert.Contains(tsShown, Function(m) m.StartsWith("A style with this name already exists."))
        Assert.Equal(dSaved, IO.File.GetLastWriteTime(sSet))
    End Sub

    ' frmSaveNext's Pattern Editor and Yardage buttons hand the saved style on through the Settings
    ' row (the sibling programs are not in the test's folder, so none starts).
    <Fact>
    Public Sub spSaveNextHandsTheStyleToPatternEditorAndYardage()
        Dim sDir As String = tsNewFolder()
        Dim lstPE As List(Of String) = Nothing
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        spSaveSkirt("Hand Skirt")
                        F.frmSaveNext.btnPE.PerformClick()
                        Application.DoEvents()
                        lstPE = tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT OpenPE, OpenYC, OpenStyleName, LastSavePath FROM Settings")
                        spSaveSkirt("Hand Skirt")
                        F.frmSaveNext.btnYC.PerformClick()
                        Application.DoEvents()
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Dim sPath As String = sDir & "\Patterns\Skirts\"
        Assert.Equal({"True|False|Hand_Skirt|" & sPath}, lstPE)
        Assert.Equal({"False|True|Hand_Skirt|" & sPath}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT OpenPE, OpenYC, OpenStyleName, LastSavePath FROM Settings"))
        Assert.Contains(tsShown, Function(m) m.StartsWith("A style with this name already exists."))
    End Sub

    ' Toolbar Print, a style name, Next, then Print Patterns (its reminders to review the summary and
    ' guide sheet first answered No: their Yes stops the print) and Print Summary on frmPrint: a page
    ' per tile of the pattern set at full scale, then one print job for the summary. A client chart
    ' is loaded (the sample chart may not be printed). spGuideSheetNamesThePiecesToCut prints the
    ' guide sheet.
    <Fact>
    Public Sub spPrintWritesAPagePerTile()
        Dim sDir As String = tsNewFolder()
        For Each s As String In If(IO.Directory.Exists(spCadPrintouts), IO.Directory.GetFiles(spCadPrintouts, "Print_Skirt_p*.png"), New String() {})
            IO.File.Delete(s)
        Next
        ' A print job's pages are named Print_<date>_<time>_<ms>_p<page>; the tiles Print_Skirt_p<page>.
        Dim spJobs As Func(Of Integer) = Function() spPrintJobs().Select(Function(f) Text.RegularExpressions.Regex.Match(IO.Path.GetFileName(f), "^Print_\d{8}_\d{6}_\d{3}_p").Value).Where(Function(x) x <> "").Distinct().Count()
        Dim iJobs As Integer = spJobs()
        Dim bPrint As Boolean
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        ElraDor.modGlobals.gsFirstName = "Ann" : ElraDor.modGlobals.gsLastName = "Client"
                        F.frmSkirts.tbPrint.PerformClick()
                        Application.DoEvents()
                        F.frmStyleName.txtStyleName.Text = "Print_Skirt"
                        F.frmStyleName.btnNext.PerformClick()
                        Application.DoEvents()
                        bPrint = F.frmPrint.Visible
                        tsAnswer = 1
                        F.frmPrint.btnPrintPatterns.PerformClick()
                        Application.DoEvents()
                        tsAnswer = 2
                        F.frmPrint.btnPrintSummary.PerformClick()
                        Application.DoEvents()
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Assert.True(bPrint, "frmPrint is not shown.")
        ' The printed set is kept for reprints; its extents at full scale on 8 x 10.5 in tiles.
        Dim x0 As Double = Double.MaxValue, y0 As Double = Double.MaxValue, x1 As Double = Double.MinValue, y1 As Double = Double.MinValue
        Using cad As New CADEngine.NET.CADControl
            Assert.True(cad.LoadLAS(IO.Path.Combine(sDir, "Contents", "Reprints", "SE", "Print_Skirt.las")))
            Dim h As Long
            Dim ok As Boolean = cad.First(h)
            While ok
                Dim a, b, c, d As Double
                If cad.GetEntityExtents(h, a, b, c, d) Then x0 = Math.Min(x0, a) : y0 = Math.Min(y0, b) : x1 = Math.Max(x1, c) : y1 = Math.Max(y1, d)
                ok = cad.Next(h)
            End While
        End Using
        Dim iTiles As Integer = CInt(Math.Ceiling((x1 - x0) / 8 - 0.000001)) * CInt(Math.Ceiling((y1 - y0) / 10.5 - 0.000001))
        Assert.True(iTiles > 1)
        Assert.Equal(iTiles, IO.Directory.GetFiles(spCadPrintouts, "Print_Skirt_p*.png").Length)
        Assert.False(IO.File.Exists(IO.Path.Combine(sDir, "Contents", "Print_Skirt.las")), "The file sent to the printer is left.")
        Assert.Equal(iJobs + 1, spJobs())
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' frmPrint's options rebuild the set: Square adds the test square and unchecking it rebuilds
    ' the set without it; Flip turns the set over (same entities, mirrored top to bottom).
    <Fact>
    Public Sub spPrintOptionsRebuildTheSet()
        Dim sDir As String = tsNewFolder()
        Dim iBase, iSquare, iUnsquare As Integer
        Dim dBefore(), dFlipped() As Double
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        ElraDor.modStructures.udtGlobal.PrintSquare = False
                        F.frmSkirts.tbPrint.PerformClick()
                        Application.DoEvents()
                        F.frmStyleName.txtStyleName.Text = "Option_Skirt"
                        F.frmStyleName.btnNext.PerformClick()
                        Application.DoEvents()
                        Dim cad As CADEngine.NET.CADControl = F.frmPrint.CADAll
                        iBase = spCount(cad)
                        F.frmPrint.chkSquare.Checked = True
                        iSquare = spCount(cad)
                        F.frmPrint.chkSquare.Checked = False
                        iUnsquare = spCount(cad)
                        dBefore = spFirstExtents(cad)
                        F.frmPrint.chkFlip.Checked = True
                        dFlipped = spFirstExtents(cad)
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Assert.True(iBase > 0)
        Assert.True(iSquare > iBase, "No square.")
        Assert.Equal(iBase, iUnsquare)
        Assert.NotEqual(dBefore, dFlipped)
        Assert.Equal("", tsErrors(sDir))
    End Sub

    Private Shared Function spFirstExtents(cad As CADEngine.NET.CADControl) As Double()
        Dim h As Long, a, b, c, d As Double
        cad.First(h)
        cad.GetEntityExtents(h, a, b, c, d)
        Return {Math.Round(a, 3), Math.Round(b, 3), Math.Round(c, 3), Math.Round(d, 3)}
    End Function

    ' Toolbar Guide Sheet on a drafted skirt: GuideSheet.htm names the style and its pieces to cut,
    ' and Print sends it to the printer.
    <Fact>
    Public Sub spGuideSheetNamesThePiecesToCut()
        Dim sDir As String = tsNewFolder()
        Dim iJobs As Integer = spPrintJobs().Length
        Dim bShown As Boolean
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmSkirts.tbGuideSheet.PerformClick()
                        Application.DoEvents()
                        bShown = F.frmGuideSheet.Visible
                        F.frmGuideSheet.btnPrint.PerformClick()
                        Application.DoEvents()
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Assert.True(bShown)
        Dim s As String = spText(IO.Path.Combine(sDir, "Contents", "HTML", "GuideSheet.htm"))
        Assert.Contains("Garment Type: Style:", s)
        Assert.Contains("Skirt Classic", s)
        Assert.Contains("Patterns to Cut Front: Cut 1 on fold Back: Cut 1 on fold", s)
        Assert.Contains("Step: 1 Introduction", s)
        Assert.True(spPrintJobs().Length > iJobs, "Nothing printed.")
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' Toolbar Guide Sheet on a top with a straight-hem sleeve: the Set In (shirt) sleeve is sewn in
    ' the side and underarm seam, the Darted Cap sleeve has its underarm seam stitched before it is
    ' set in, and neither gets the godet steps.
    <Fact>
    Public Sub spGuideSheetSewsAStraightHemSleevesUnderarmSeam()
        Dim sDir As String = tsNewFolder()
        Dim lst As New List(Of String)
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmBlouses.tabAll.SelectedTabPageIndex = 2
                        Application.DoEvents()
                        For Each sSleeve As String In {"Set In", "Darted Cap"}
                            F.frmBlouses.lstSleeveStyles.SelectedIndex = F.frmBlouses.lstSleeveStyles.Items.IndexOf(sSleeve)
                            tsClick(F.frmBlouses.lstSleeveStyles)
                            F.frmBlouses.tbGuideSheet.PerformClick()
                            Application.DoEvents()
                            F.frmGuideSheet.Close()
                            lst.Add(spText(IO.Path.Combine(sDir, "Contents", "HTML", "GuideSheet.htm")))
                        Next
                    End Sub, bClassic:=True, iGarment:=2, iAnswer:=2)
        Assert.Contains("Sew Side and Underarm Seams", lst(0))
        Assert.Contains("Stitch the underarm seam along the seam line.", lst(1))
        Assert.DoesNotContain("Godet", lst(0) & lst(1))
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' Toolbar Guide Sheet on a skirt with belt loops and its waistband: the belt loops are sewn
    ' once, after the waistband.
    <Fact>
    Public Sub spGuideSheetSewsBeltLoopsOnce()
        Dim sDir As String = tsNewFolder()
        Dim iWaist As Integer
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        tsClick(F.frmSkirts.optWaist2)
                        ElraDor.modStructures.udtStyle.BeltLoops = True
                        iWaist = ElraDor.modStructures.udtStyle.LWaist
                        F.frmSkirts.tbGuideSheet.PerformClick()
                        Application.DoEvents()
                        F.frmGuideSheet.Close()
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Dim s As String = spText(IO.Path.Combine(sDir, "Contents", "HTML", "GuideSheet.htm"))
        Assert.Equal(2, iWaist)
        Assert.Equal(1, Text.RegularExpressions.Regex.Matches(s, "Sew Belt Loops").Count)
        Assert.True(s.IndexOf("Sew Waistband") < s.IndexOf("Sew Belt Loops"))
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' Toolbar Guide Sheet on pants with a casing (elastic) waist and no closure: the notions list
    ' the elastic.
    <Fact>
    Public Sub spGuideSheetListsTheElasticOfPullOnPants()
        Dim sDir As String = tsNewFolder()
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        tsClick(F.frmPants.optClosure0)
                        tsClick(F.frmPants.optWaist1)
                        F.frmPants.tbGuideSheet.PerformClick()
                        Application.DoEvents()
                        F.frmGuideSheet.Close()
                    End Sub, bClassic:=True, iGarment:=6, iAnswer:=2)
        Assert.Contains("Notions Elastic:", spText(IO.Path.Combine(sDir, "Contents", "HTML", "GuideSheet.htm")))
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' Toolbar Full Screen: the pattern set opened in the full-screen CAD view; Save writes it to
    ' FullScreen.las with the same entities; Done returns to the garment form.
    <Fact>
    Public Sub spFullScreenOpensAndSavesTheSet()
        Dim sDir As String = tsNewFolder()
        Dim iSet As Integer
        Dim sBack As String = ""
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmSkirts.tbFullScreen.PerformClick()
                        Application.DoEvents()
                        iSet = spCount(F.frmFullScreen.CADAll)
                        tsClick(F.frmFullScreen.lblSave)
                        F.frmFullScreen.tbDone.PerformClick()
                        Application.DoEvents()
                        sBack = ElraDor.modGlobals.gsFormFlag
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Assert.True(iSet > 0)
        Assert.Equal(iSet, spLoadCount(IO.Path.Combine(sDir, "Contents", "FullScreen.las")))
        Assert.Equal("frmSkirts", sBack)
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' Full screen tools: everything selected, Change (frmChange) to red and the third width, Apply;
    ' the number pad types into the command line; select by colour picks the red entities.
    <Fact>
    Public Sub spFullScreenChangesColourAndWidth()
        Dim sDir As String = tsNewFolder()
        Dim iSet As Integer, iRed As Integer = -1, iPicked As Integer = -1
        Dim sCmd As String = ""
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmSkirts.tbFullScreen.PerformClick()
                        Application.DoEvents()
                        Dim cad As CADEngine.NET.CADControl = F.frmFullScreen.CADAll
                        iSet = spCount(cad)
                        cad.SelectAll()
                        F.frmFullScreen.tbCH.PerformClick()
                        Application.DoEvents()
                        F.frmChange.cboColorEdit.EditValue = Color.Red
                        F.frmChange.btnWidth2.Checked = True
                        F.frmChange.btnApply.PerformClick()
                        Application.DoEvents()
                        iRed = 0
                        Dim h As Long, r, g, b As Long
                        Dim ok As Boolean = cad.First(h)
                        While ok
                            If cad.GetColorRGB(h, r, g, b) AndAlso r = 255 AndAlso g = 0 AndAlso b = 0 Then iRed += 1
                            ok = cad.Next(h)
                        End While
                        F.frmFullScreen.tbNumbers.PerformClick()
                        Application.DoEvents()
                        F.frmTouchMode.btn1.PerformClick()
                        F.frmTouchMode.btnDecimal.PerformClick()
                        F.frmTouchMode.btn5.PerformClick()
                        sCmd = F.frmFullScreen.lblCmd.Text
                        cad.DeSelectAll()
                        ok = cad.First(h)
                        cad.SetSelected(h, True)
                        F.frmFullScreen.tbColor.PerformClick()
                        Application.DoEvents()
                        iPicked = 0
                        ok = cad.FirstSelected(h)
                        While ok
                            iPicked += 1
                            ok = cad.NextSelected(h)
                        End While
                        tsClick(F.frmFullScreen.lblSave)
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Assert.True(iSet > 0)
        Assert.Equal(iSet, iRed)
        Assert.Equal("1.5", sCmd)
        Assert.Equal(iSet, iPicked)
        Dim lstEnt As String() = IO.File.ReadAllLines(IO.Path.Combine(sDir, "Contents", "FullScreen.las")).Where(Function(l) l.StartsWith("ENT" & vbTab)).ToArray()
        Assert.Equal(iSet, lstEnt.Length)
        Assert.All(lstEnt, Sub(l) Assert.Equal({"255,0,0", "3"}, l.Split(vbTab(0)).Skip(3).Take(3).Where(Function(x, n) n <> 1).ToArray()))
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' Full screen, Open (frmOpen): the folders walked down from the root to Examples, the example
    ' drawing picked and opened; its entities are merged beside the set.
    <Fact>
    Public Sub spFullScreenOpensALasFile()
        Dim sDir As String = tsNewFolder()
        Dim iSet As Integer, iAfter As Integer
        Dim iFile As Integer = spLoadCount(IO.Path.Combine(sDir, "Examples", "PEDemo_Blouse.las"))
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmSkirts.tbFullScreen.PerformClick()
                        Application.DoEvents()
                        iSet = spCount(F.frmFullScreen.CADAll)
                        Dim t As New Timer With {.Interval = 100}
                        AddHandler t.Tick, Sub()
                                               Dim fo As ElraDor.frmOpen = Application.OpenForms.OfType(Of ElraDor.frmOpen)().FirstOrDefault()
                                               If fo Is Nothing OrElse Not fo.Visible Then Exit Sub
                                               t.Stop()
                                               Dim nd As TreeNode = fo.TreeView.Nodes.Cast(Of TreeNode)().First(Function(n) CStr(n.Tag) = "Computer").Nodes.Cast(Of TreeNode)().First(Function(n) CStr(n.Tag) = "/")
                                               fo.TreeView.SelectedNode = nd
                                               For Each sPart As String In (sDir & "/Examples").Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
                                                   nd = nd.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = sPart)
                                                   fo.TreeView.SelectedNode = nd
                                               Next
                                               fo.lvwFiles.Items.Cast(Of ListViewItem)().First(Function(li) li.Text = "PEDemo_Blouse.las").Selected = True
                                               tsClick(fo.lvwFiles)
                                               fo.btnOpen.PerformClick()
                                           End Sub
                        t.Start()
                        F.frmFullScreen.tbFO.PerformClick()
                        t.Dispose()
                        Application.DoEvents()
                        iAfter = spCount(F.frmFullScreen.CADAll)
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Assert.True(iSet > 0 AndAlso iFile > 0)
        Assert.Equal(iSet + iFile, iAfter)
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' A saved style in the catalog: frmSaveNext's Open Style shows the catalog, the style's link
    ' views it, Update saves its notes, Print Summary prints it, Delete removes its files, rows and
    ' link.
    <Fact>
    Public Sub spCatalogViewsPrintsAndDeletesAStyle()
        Dim sDir As String = tsNewFolder()
        Dim iJobs As Integer = spPrintJobs().Length
        Dim bCatalog As Boolean
        Dim sViewed As String = "", sNotes As String = ""
        Dim lstBefore As List(Of String) = Nothing
        Dim lstListed As New List(Of String)
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        spSaveSkirt("Cat Skirt")
                        lstBefore = tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT StyleName FROM StyleOptions")
                        F.frmSaveNext.btnOpenStyle.PerformClick()
                        Application.DoEvents()
                        bCatalog = F.frmCatalog.Visible
                        Dim pick As Action = Sub()
                                                 For Each g As DevExpress.XtraNavBar.NavBarGroup In F.frmCatalog.navbarGarments.Groups
                                                     For Each l As DevExpress.XtraNavBar.NavBarItemLink In g.ItemLinks
                                                         If CStr(l.Item.Tag) = "Cat_Skirt" Then l.PerformClick() : Application.DoEvents()
                                                     Next
                                                 Next
                                             End Sub
                        pick()
                        sViewed = ElraDor.modStructures.udtStyle.StyleName & "|" & ElraDor.modStructures.udtStyleText.UStyle
                        F.frmCatalog.txtNotes.Text = "Lined with silk"
                        F.frmCatalog.btnUpdate.PerformClick()
                        Application.DoEvents()
                        sNotes = String.Join(",", tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT Notes FROM StyleOptions"))
                        ' The update reloads the list, which leaves no garment type chosen: the style is picked again.
                        pick()
                        F.frmCatalog.btnPrint.PerformClick()
                        Application.DoEvents()
                        F.frmCatalog.btnDelete.PerformClick()
                        Application.DoEvents()
                        For Each g As DevExpress.XtraNavBar.NavBarGroup In F.frmCatalog.navbarGarments.Groups
                            lstListed.AddRange(g.ItemLinks.Select(Function(l) CStr(l.Item.Tag)))
                        Next
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Assert.Equal({"Cat_Skirt"}, lstBefore)
        Assert.True(bCatalog, "The catalog is not shown.")
        Assert.Equal("Cat_Skirt|Classic", sViewed)
        Assert.Equal("Lined with silk", sNotes)
        Assert.True(spPrintJobs().Length > iJobs, "The summary is not printed.")
        Assert.Contains(tsShown, Function(m) m.Contains("Delete style: Cat_Skirt?"))
        Assert.Empty(tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT StyleName FROM StyleOptions"))
        Assert.Empty(lstListed)
        Assert.False(IO.File.Exists(IO.Path.Combine(sDir, "Patterns", "Skirts", "Cat_Skirt.las")))
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' A saved skirt with a length other than the form's first, opened from the catalog (its page's
    ' link, then Open) with the Designer interface chosen: the skirt form comes back with the
    ' style's length and its pattern drafted; the home screen's garments then open the designer.
    <Fact>
    Public Sub spCatalogOpensAStyleToEdit()
        Dim sDir As String = tsNewFolder()
        Dim sFirst As String = "", sSaved As String = "", sOpened As String = "", sNext As String = ""
        Dim iEntities As Integer
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        sFirst = F.frmSkirts.cmbLength.Text
                        F.frmSkirts.cmbLength.SelectedIndex = F.frmSkirts.cmbLength.Properties.Items.Count - 1
                        sSaved = F.frmSkirts.cmbLength.Text
                        spSaveSkirt("Edit Skirt")
                        spViewStyle("Edit_Skirt")
                        Application.DoEvents()
                        ElraDor.modDefaultStructures.udtDefault.InterfaceStyle = ElraDor.modEnumerators.InterfaceType.Designer
                        ElraDor.modStructures.udtGlobal.InterfaceStyle = 0
                        F.frmCatalog.btnOpen.PerformClick()
                        Application.DoEvents()
                        sOpened = ElraDor.modGlobals.gsFormFlag & "|" & F.frmSkirts.Visible & "|" & ElraDor.modStructures.udtStyle.StyleName & "|" & F.frmSkirts.cmbLength.Text
                        iEntities = spCount(F.frmSkirts.CAD1)
                        ' Home, its reminders to save first answered No, then a garment.
                        tsAnswer = 1
                        F.frmSkirts.tbHome.PerformClick()
                        Application.DoEvents()
                        F.frmWelcome.btnDresses.PerformClick()
                        Application.DoEvents()
                        sNext = ElraDor.modGlobals.gsFormFlag & "|" & F.frmDesigner.Visible
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Assert.NotEqual(sFirst, sSaved)
        Assert.Equal("frmSkirts|True|Edit_Skirt|" & sSaved, sOpened)
        Assert.Equal("frmDesigner|True", sNext)
        Assert.True(iEntities > 0, "Nothing drafted.")
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' A top with a Set In sleeve of Elbow length, saved, then opened from the catalog: its sleeve
    ' (layer 119) is drawn as long as before the save, not at the default length.
    <Fact>
    Public Sub spCatalogOpensATopWithItsSleeveLength()
        Dim sDir As String = tsNewFolder()
        Dim dHeight(1) As Double
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmBlouses.tabAll.SelectedTabPageIndex = 2
                        Application.DoEvents()
                        F.frmBlouses.lstSleeveStyles.SelectedIndex = F.frmBlouses.lstSleeveStyles.Items.IndexOf("Set In")
                        tsClick(F.frmBlouses.lstSleeveStyles)
                        tsClick(F.frmBlouses.optSlvLength2)
                        dHeight(0) = spLayerHeight(ElraDor.modLayerConstants.lySleeve)
                        F.frmBlouses.tbSave.PerformClick()
                        Application.DoEvents()
                        F.frmSave.txtStyleName.Text = "Elbow Top"
                        F.frmSave.btnSave.PerformClick()
                        Application.DoEvents()
                        spViewStyle("Elbow_Top", 2)
                        F.frmCatalog.btnOpen.PerformClick()
                        Application.DoEvents()
                        F.frmBlouses.tabAll.SelectedTabPageIndex = 2
                        Application.DoEvents()
                        dHeight(1) = spLayerHeight(ElraDor.modLayerConstants.lySleeve)
                    End Sub, bClassic:=True, iGarment:=2, iAnswer:=2)
        Assert.True(dHeight(0) > 0, "No sleeve drawn.")
        Assert.Equal(dHeight(0), dHeight(1), 3)
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' Pants with a Waistline Width of 2, saved, then opened from the catalog: the form shows 2 and
    ' the waistband (layer 135) is drawn as high as before the save, not at the default width.
    <Fact>
    Public Sub spCatalogOpensPantsWithTheirWaistbandWidth()
        Dim sDir As String = tsNewFolder()
        Dim sWidth(1) As String, dHeight(1) As Double
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        tsClick(F.frmPants.optWaist2)
                        F.frmPants.tabAll.SelectedTabPageIndex = 2
                        Application.DoEvents()
                        F.frmPants.cmbWaistband.SelectedIndex = F.frmPants.cmbWaistband.Properties.Items.IndexOf(2.0)
                        Application.DoEvents()
                        sWidth(0) = F.frmPants.cmbWaistband.Text
                        dHeight(0) = spLayerHeight(ElraDor.modLayerConstants.lyWaistband)
                        F.frmPants.tbSave.PerformClick()
                        Application.DoEvents()
                        F.frmSave.txtStyleName.Text = "Wide Band Pants"
                        F.frmSave.btnSave.PerformClick()
                        Application.DoEvents()
                        spViewStyle("Wide_Band_Pants", 6)
                        F.frmCatalog.btnOpen.PerformClick()
                        Application.DoEvents()
                        F.frmPants.tabAll.SelectedTabPageIndex = 2
                        Application.DoEvents()
                        sWidth(1) = F.frmPants.cmbWaistband.Text
                        dHeight(1) = spLayerHeight(ElraDor.modLayerConstants.lyWaistband)
                    End Sub, bClassic:=True, iGarment:=6, iAnswer:=2)
        Assert.Equal({"2", "2"}, sWidth)
        Assert.True(dHeight(0) > 0, "No waistband drawn.")
        Assert.Equal(dHeight(0), dHeight(1), 3)
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' The catalog's Pattern Editor and Yardage buttons hand the viewed style on through the
    ' Settings row (the sibling programs are not in the test's folder, so none starts).
    <Fact>
    Public Sub spCatalogHandsTheStyleToPatternEditorAndYardage()
        Dim sDir As String = tsNewFolder()
        Dim lstPE As List(Of String) = Nothing
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        spSaveSkirt("Hand Skirt")
                        spViewStyle("Hand_Skirt")
                        F.frmCatalog.btnPE.PerformClick()
                        Application.DoEvents()
                        lstPE = tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT OpenPE, OpenYC, OpenStyleName, LastSavePath FROM Settings")
                        F.frmCatalog.btnYC.PerformClick()
                        Application.DoEvents()
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Dim sPath As String = sDir & "\Patterns\Skirts\"
        Assert.Equal({"True|False|Hand_Skirt|" & sPath}, lstPE)
        Assert.Equal({"False|True|Hand_Skirt|" & sPath}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT OpenPE, OpenYC, OpenStyleName, LastSavePath FROM Settings"))
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' A saved style with a layout that Yardage saved for it: the catalog's Yardage page shows the
    ' layout, a swatch is opened for it (its copy written in Layouts\Images) and the fabric typed,
    ' Save writes both to the layout's row.
    <Fact>
    Public Sub spCatalogSavesTheYardageLayoutDetail()
        Dim sDir As String = tsNewFolder()
        Dim sPhoto As String = IO.Path.Combine(sDir, "Drawings", "Images", "Classic Shirt.png")
        Dim sShown As String = ""
        Dim bSwatch As Boolean
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        spSaveSkirt("Lay Skirt")
                        ' The layout row and flag as Yardage leaves them.
                        tsRows(sDir, "JALTELIX7Charts.sdf", "INSERT INTO Layouts(LayoutName, GarmentType, StyleName, Length, Width, TopSelvage, BottomSelvage, sSpreadType) VALUES ('Lay_Skirt_45', 8, 'Lay_Skirt', 90, 45, 0.5, 0.5, 'Single')")
                        tsRows(sDir, "JALTELIX7Charts.sdf", "UPDATE StyleOptions SET LayoutSaved = 1")
                        spViewStyle("Lay_Skirt")
                        F.frmCatalog.tabAll.SelectedTabPage = F.frmCatalog.tabAll.TabPages(5)
                        Application.DoEvents()
                        sShown = F.frmCatalog.cmbLayouts.Text & "|" & F.frmCatalog.lblLength.Text & "|" & F.frmCatalog.lblLengthYds.Text & "|" & F.frmCatalog.lblWidth.Text
                        tsAnswerFileDialog(F.frmCatalog.CD1, sPhoto)
                        F.frmCatalog.btnOpenSwatch.PerformClick()
                        Application.DoEvents()
                        bSwatch = F.frmCatalog.picSwatch.Image IsNot Nothing
                        F.frmCatalog.txtFabrics.Text = "Cotton denim"
                        F.frmCatalog.btnSaveLayout.PerformClick()
                        Application.DoEvents()
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Assert.Equal("Lay_Skirt_45|90|2.5|45", sShown)
        Assert.True(bSwatch, "The swatch is not shown.")
        Assert.Contains(tsShown, Function(m) m = "Update yardage details for Lay_Skirt_45?")
        Assert.Equal({"Lay_Skirt_45_Swatch.png|Cotton denim"}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT Swatch, Fabric FROM Layouts"))
        Assert.True(IO.File.Exists(IO.Path.Combine(sDir, "Layouts", "Images", "Lay_Skirt_45_Swatch.png")), "The swatch is not written.")
    End Sub

    ' A saved skirt with a layout that Yardage saved for it: the catalog's Yardage Summary page
    ' and its Print, a print job of the summary written for the layout. Then Home, a new skirt
    ' saved and viewed: it has no layout.
    <Fact>
    Public Sub spCatalogPrintsTheYardageSummary()
        Dim sDir As String = tsNewFolder()
        Dim iJobs, iYardage As Integer
        Dim sNext As String = ""
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        spSaveSkirt("Yard Skirt")
                        tsRows(sDir, "JALTELIX7Charts.sdf", "INSERT INTO Layouts(LayoutName, GarmentType, StyleName, Length, Width, TopSelvage, BottomSelvage, sSpreadType, Fabric) VALUES ('Yard_Skirt_60', 8, 'Yard_Skirt', 72, 60, 0.5, 0.5, 'Single', 'Wool crepe')")
                        tsRows(sDir, "JALTELIX7Charts.sdf", "UPDATE StyleOptions SET LayoutSaved = 1")
                        spViewStyle("Yard_Skirt")
                        iJobs = spPrintJobs().Length
                        F.frmCatalog.tabAll.SelectedTabPage = F.frmCatalog.tabAll.TabPages(6)
                        Application.DoEvents()
                        F.frmCatalog.btnPrintYardage.PerformClick()
                        Application.DoEvents()
                        iYardage = spPrintJobs().Length
                        F.frmCatalog.btnHome.PerformClick()
                        Application.DoEvents()
                        spSaveSkirt("Next Skirt")
                        spViewStyle("Next_Skirt")
                        sNext = ElraDor.modStructures.udtStyle.LayoutSaved & "|" & F.frmCatalog.cmbLayouts.Properties.Items.Count
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Dim sYardage As String = spText(IO.Path.Combine(sDir, "Contents", "HTML", "YCSummary.htm"))
        Assert.Contains("Yardage Summary: Yard_Skirt", sYardage)
        Assert.Contains("Layout Name: Yard_Skirt_60 Fabric Width: 60 in Fabric Length: 72 in Fabric Length: 2 yds", sYardage)
        Assert.Contains("Fabric Description: Wool crepe", sYardage)
        Assert.True(iYardage > iJobs, "The summary is not printed.")
        Assert.Equal("False|0", sNext)
        Assert.Equal({"Next_Skirt|False", "Yard_Skirt|True"}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT StyleName, LayoutSaved FROM StyleOptions ORDER BY StyleName"))
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' A saved style's front photo (the catalog's Photos page, Open, a file chosen) kept with the
    ' style by Update under Summaries\Skirts\Photos, shown again when the style is viewed again,
    ' then removed by Clear.
    <Fact>
    Public Sub spCatalogKeepsAndClearsAStylePhoto()
        Dim sDir As String = tsNewFolder()
        Dim sPhoto As String = IO.Path.Combine(sDir, "Drawings", "Images", "Classic Shirt.png")
        Dim sKept As String = IO.Path.Combine(sDir, "Summaries", "Skirts", "Photos", "Photo_Skirt_FrontView.png")
        Dim bShown, bKept, bShownAgain, bCleared As Boolean
        Dim lstKept As List(Of String) = Nothing
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        spSaveSkirt("Photo Skirt")
                        spViewStyle("Photo_Skirt")
                        F.frmCatalog.tabAll.SelectedTabPage = F.frmCatalog.tabAll.TabPages(3)
                        Application.DoEvents()
                        tsAnswerFileDialog(F.frmCatalog.CD1, sPhoto)
                        F.frmCatalog.btnOpen0.PerformClick()
                        Application.DoEvents()
                        bShown = F.frmCatalog.picFront.Image IsNot Nothing
                        F.frmCatalog.btnUpdate.PerformClick()
                        Application.DoEvents()
                        lstKept = tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT FrontView FROM StyleOptions")
                        bKept = IO.File.Exists(sKept)
                        F.frmCatalog.GetOpenStyleName("Photo_Skirt", 8)
                        F.frmCatalog.tabAll.SelectedTabPage = F.frmCatalog.tabAll.TabPages(3)
                        Application.DoEvents()
                        bShownAgain = F.frmCatalog.picFront.Image IsNot Nothing
                        F.frmCatalog.btnClear0.PerformClick()
                        Application.DoEvents()
                        bCleared = F.frmCatalog.picFront.Image Is Nothing AndAlso ElraDor.modStructures.udtStyle.FrontView = ""
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Assert.True(bShown, "The photo is not shown.")
        Assert.Equal({"Photo_Skirt_FrontView.png"}, lstKept)
        Assert.Contains("This style has been updated.", tsShown)
        Assert.True(bKept, "The photo is not kept.")
        Assert.True(bShownAgain, "The kept photo is not shown again.")
        Assert.True(bCleared, "The photo is not cleared.")
        Assert.False(IO.File.Exists(sKept), "The photo is not removed.")
    End Sub

    ' The catalog's Email on a saved style viewed there, with no mail server: the form opens as
    ' Send Summary with the style's name filled, its link shows the summaries folder in the folder
    ' view (the stand-in explorer.exe, which Mono finds in the folder the program starts from;
    ' closed afterwards), and Send writes Summaries\summary.txt for the user to send, says what to
    ' do and shows that folder again.
    <Fact>
    Public Sub spCatalogMailWritesTheSummaryForTheUserToSend()
        Dim sDir As String = tsNewFolder()
        Dim d As New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not IO.File.Exists(IO.Path.Combine(d.FullName, "bin", "Program", "explorer.exe"))
            d = d.Parent
        End While
        IO.File.Copy(IO.Path.Combine(d.FullName, "bin", "Program", "explorer.exe"), IO.Path.Combine(sDir, "explorer.exe"))
        Dim sStart As String = Environment.CurrentDirectory
        Dim lstViews As New List(Of String)
        Dim sMode As String = ""
        Environment.CurrentDirectory = sDir
        Try
            tsRun(sDir, Sub()
                            spSaveSkirt("Cat Skirt")
                            spViewStyle("Cat_Skirt")
                            tsOnDialog = Sub(dlg As Form)
                                             Dim m As frmEmail = dlg
                                             sMode = m.Text & "|" & m.txtStyleName.Text & "|" & m.lnkOpen.Text
                                             tsClick(m.lnkOpen)
                                             m.txtEmail.Text = "jane@example.com" : m.txtTelephone.Text = "555 0100"
                                             m.txtNotes.Text = "Please check the waist"
                                             m.btnSend.PerformClick()
                                             m.Close()
                                         End Sub
                            ElraDor.My.MyProject.Forms.frmCatalog.btnEmail.PerformClick()
                        End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Finally
            Environment.CurrentDirectory = sStart
            ' The folder views started on this test's folder (their command lines), each closed.
            For i As Integer = 1 To 50
                For Each p As Process In Process.GetProcesses()
                    Dim sCmd As String = ""
                    Try
                        sCmd = IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Replace(vbNullChar, " ").Trim()
                    Catch
                    End Try
                    If sCmd.Contains(sDir) Then lstViews.Add(sCmd.Substring(sCmd.IndexOf("explorer.exe"))) : p.Kill()
                Next
                If lstViews.Count > 1 Then Exit For
                Threading.Thread.Sleep(100)
            Next
        End Try
        Assert.Equal("Send Summary|Cat_Skirt|Open Summaries Folder", sMode)
        Dim sSummary As String = IO.File.ReadAllText(IO.Path.Combine(sDir, "Summaries", "summary.txt"))
        Assert.Contains("Style Name:  Cat_Skirt", sSummary)
        Assert.Contains("Please check the waist", sSummary)
        Assert.Contains(tsShown, Function(m) m.StartsWith("To send your style summary, attach this Notepad file - summary.txt"))
        Assert.Equal({"explorer.exe " & sDir & "/Summaries/", "explorer.exe " & sDir & "/Summaries/"}, lstViews)
    End Sub

    ' The catalog's Reprint (frmReprint) on a printed set kept in Contents\Reprints\SE, where Print
    ' keeps it: the set is listed, previewed, printed again (a page per tile) and deleted.
    <Fact>
    Public Sub spCatalogReprintListsPreviewsPrintsAndDeletes()
        Dim sDir As String = tsNewFolder()
        ' A set of two lines, 20 in wide: three tiles across.
        Dim sSet As String = IO.Path.Combine(sDir, "Contents", "Reprints", "SE", "Rep_Skirt.las")
        Using cad As New CADEngine.NET.CADControl
            cad.AddLine(0, 0, 20, 0)
            cad.AddLine(0, 0, 0, 5)
            cad.SaveLAS(sSet)
        End Using
        For Each s As String In If(IO.Directory.Exists(spCadPrintouts), IO.Directory.GetFiles(spCadPrintouts, "Rep_Skirt_p*.png"), New String() {})
            IO.File.Delete(s)
        Next
        Dim sListed As String = "", sAfter As String = ""
        Dim bShown As Boolean
        Dim iPreview As Integer
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmWelcome.btnStyleCatalog.PerformClick()
                        Application.DoEvents()
                        F.frmCatalog.btnReprint.PerformClick()
                        Application.DoEvents()
                        bShown = F.frmReprint.Visible
                        sListed = String.Join(",", F.frmReprint.lstPrintFiles.Items.Cast(Of Object)().Select(Function(x) x.ToString()))
                        F.frmReprint.lstPrintFiles.SelectedIndex = 0
                        Application.DoEvents()
                        iPreview = spCount(F.frmReprint.CADReprint)
                        F.frmReprint.btnPrint.PerformClick()
                        Application.DoEvents()
                        F.frmReprint.btnDelete.PerformClick()
                        Application.DoEvents()
                        sAfter = F.frmReprint.lstPrintFiles.Items.Count.ToString()
                        F.frmReprint.btnDone.PerformClick()
                        Application.DoEvents()
                        sAfter &= "|" & ElraDor.modGlobals.gsFormFlag & "|" & F.frmCatalog.Visible
                    End Sub, bClassic:=True, iAnswer:=2)
        Assert.True(bShown, "frmReprint is not shown.")
        Assert.Equal("Rep_Skirt.las", sListed)
        Assert.Equal(2, iPreview)
        Assert.Equal(3, IO.Directory.GetFiles(spCadPrintouts, "Rep_Skirt_p*.png").Length)
        Assert.Contains(tsShown, Function(m) m.StartsWith("This command cannot be undone.  Delete print layout Rep_Skirt.las"))
        Assert.False(IO.File.Exists(sSet), "The set is not deleted.")
        Assert.Equal("0|frmCatalog|True", sAfter)
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' Tops / Jackets on the home screen, in the Designer interface that ships: the designer's style
    ' gallery holds the styles of tops with their pictures, and nothing is logged.
    <Fact>
    Public Sub spDesignerGalleryHoldsTheTops()
        Dim sDir As String = tsNewFolder()
        Dim lstStyles As List(Of String) = Nothing
        tsRun(sDir, Sub()
                        ElraDor.My.MyProject.Forms.frmWelcome.btnBlouses.PerformClick()
                        Application.DoEvents()
                        lstStyles = ElraDor.My.MyProject.Forms.frmDesigner.galleryStyle.Gallery.Groups.SelectMany(Function(g) g.Items).Where(Function(x) x.Image IsNot Nothing).Select(Function(x) x.Caption).ToList()
                    End Sub)
        Assert.Equal({"Classic", "Raglan", "Kimono", "Dolman"}, lstStyles)
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' The Designer interface's skirt designer: the Gathered style picked in its gallery, the
    ' wizard's next page and back to the first, then Reset (answered Yes) puts the Classic style
    ' and its sketch back.
    <Fact>
    Public Sub spDesignerWizardPagesAndReset()
        Dim sDir As String = tsNewFolder()
        Dim lst As New List(Of String)
        Dim iFirst, iPicked, iReset As Integer
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        ElraDor.modDefaultStructures.udtDefault.InterfaceStyle = ElraDor.modEnumerators.InterfaceType.Designer
                        ElraDor.modStructures.udtGlobal.InterfaceStyle = 0
                        F.frmWelcome.btnSkirts.PerformClick()
                        Application.DoEvents()
                        iFirst = spCount(F.frmDesigner.CAD2)
                        lst.Add(ElraDor.modGlobals.gsCurrentNav & " " & ElraDor.modStructures.udtStyle.LStyle)
                        F.frmDesigner.galleryStyle.Gallery.Groups(0).Items.First(Function(x) x.Caption = "Gathered").PerformClick()
                        Application.DoEvents()
                        iPicked = spCount(F.frmDesigner.CAD2)
                        lst.Add(ElraDor.modGlobals.gsCurrentNav & " " & ElraDor.modStructures.udtStyle.LStyle)
                        F.frmDesigner.btnNext.PerformClick()
                        Application.DoEvents()
                        lst.Add(ElraDor.modGlobals.gsCurrentNav & " " & ElraDor.modControlArrays.navBack.Enabled)
                        F.frmDesigner.btnBack.PerformClick()
                        Application.DoEvents()
                        lst.Add(ElraDor.modGlobals.gsCurrentNav & " " & ElraDor.modControlArrays.navBack.Enabled & " " & ElraDor.modStructures.udtStyle.LStyle)
                        F.frmDesigner.btnReset.PerformClick()
                        Application.DoEvents()
                        iReset = spCount(F.frmDesigner.CAD2)
                        lst.Add(ElraDor.modGlobals.gsCurrentNav & " " & ElraDor.modStructures.udtStyle.LStyle)
                    End Sub, bClassic:=True, iAnswer:=2)
        Assert.Equal({"Style 1", "Style 4", "Waist Fit True", "Style False 4", "Style 1"}, lst)
        Assert.NotEqual(iFirst, iPicked)
        Assert.Equal(iFirst, iReset)
        Assert.Contains("Reset all style options?", tsShown)
    End Sub

    ' The tops designer with Twist picked (the designer catalog's rows hold it and offer only its
    ' yoke, sleeve and collar pages): the summary gives Twist's center front dart, and Next from
    ' the yoke page, no yoke chosen, goes on to the sleeve and collar pages, then to the last page.
    <Fact>
    Public Sub spDesignerTopsPagesFollowTheStyle()
        Dim sDir As String = tsNewFolder()
        tsRows(sDir, "JALTELIX7Designer.sdf", "INSERT INTO Styles(Tops, TopsImage, TopsTags) VALUES ('Twist', 'Classic', 5)")
        tsRows(sDir, "JALTELIX7Designer.sdf", "INSERT INTO TopsOptionCounts VALUES (5, 0, 0, 0, 0, 1, 0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0)")
        Dim lst As New List(Of String)
        Dim sSummary As String = ""
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        ElraDor.modDefaultStructures.udtDefault.InterfaceStyle = ElraDor.modEnumerators.InterfaceType.Designer
                        ElraDor.modStructures.udtGlobal.InterfaceStyle = 0
                        F.frmWelcome.btnBlouses.PerformClick()
                        Application.DoEvents()
                        F.frmDesigner.galleryStyle.Gallery.Groups(0).Items.First(Function(x) x.Caption = "Twist").PerformClick()
                        Application.DoEvents()
                        sSummary = spText(IO.Path.Combine(sDir, "Contents", "HTML", "Summary.htm"))
                        For i As Integer = 1 To 5
                            F.frmDesigner.btnNext.PerformClick()
                            Application.DoEvents()
                            lst.Add(ElraDor.modGlobals.gsCurrentNav)
                            If Not ElraDor.modControlArrays.navNext.Enabled Then Exit For
                        Next
                    End Sub, bClassic:=True, iAnswer:=2)
        Assert.Contains("Front Darts: Center Front ", sSummary)
        Assert.Equal({"Yokes", "Sleeve Style", "Collar Style", "Integrated Pocket"}, lst)
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' Next in the tops and pants designers goes on to the last page whatever the style leaves set
    ' (the catalog's counts rows): Dolman with no options from its underarm page to its sleeve
    ' pages; Classic with only panel, sleeve and collar options from the panel page; Waist Fit with
    ' a train and pleats to Train Style; Collar Roll Type with a hemline sweep to Hemline Sweep;
    ' Peplum Style with only a collar to Collar Style; a jacket's Front Neckline with only its
    ' length to Jacket Length; Classic pants with no options and Godets as hemline (3) from Style.
    <Fact>
    Public Sub spDesignerPagesGoOnToTheLastPage()
        Dim sDir As String = tsNewFolder()
        tsRows(sDir, "JALTELIX7Designer.sdf", "UPDATE TopsOptionCounts SET FNeck = 0, BNeck = 0, UClosure = 0, BClosure = 0, Yoke = 0, FDarts = 0, BDarts = 0, NumFTorsoDarts = 0, NumBTorsoDarts = 0, CollarStyle = 0, SleeveStyle = 0, HemlineSweep = 0, HemlineTreatment = 0, HemShape = 0, WaistFit = 0, Pleats = 0, PanelStyle = 0")
        tsRows(sDir, "JALTELIX7Designer.sdf", "UPDATE TopsOptionCounts SET CollarStyle = 1, SleeveStyle = 1, PanelStyle = 1 WHERE Tag = 1")
        tsRows(sDir, "JALTELIX7Designer.sdf", "UPDATE PantsOptionCounts SET Waistline = 0, Closure = 0, PantLegStyle = 0, SkortPanel = 0, Hemline = 0, PantLenOption = 0, WaistFit = 0")
        Dim lst As New List(Of String)
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        Dim NextOn = Sub()
                                         For i As Integer = 1 To 6
                                             F.frmDesigner.btnNext.PerformClick()
                                             Application.DoEvents()
                                             lst.Add(ElraDor.modGlobals.gsCurrentNav)
                                             If Not ElraDor.modControlArrays.navNext.Enabled Then Exit For
                                         Next
                                         lst.Add("|")
                                     End Sub
                        Dim Pick = Sub(sStyle As String) F.frmDesigner.galleryStyle.Gallery.Groups(0).Items.First(Function(x) x.Caption = sStyle).PerformClick()
                        ElraDor.modDefaultStructures.udtDefault.InterfaceStyle = ElraDor.modEnumerators.InterfaceType.Designer
                        ElraDor.modStructures.udtGlobal.InterfaceStyle = 0
                        F.frmWelcome.btnBlouses.PerformClick()
                        Application.DoEvents()
                        Pick("Dolman")
                        NextOn()
                        F.frmDesigner.btnReset.PerformClick()
                        Pick("Classic")
                        NextOn()
                        ' The flags set as the designer's pages set them, then Next on the page named:
                        ' a Peplum with only a collar left, a jacket with only its length left.
                        For Each sPage As String In {"Waist Fit", "Collar Roll Type", "Peplum Style", "Front Neckline"}
                            ElraDor.modStructures.udtCount = Nothing
                            ElraDor.modStructures.udtCount.TrainStyle = (sPage = "Waist Fit" Or sPage = "Collar Roll Type")
                            ElraDor.modStructures.udtCount.Pleats = ElraDor.modStructures.udtCount.TrainStyle
                            ElraDor.modStructures.udtCount.HemlineSweep = (sPage = "Collar Roll Type")
                            ElraDor.modStructures.udtCount.CollarStyle = (sPage = "Peplum Style")
                            ElraDor.modStructures.udtCount.SheathLenOption = (sPage = "Front Neckline")
                            If sPage = "Front Neckline" Then ElraDor.modGlobals.giGarmentType = ElraDor.modConstants.gtJacket
                            ElraDor.modGlobals.gsCurrentNav = sPage
                            ElraDor.modControlArrays.navNext.Enabled = True
                            NextOn()
                        Next
                        F.frmDesigner.btnPants.PerformClick()
                        Application.DoEvents()
                        Pick("Classic")
                        ElraDor.modStructures.udtStyle.PantsHemline = 3
                        NextOn()
                    End Sub, bClassic:=True, iAnswer:=2)
        Assert.Equal({"Kimono/Dolman Underarm Style", "Sleeve Length", "Sleeve Cuff", "Integrated Pocket", "|",
                      "Panel Style", "Sleeve Style", "Collar Style", "Integrated Pocket", "|",
                      "Train Style", "Pleats", "Integrated Pocket", "|", "Hemline Sweep", "Train Style", "Pleats", "Integrated Pocket", "|",
                      "Collar Style", "Integrated Pocket", "|", "Jacket Length", "Integrated Pocket", "|",
                      "Integrated Pocket", "|"}, lst)
        Assert.Equal("", tsErrors(sDir))
    End Sub

    ' The skirt designer switched to dresses from its garment menu: the designer's title, garment
    ' type and first wizard page follow it, the chart's fit and design defaults for dresses are
    ' loaded in place of those for skirts, and Draft then drafts a dress.
    <Fact>
    Public Sub spDesignerSwitchesGarmentType()
        Dim sDir As String = tsNewFolder()
        Dim sDress As String = "", sDrafted As String = "", sDefaults As String = ""
        Dim iEntities As Integer
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        ' The chart's defaults as frmDefaults saves them, one row a garment.
                        Dim sName As String = "'" & ElraDor.modGlobals.gsFirstName.Replace("'", "''") & "', '" & ElraDor.modGlobals.gsLastName.Replace("'", "''") & "', "
                        For Each sRow As String In {"8, 1.25, 0.375", "3, 3.5, 0.75"}
                            tsRows(sDir, "JALTELIX7Charts.sdf", "INSERT INTO FitDefaults(FirstName, LastName, GarmentType, ChestEase, WaistEase) VALUES (" & sName & sRow & ")")
                            tsRows(sDir, "JALTELIX7Charts.sdf", "INSERT INTO Defaults(FirstName, LastName, GarmentType, Hem, Seams) VALUES (" & sName & sRow & ")")
                        Next
                        ElraDor.modDefaultStructures.udtDefault.InterfaceStyle = ElraDor.modEnumerators.InterfaceType.Designer
                        ElraDor.modStructures.udtGlobal.InterfaceStyle = 0
                        F.frmWelcome.btnSkirts.PerformClick()
                        Application.DoEvents()
                        F.frmDesigner.btnNext.PerformClick()
                        Application.DoEvents()
                        F.frmDesigner.btnDresses.PerformClick()
                        Application.DoEvents()
                        sDress = F.frmDesigner.Text & "|" & ElraDor.modGlobals.giGarmentType & "|" & ElraDor.modGlobals.gsCurrentNav
                        With ElraDor.modDefaultStructures.udtDefault
                            sDefaults = .ChestEase & "|" & .WaistEase & "|" & .HemWidth & "|" & .SeamAll
                        End With
                        F.frmDesigner.btnDraft.PerformClick()
                        Application.DoEvents()
                        sDrafted = ElraDor.modGlobals.gsFormFlag & "|" & F.frmDresses.Visible
                        iEntities = spCount(F.frmDresses.CAD1)
                    End Sub, bClassic:=True, iAnswer:=2)
        Assert.Equal("Dress Designer|3|Style", sDress)
        Assert.Equal("3.5|0.75|3.5|0.75", sDefaults)
        Assert.Equal("frmDresses|True", sDrafted)
        Assert.True(iEntities > 0, "Nothing drafted.")
    End Sub

    ' Wild styles from the home screen: the style's link views it, Open drafts it in its garment form.
    <Fact>
    Public Sub spWildStylesOpensAStyleInItsGarmentForm()
        Dim sDir As String = tsNewFolder()
        Dim bShown As Boolean
        Dim sViewed As String = "", sOpened As String = ""
        Dim iEntities As Integer
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmWelcome.btnWildStyles.PerformClick()
                        Application.DoEvents()
                        bShown = F.frmWildStyles.Visible
                        For Each g As DevExpress.XtraNavBar.NavBarGroup In F.frmWildStyles.navbarGarments.Groups
                            For Each l As DevExpress.XtraNavBar.NavBarItemLink In g.ItemLinks
                                If CStr(l.Item.Tag) = "Classic Skirt" Then l.PerformClick() : Application.DoEvents()
                            Next
                        Next
                        sViewed = ElraDor.modStructures.udtStyle.StyleName & "|" & ElraDor.modGlobals.giGarmentType
                        F.frmWildStyles.btnOpen.PerformClick()
                        Application.DoEvents()
                        sOpened = ElraDor.modGlobals.gsFormFlag & "|" & F.frmSkirts.Visible
                        iEntities = spCount(F.frmSkirts.CAD1)
                    End Sub, bClassic:=True, iAnswer:=2)
        Assert.True(bShown)
        Assert.Equal("Classic Skirt|8", sViewed)
        Assert.Equal("frmSkirts|True", sOpened)
        Assert.True(iEntities > 0, "Nothing drafted.")
    End Sub

    ' Collections from the home screen (its button is hidden in the designer; its click is raised):
    ' the page is written, and picking a style (the page's script call) drafts it.
    <Fact>
    Public Sub spCollectionsListAndOpenAStyle()
        Dim sDir As String = tsNewFolder()
        Dim bShown As Boolean
        Dim sPage As String = "", sOpened As String = ""
        Dim iEntities As Integer
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        tsClick(F.frmWelcome.btnCollections)
                        bShown = F.frmCollections.Visible
                        sPage = spText(ElraDor.modGlobals.gsCollectionsHTML)
                        F.frmCollections.GetStyleName("PMB-01", 3)
                        Application.DoEvents()
                        sOpened = ElraDor.modGlobals.gsFormFlag & "|" & F.frmDresses.Visible & "|" & ElraDor.modStructures.udtStyle.CollectionName
                        iEntities = spCount(F.frmDresses.CAD1)
                    End Sub, bClassic:=True, iAnswer:=2)
        Assert.True(bShown, "The collections screen is not shown.")
        Assert.Contains("PatternMaster Collections", sPage)
        Assert.Equal("frmDresses|True|PMB-01", sOpened)
        Assert.True(iEntities > 0, "Nothing drafted.")
    End Sub

    ' The Designer interface: the skirt designer, the next wizard page, the pattern preview and
    ' Draft into frmSkirts.
    <Fact>
    Public Sub spDesignerPreviewsAndDrafts()
        Dim sDir As String = tsNewFolder()
        Dim sShown As String = "", sNav As String = "", sDrafted As String = ""
        Dim iPreview As Integer = -1, iEntities As Integer
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        ElraDor.modDefaultStructures.udtDefault.InterfaceStyle = ElraDor.modEnumerators.InterfaceType.Designer
                        ElraDor.modStructures.udtGlobal.InterfaceStyle = 0
                        F.frmWelcome.btnSkirts.PerformClick()
                        Application.DoEvents()
                        sShown = ElraDor.modGlobals.gsFormFlag & "|" & F.frmDesigner.Visible
                        F.frmDesigner.btnNext.PerformClick()
                        Application.DoEvents()
                        sNav = ElraDor.modGlobals.gsCurrentNav
                        Dim t As New Timer With {.Interval = 100}
                        AddHandler t.Tick, Sub()
                                               If F.frmPatternPreview.Visible Then
                                                   t.Stop()
                                                   iPreview = spCount(F.frmPatternPreview.CADAll)
                                                   F.frmPatternPreview.btnCancel.PerformClick()
                                               End If
                                           End Sub
                        t.Start()
                        F.frmDesigner.btnPreview.PerformClick()
                        t.Dispose()
                        Application.DoEvents()
                        F.frmDesigner.btnDraft.PerformClick()
                        Application.DoEvents()
                        sDrafted = ElraDor.modGlobals.gsFormFlag & "|" & F.frmSkirts.Visible
                        iEntities = spCount(F.frmSkirts.CAD1)
                    End Sub, bClassic:=True, iAnswer:=2)
        Assert.Equal("frmDesigner|True", sShown)
        Assert.NotEqual("Style", sNav)
        Assert.True(iPreview > 0, "The preview is empty.")
        Assert.Equal("frmSkirts|True", sDrafted)
        Assert.True(iEntities > 0, "Nothing drafted.")
    End Sub

    ' The report editor on a saved style's summary (catalog, Edit): saved as RTF, PDF and DOCX
    ' beside the summary page, and printed.
    <Fact>
    Public Sub spReportEditorSavesAndPrints()
        Dim sDir As String = tsNewFolder()
        Dim iJobs As Integer = spPrintJobs().Length
        Dim bShown As Boolean
        Dim sName As String = ""
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        spSaveSkirt("Report Skirt")
                        spViewStyle("Report_Skirt")
                        Application.DoEvents()
                        F.frmCatalog.btnReport.PerformClick()
                        Application.DoEvents()
                        bShown = F.frmReport.Visible
                        sName = ElraDor.modGlobals.gsReportDocSave
                        tsAnswer = 1
                        F.frmReport.btnSaveRTF.PerformClick()
                        F.frmReport.btnSavePDF.PerformClick()
                        F.frmReport.btnSaveDOCX.PerformClick()
                        Application.DoEvents()
                        F.frmReport.btnPrint.PerformClick()
                        Application.DoEvents()
                    End Sub, bClassic:=True, iGarment:=8, iAnswer:=2)
        Assert.True(bShown, "The editor is not shown.")
        Assert.StartsWith("{\rtf", IO.File.ReadAllText(sName & ".rtf"))
        Assert.Contains("Skirt", IO.File.ReadAllText(sName & ".rtf"))
        Assert.Equal("%PDF", IO.File.ReadAllText(sName & ".pdf").Substring(0, 4))
        Assert.Equal("PK", IO.File.ReadAllText(sName & ".docx").Substring(0, 2))
        Assert.True(spPrintJobs().Length > iJobs, "Nothing printed.")
    End Sub

    ' The help centre from the home screen: a contents topic written to PMHelp.htm, an article
    ' shown and printed, a glossary term shown and printed.
    <Fact>
    Public Sub spHelpShowsTopicsAndPrintsAnArticle()
        Dim sDir As String = tsNewFolder()
        Dim iJobs As Integer = spPrintJobs().Length
        Dim bShown As Boolean
        Dim sTopic As String = ""
        Dim iArticleJobs As Integer
        ' The article as the code names it (the load names it getfit.htm); file names are case
        ' sensitive here.
        IO.File.Copy(IO.Path.Combine(sDir, "Help", "Articles", "getfit.htm"), IO.Path.Combine(sDir, "Help", "Articles", "GetFit.htm"), True)
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmWelcome.btnHelp.PerformClick()
                        Application.DoEvents()
                        bShown = F.frmHelp.Visible
                        Dim nd As TreeNode = F.frmHelp.tvContents.Nodes(0).Nodes(0)
                        sTopic = nd.Text
                        F.frmHelp.tvContents.SelectedNode = nd
                        Application.DoEvents()
                        F.frmHelp.tabAll.SelectedTabPage = F.frmHelp.tabAll.TabPages(4)
                        For Each n As TreeNode In F.frmHelp.tvArticles.Nodes
                            If n.Text = "Get Fit" Then F.frmHelp.tvArticles.SelectedNode = n
                            For Each c As TreeNode In n.Nodes
                                If c.Text = "Get Fit" Then F.frmHelp.tvArticles.SelectedNode = c
                            Next
                        Next
                        Application.DoEvents()
                        F.frmHelp.tbPrint.PerformClick()
                        Application.DoEvents()
                        iArticleJobs = spPrintJobs().Length
                        F.frmHelp.tabAll.SelectedTabPage = F.frmHelp.tabAll.TabPages(6)
                        F.frmHelp.tvGlossary.SelectedNode = F.frmHelp.tvGlossary.Nodes(0).Nodes(0)
                        Application.DoEvents()
                        F.frmHelp.tbPrint.PerformClick()
                        Application.DoEvents()
                    End Sub, bClassic:=True, iAnswer:=2)
        Assert.True(bShown)
        Assert.Contains("armscye", spText(IO.Path.Combine(sDir, "Contents", "HTML", "Glossary.htm")))
        Assert.True(spPrintJobs().Length > iArticleJobs, "The glossary page is not printed.")
        Assert.Contains(sTopic, spText(IO.Path.Combine(sDir, "Contents", "HTML", "PMHelp.htm")))
        Assert.True(iArticleJobs > iJobs, "The article is not printed.")
    End Sub

End Class
