Imports System.Reflection
Imports Xunit

' Save, print, guide sheet, full screen, catalog, wild styles, designer, collections, report editor
' and help centre of 003, each run as a user runs it: the start, a passed licence check (set by the
' test), the Classic interface, a garment drafted, then the job's buttons.
Public Class SavePrintTests

    Private Shared spShown As New List(Of String)
    ' The button that answers the program's messages (0 OK, 1 No, 2 Yes, 3 Cancel); when it is not
    ' shown, the first button shown.
    Private Shared spAnswer As Integer

    ' A fresh copy of the program folder's data (the output folder, where the build copies it).
    Private Shared Function spNewFolder() As String
        Dim sFrom As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        Dim sTo As String = IO.Path.Combine(IO.Path.GetTempPath(), "elrador_sp_" & Guid.NewGuid().ToString("N"))
        For Each sDir As String In IO.Directory.GetDirectories(sFrom, "*", IO.SearchOption.AllDirectories)
            IO.Directory.CreateDirectory(sTo & sDir.Substring(sFrom.Length))
        Next
        For Each sFile As String In IO.Directory.GetFiles(sFrom, "*", IO.SearchOption.AllDirectories)
            If sFile.StartsWith(IO.Path.Combine(sFrom, "Printouts")) Then Continue For
            ' The error log other tests' runs left in the output folder is not the program's data.
            If sFile = IO.Path.Combine(sFrom, "error.txt") Then Continue For
            If IO.Path.GetDirectoryName(sFile) = sFrom AndAlso {".dll", ".pdb", ".config", ".json", ".xml"}.Contains(IO.Path.GetExtension(sFile).ToLower()) Then Continue For
            IO.File.Copy(sFile, sTo & sFile.Substring(sFrom.Length))
        Next
        ' The folders the install makes, empty ones included (the build copies only files here).
        For Each sSub As String In {"BackUp\Databases", "Charts\Photos", "GuideSheets", "Layouts\Images", "Symbols", "Movies\PE", "Contents\Undo", "Contents\Images", "Contents\HTML\Images", "Contents\Reprints\SE", "Contents\Reprints\PE", "Contents\Reprints\YC"}
            IO.Directory.CreateDirectory(IO.Path.Combine(sTo, sSub.Replace("\"c, IO.Path.DirectorySeparatorChar)))
        Next
        For Each sGarment As String In {"FitGarments", "Tops", "Dresses", "Jumpsuits", "Pants", "Skirts", "Accessories"}
            IO.Directory.CreateDirectory(IO.Path.Combine(sTo, "Patterns", sGarment))
            IO.Directory.CreateDirectory(IO.Path.Combine(sTo, "Summaries", sGarment, "Images"))
        Next
        Return sTo
    End Function

    ' Starts the program in sDir, stands where a passed licence check leaves it, drafts garment
    ' iGarment (0: none) in the Classic interface and runs a on the program's thread; the program's
    ' messages are answered with spAnswer (Yes unless set), reminders with OK or No, print
    ' previews with Print then Close; their text goes to spShown.
    Private Shared Sub spRun(sDir As String, iGarment As Integer, a As Action)
        Dim exFail As Exception = Nothing
        spShown.Clear()
        spAnswer = 2
        Dim oUi As New Threading.Thread(
            Sub()
                Dim tDialogs As New Timer With {.Interval = 50}
                AddHandler tDialogs.Tick, Sub()
                                              For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                                  ' Only this run's windows (a test before may have left its own).
                                                  If Not f.Visible OrElse f.InvokeRequired Then Continue For
                                                  If TypeOf f Is ElraDor.frmDialog Then
                                                      Dim d As ElraDor.frmDialog = f
                                                      spShown.Add(d.lblInfo.Text)
                                                      Dim b() As Control = {d.btn0, d.btn1, d.btn2, d.btn3}
                                                      CType(If(b(spAnswer).Visible, b(spAnswer), b.First(Function(c) c.Visible)), Button).PerformClick()
                                                  ElseIf TypeOf f Is ElraDor.frmReminder Then
                                                      Dim r As ElraDor.frmReminder = f
                                                      spShown.Add("Reminder")
                                                      If r.btn0.Visible Then r.btn0.PerformClick() Else r.btn1.PerformClick()
                                                  ElseIf TypeOf f Is DevExpress.XtraPrinting.PrintPreviewFormEx AndAlso f.Visible Then
                                                      ' The print preview: Print, then Close, as a user does.
                                                      Dim bar As ToolStrip = f.Controls.OfType(Of ToolStrip)().First()
                                                      spShown.Add("Preview")
                                                      bar.Items(0).PerformClick() : bar.Items(1).PerformClick()
                                                  End If
                                              Next
                                          End Sub
                Dim sOld As String = ElraDor.modGlobals.gsSystemPath
                ' The flags, numbers and names modGlobals holds (the print/save flag among them),
                ' put back after the run for the tests that follow.
                Dim lstGlobals As List(Of KeyValuePair(Of FieldInfo, Object)) = GetType(ElraDor.modGlobals).GetFields(BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).Where(Function(x) Not x.IsLiteral AndAlso Not x.IsInitOnly AndAlso (x.FieldType.IsPrimitive OrElse x.FieldType.IsEnum OrElse x.FieldType Is GetType(String))).Select(Function(x) New KeyValuePair(Of FieldInfo, Object)(x, x.GetValue(Nothing))).ToList()
                Try
                    ElraDor.modGlobals.gsSystemPath = sDir
                    spMovePaths(sDir, True)
                    tDialogs.Start()
                    Dim tApp As Type = GetType(ElraDor.frmDialog).Assembly.GetType("ElraDor.My.MyApplication")
                    Dim oApp As Object = Activator.CreateInstance(tApp, True)
                    tApp.GetMethod("MyApplication_Startup", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oApp, New Object() {Nothing, Nothing})
                    Application.DoEvents()
                    ' The state a passed check leaves: a licence and retail mode, no connection.
                    ElraDor.My.MyProject.Forms.frmLicense1.Close()
                    ElraDor.modGlobals.gbRetailMode = True
                    ElraDor.modGlobals.gbInternetConnection = False
                    ElraDor.modStructures.udtGlobal.LicenseID = 1
                    ElraDor.modStructures.udtGlobal.LicensePW = "test"
                    ElraDor.modSettings.LoadConfigSettings()
                    ElraDor.modDefaultStructures.udtDefault.InterfaceStyle = ElraDor.modEnumerators.InterfaceType.Classic
                    ElraDor.modStructures.udtGlobal.InterfaceStyle = 1
                    ElraDor.modGlobals.gsFormFlag = "frmWelcome"
                    ElraDor.modStartUp.ShowForm("frmWelcome")
                    Application.DoEvents()
                    spMovePaths(sDir, False)
                    If iGarment > 0 Then
                        ElraDor.modGlobals.giGarmentType = iGarment
                        ElraDor.modMenuItems.GarmentChanged()
                        Application.DoEvents()
                    End If
                    a()
                    Application.DoEvents()
                Catch ex As Exception
                    exFail = ex
                Finally
                    tDialogs.Dispose()
                    ElraDor.modGlobals.gbRetailMode = False
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        Try
                            f.Dispose()
                        Catch
                        End Try
                    Next
                    ' The paths follow the folder of the test before again.
                    For Each kv As KeyValuePair(Of FieldInfo, Object) In lstGlobals
                        kv.Key.SetValue(Nothing, kv.Value)
                    Next
                    spMovePaths(sOld, False)
                End Try
            End Sub)
        oUi.SetApartmentState(Threading.ApartmentState.STA)
        oUi.Start()
        If Not oUi.Join(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("The program did not come back.")
        If exFail IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(exFail).Throw()
    End Sub

    ' The paths the modules built from gsSystemPath when they were first used (by the test that
    ' used them first) are moved to sDir: modGlobals' (bGlobals), else the other modules' once the
    ' start has run (reading a module's fields first runs its initialisers, which read the start's
    ' settings).
    Private Shared Sub spMovePaths(sDir As String, bGlobals As Boolean)
        For Each tMod As Type In GetType(ElraDor.modGlobals).Assembly.GetTypes().Where(Function(x) x.IsDefined(GetType(Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute), False) AndAlso (x Is GetType(ElraDor.modGlobals)) = bGlobals)
            For Each fi As FieldInfo In tMod.GetFields(BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String) AndAlso Not x.IsLiteral AndAlso x.Name <> "gsSystemPath")
                Dim sVal As String = TryCast(fi.GetValue(Nothing), String)
                Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(If(sVal, ""), "^(/[^\\]*)\\(Contents|Drawings|Help)\\")
                If m.Success Then fi.SetValue(Nothing, sDir & sVal.Substring(m.Groups(1).Length))
            Next
        Next
    End Sub

    Private Shared Function spErrors(sDir As String) As String
        Dim sFile As String = IO.Path.Combine(sDir, "error.txt")
        Return If(IO.File.Exists(sFile), IO.File.ReadAllText(sFile), "")
    End Function

    Private Shared Sub spClick(c As Control)
        ' Raises the control's Click as a mouse click does (check editors and labels have no PerformClick).
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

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

    Private Shared Function spText(sFile As String) As String
        Dim s As String = Text.RegularExpressions.Regex.Replace(IO.File.ReadAllText(sFile), "<[^>]*>", " ")
        Return Text.RegularExpressions.Regex.Replace(s.Replace("&nbsp;", " "), "\s+", " ")
    End Function

    ' Toolbar Save on a drafted skirt, a style name, the RTF summary, Save: the pattern set and the
    ' two views under Patterns\Skirts, the style's rows, the summary, then frmSaveNext and its Print.
    <Fact(Skip:="Under Mono the program's images opened by a path written with \ go to libgdiplus, which MONO_IOMAP does not cover (README).")>
    Public Sub spSaveWritesPatternsRecordAndSummary()
        Dim sDir As String = spNewFolder()
        Dim iSet As Integer
        Dim bNext As Boolean
        Dim sPrint As String = ""
        spRun(sDir, 8, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           F.frmSkirts.tbSave.PerformClick()
                           Application.DoEvents()
                           F.frmSave.txtStyleName.Text = "Test Skirt"
                           spClick(F.frmSave.optFormat2)
                           F.frmSave.btnSave.PerformClick()
                           Application.DoEvents()
                           iSet = spCount(F.frmSave.CADAll)
                           bNext = F.frmSaveNext.Visible
                           F.frmSaveNext.btnPrint.PerformClick()
                           Application.DoEvents()
                           sPrint = ElraDor.modGlobals.gsFormFlag & "|" & F.frmPrint.Visible & "|" & (spCount(F.frmPrint.CADAll) > 0)
                       End Sub)
        Dim sPatterns As String = IO.Path.Combine(sDir, "Patterns", "Skirts")
        Assert.True(iSet > 0, "The set is empty.")
        Assert.Equal(iSet, spLoadCount(IO.Path.Combine(sPatterns, "Test_Skirt.las")))
        ' The views hold the sketch, drawn from the symbol libraries of Drawings\JALTELIX7 (none ship).
        spLoadCount(IO.Path.Combine(sPatterns, "Images", "Test_Skirt_FrontView.las"))
        spLoadCount(IO.Path.Combine(sPatterns, "Images", "Test_Skirt_BackView.las"))
        For Each sTable As String In {"StyleOptions", "StyleSettings", "StyleSettings2", "StyleText"}
            Assert.Equal({"Test_Skirt|8"}, spRows(sDir, "SELECT StyleName, GarmentType FROM " & sTable))
        Next
        Dim sSummary As String = IO.Path.Combine(sDir, "Summaries", "Skirts", "Test_Skirt.rtf")
        Assert.True(IO.File.Exists(sSummary), "No summary.")
        Assert.StartsWith("{\rtf", IO.File.ReadAllText(sSummary))
        Assert.Contains("Skirt", IO.File.ReadAllText(sSummary))
        Assert.True(bNext, "frmSaveNext is not shown.")
        Assert.Equal("frmPrint|True|True", sPrint)
        Assert.Equal("", spErrors(sDir))
    End Sub

    ' frmSaveNext's Pattern Editor and Yardage buttons hand the saved style on through the Settings
    ' row (the sibling programs are not in the test's folder, so none starts).
    <Fact>
    Public Sub spSaveNextHandsTheStyleToPatternEditorAndYardage()
        Dim sDir As String = spNewFolder()
        Dim lstPE As List(Of String) = Nothing
        spRun(sDir, 8, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           F.frmSkirts.tbSave.PerformClick()
                           Application.DoEvents()
                           F.frmSave.txtStyleName.Text = "Hand Skirt"
                           F.frmSave.btnSave.PerformClick()
                           Application.DoEvents()
                           F.frmSaveNext.btnPE.PerformClick()
                           Application.DoEvents()
                           lstPE = spRows(sDir, "SELECT OpenPE, OpenYC, OpenStyleName, LastSavePath FROM Settings")
                           F.frmSkirts.tbSave.PerformClick()
                           Application.DoEvents()
                           F.frmSave.txtStyleName.Text = "Hand Skirt"
                           F.frmSave.btnSave.PerformClick()
                           Application.DoEvents()
                           F.frmSaveNext.btnYC.PerformClick()
                           Application.DoEvents()
                       End Sub)
        Dim sPath As String = sDir & "\Patterns\Skirts\"
        Assert.Equal({"True|False|Hand_Skirt|" & sPath}, lstPE)
        Assert.Equal({"False|True|Hand_Skirt|" & sPath}, spRows(sDir, "SELECT OpenPE, OpenYC, OpenStyleName, LastSavePath FROM Settings"))
        Assert.Contains(spShown, Function(m) m.StartsWith("A style with this name already exists."))
    End Sub

    ' Toolbar Print, a style name, Next, then Print Patterns, Print Summary and Print Guide Sheet on
    ' frmPrint: a page per tile of the pattern set at full scale, then one print job each for the
    ' summary and the guide sheet. A client chart is loaded (the sample chart may not be printed).
    <Fact(Skip:="Under Mono the program's images opened by a path written with \ go to libgdiplus, which MONO_IOMAP does not cover (README).")>
    Public Sub spPrintWritesAPagePerTile()
        Dim sDir As String = spNewFolder()
        For Each s As String In If(IO.Directory.Exists(spCadPrintouts), IO.Directory.GetFiles(spCadPrintouts, "Print_Skirt_p*.png"), New String() {})
            IO.File.Delete(s)
        Next
        ' A print job's pages are named Print_<date>_<time>_<ms>_p<page>; the tiles Print_Skirt_p<page>.
        Dim spJobs As Func(Of Integer) = Function() spPrintJobs().Select(Function(f) Text.RegularExpressions.Regex.Match(IO.Path.GetFileName(f), "^Print_\d{8}_\d{6}_\d{3}_p").Value).Where(Function(x) x <> "").Distinct().Count()
        Dim iJobs As Integer = spJobs()
        Dim bPrint As Boolean
        spRun(sDir, 8, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           ElraDor.modGlobals.gsFirstName = "Ann" : ElraDor.modGlobals.gsLastName = "Client"
                           F.frmSkirts.tbPrint.PerformClick()
                           Application.DoEvents()
                           F.frmStyleName.txtStyleName.Text = "Print_Skirt"
                           F.frmStyleName.btnNext.PerformClick()
                           Application.DoEvents()
                           bPrint = F.frmPrint.Visible
                           F.frmPrint.btnPrintPatterns.PerformClick()
                           Application.DoEvents()
                           F.frmPrint.btnPrintSummary.PerformClick()
                           Application.DoEvents()
                           F.frmPrint.btnPrintGuideSheet.PerformClick()
                           Application.DoEvents()
                       End Sub)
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
        Assert.Equal(iJobs + 2, spJobs())
        Assert.Equal("", spErrors(sDir))
    End Sub

    ' frmPrint's options rebuild the set: Square adds the test square and unchecking it rebuilds
    ' the set without it; Flip turns the set over (same entities, mirrored top to bottom).
    <Fact(Skip:="Under Mono the program's images opened by a path written with \ go to libgdiplus, which MONO_IOMAP does not cover (README).")>
    Public Sub spPrintOptionsRebuildTheSet()
        Dim sDir As String = spNewFolder()
        Dim iBase, iSquare, iUnsquare As Integer
        Dim dBefore(), dFlipped() As Double
        spRun(sDir, 8, Sub()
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
                       End Sub)
        Assert.True(iBase > 0)
        Assert.True(iSquare > iBase, "No square.")
        Assert.Equal(iBase, iUnsquare)
        Assert.NotEqual(dBefore, dFlipped)
        Assert.Equal("", spErrors(sDir))
    End Sub

    Private Shared Function spFirstExtents(cad As CADEngine.NET.CADControl) As Double()
        Dim h As Long, a, b, c, d As Double
        cad.First(h)
        cad.GetEntityExtents(h, a, b, c, d)
        Return {Math.Round(a, 3), Math.Round(b, 3), Math.Round(c, 3), Math.Round(d, 3)}
    End Function

    ' Toolbar Guide Sheet on a drafted skirt: GuideSheet.htm names the style and its pieces to cut,
    ' and Print sends it to the printer.
    <Fact(Skip:="Under Mono the program's images opened by a path written with \ go to libgdiplus, which MONO_IOMAP does not cover (README).")>
    Public Sub spGuideSheetNamesThePiecesToCut()
        Dim sDir As String = spNewFolder()
        Dim iJobs As Integer = spPrintJobs().Length
        Dim bShown As Boolean
        spRun(sDir, 8, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           F.frmSkirts.tbGuideSheet.PerformClick()
                           Application.DoEvents()
                           bShown = F.frmGuideSheet.Visible
                           F.frmGuideSheet.btnPrint.PerformClick()
                           Application.DoEvents()
                       End Sub)
        Assert.True(bShown)
        Dim s As String = spText(IO.Path.Combine(sDir, "Contents", "HTML", "GuideSheet.htm"))
        Assert.Contains("Garment Type: Style:", s)
        Assert.Contains("Skirt Classic", s)
        Assert.Contains("Patterns to Cut Front: Cut 1 on fold Back: Cut 1 on fold", s)
        Assert.Contains("Step: 1 Introduction", s)
        Assert.True(spPrintJobs().Length > iJobs, "Nothing printed.")
        Assert.Equal("", spErrors(sDir))
    End Sub

    ' Toolbar Full Screen: the pattern set opened in the full-screen CAD view; Save writes it to
    ' FullScreen.las with the same entities; Done returns to the garment form.
    <Fact>
    Public Sub spFullScreenOpensAndSavesTheSet()
        Dim sDir As String = spNewFolder()
        Dim iSet As Integer
        Dim sBack As String = ""
        spRun(sDir, 8, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           F.frmSkirts.tbFullScreen.PerformClick()
                           Application.DoEvents()
                           iSet = spCount(F.frmFullScreen.CADAll)
                           spClick(F.frmFullScreen.lblSave)
                           F.frmFullScreen.tbDone.PerformClick()
                           Application.DoEvents()
                           sBack = ElraDor.modGlobals.gsFormFlag
                       End Sub)
        Assert.True(iSet > 0)
        Assert.Equal(iSet, spLoadCount(IO.Path.Combine(sDir, "Contents", "FullScreen.las")))
        Assert.Equal("frmSkirts", sBack)
        Assert.Equal("", spErrors(sDir))
    End Sub

    ' Full screen tools: everything selected, Change (frmChange) to red and the third width, Apply;
    ' the number pad types into the command line; select by colour picks the red entities.
    <Fact>
    Public Sub spFullScreenChangesColourAndWidth()
        Dim sDir As String = spNewFolder()
        Dim iSet As Integer, iRed As Integer = -1, iPicked As Integer = -1
        Dim sCmd As String = ""
        spRun(sDir, 8, Sub()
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
                           spClick(F.frmFullScreen.lblSave)
                       End Sub)
        Assert.True(iSet > 0)
        Assert.Equal(iSet, iRed)
        Assert.Equal("1.5", sCmd)
        Assert.Equal(iSet, iPicked)
        Dim lstEnt As String() = IO.File.ReadAllLines(IO.Path.Combine(sDir, "Contents", "FullScreen.las")).Where(Function(l) l.StartsWith("ENT" & vbTab)).ToArray()
        Assert.Equal(iSet, lstEnt.Length)
        Assert.All(lstEnt, Sub(l) Assert.Equal({"255,0,0", "3"}, l.Split(vbTab(0)).Skip(3).Take(3).Where(Function(x, n) n <> 1).ToArray()))
        Assert.Equal("", spErrors(sDir))
    End Sub

    ' Full screen, Open (frmOpen): the folders walked down from the root to Examples, the example
    ' drawing picked and opened; its entities are merged beside the set.
    <Fact>
    Public Sub spFullScreenOpensALasFile()
        Dim sDir As String = spNewFolder()
        Dim iSet As Integer, iAfter As Integer
        Dim iFile As Integer = spLoadCount(IO.Path.Combine(sDir, "Examples", "PEDemo_Blouse.las"))
        spRun(sDir, 8, Sub()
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
                                                  spClick(fo.lvwFiles)
                                                  fo.btnOpen.PerformClick()
                                              End Sub
                           t.Start()
                           F.frmFullScreen.tbFO.PerformClick()
                           t.Dispose()
                           Application.DoEvents()
                           iAfter = spCount(F.frmFullScreen.CADAll)
                       End Sub)
        Assert.True(iSet > 0 AndAlso iFile > 0)
        Assert.Equal(iSet + iFile, iAfter)
        Assert.Equal("", spErrors(sDir))
    End Sub

    ' A saved style in the catalog: frmSaveNext's Open Style shows the catalog, the style's link
    ' views it, Update saves its notes, Print Summary prints it, Delete removes its files and rows.
    <Fact>
    Public Sub spCatalogViewsPrintsAndDeletesAStyle()
        Dim sDir As String = spNewFolder()
        Dim iJobs As Integer = spPrintJobs().Length
        Dim bCatalog As Boolean
        Dim sViewed As String = "", sNotes As String = ""
        Dim lstBefore As List(Of String) = Nothing
        spRun(sDir, 8, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           F.frmSkirts.tbSave.PerformClick()
                           Application.DoEvents()
                           F.frmSave.txtStyleName.Text = "Cat Skirt"
                           F.frmSave.btnSave.PerformClick()
                           Application.DoEvents()
                           lstBefore = spRows(sDir, "SELECT StyleName FROM StyleOptions")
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
                           sNotes = String.Join(",", spRows(sDir, "SELECT Notes FROM StyleOptions"))
                           ' The update reloads the list, which leaves no garment type chosen: the style is picked again.
                           pick()
                           F.frmCatalog.btnPrint.PerformClick()
                           Application.DoEvents()
                           F.frmCatalog.btnDelete.PerformClick()
                           Application.DoEvents()
                       End Sub)
        Assert.Equal({"Cat_Skirt"}, lstBefore)
        Assert.True(bCatalog, "The catalog is not shown.")
        Assert.Equal("Cat_Skirt|Classic", sViewed)
        Assert.Equal("Lined with silk", sNotes)
        Assert.True(spPrintJobs().Length > iJobs, "The summary is not printed.")
        Assert.Contains(spShown, Function(m) m.Contains("Delete style: Cat_Skirt?"))
        Assert.Empty(spRows(sDir, "SELECT StyleName FROM StyleOptions"))
        Assert.False(IO.File.Exists(IO.Path.Combine(sDir, "Patterns", "Skirts", "Cat_Skirt.las")))
        Assert.Equal("", spErrors(sDir))
    End Sub

    ' A saved skirt with a length other than the form's first, opened from the catalog (its page's
    ' link, then Open): the skirt form comes back with the style's length and its pattern drafted.
    <Fact>
    Public Sub spCatalogOpensAStyleToEdit()
        Dim sDir As String = spNewFolder()
        Dim sFirst As String = "", sSaved As String = "", sOpened As String = ""
        Dim iEntities As Integer
        spRun(sDir, 8, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           sFirst = F.frmSkirts.cmbLength.Text
                           F.frmSkirts.cmbLength.SelectedIndex = F.frmSkirts.cmbLength.Properties.Items.Count - 1
                           sSaved = F.frmSkirts.cmbLength.Text
                           F.frmSkirts.tbSave.PerformClick()
                           Application.DoEvents()
                           F.frmSave.txtStyleName.Text = "Edit Skirt"
                           F.frmSave.btnSave.PerformClick()
                           Application.DoEvents()
                           F.frmSaveNext.btnOpenStyle.PerformClick()
                           Application.DoEvents()
                           F.frmCatalog.GetOpenStyleName("Edit_Skirt", 8)
                           Application.DoEvents()
                           F.frmCatalog.btnOpen.PerformClick()
                           Application.DoEvents()
                           sOpened = ElraDor.modGlobals.gsFormFlag & "|" & F.frmSkirts.Visible & "|" & ElraDor.modStructures.udtStyle.StyleName & "|" & F.frmSkirts.cmbLength.Text
                           iEntities = spCount(F.frmSkirts.CAD1)
                       End Sub)
        Assert.NotEqual(sFirst, sSaved)
        Assert.Equal("frmSkirts|True|Edit_Skirt|" & sSaved, sOpened)
        Assert.True(iEntities > 0, "Nothing drafted.")
        Assert.Equal("", spErrors(sDir))
    End Sub

    ' The catalog's Pattern Editor and Yardage buttons hand the viewed style on through the
    ' Settings row (the sibling programs are not in the test's folder, so none starts).
    <Fact>
    Public Sub spCatalogHandsTheStyleToPatternEditorAndYardage()
        Dim sDir As String = spNewFolder()
        Dim lstPE As List(Of String) = Nothing
        spRun(sDir, 8, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           F.frmSkirts.tbSave.PerformClick()
                           Application.DoEvents()
                           F.frmSave.txtStyleName.Text = "Hand Skirt"
                           F.frmSave.btnSave.PerformClick()
                           Application.DoEvents()
                           F.frmSaveNext.btnOpenStyle.PerformClick()
                           Application.DoEvents()
                           F.frmCatalog.GetOpenStyleName("Hand_Skirt", 8)
                           F.frmCatalog.btnPE.PerformClick()
                           Application.DoEvents()
                           lstPE = spRows(sDir, "SELECT OpenPE, OpenYC, OpenStyleName, LastSavePath FROM Settings")
                           F.frmCatalog.btnYC.PerformClick()
                           Application.DoEvents()
                       End Sub)
        Dim sPath As String = sDir & "\Patterns\Skirts\"
        Assert.Equal({"True|False|Hand_Skirt|" & sPath}, lstPE)
        Assert.Equal({"False|True|Hand_Skirt|" & sPath}, spRows(sDir, "SELECT OpenPE, OpenYC, OpenStyleName, LastSavePath FROM Settings"))
        Assert.Equal("", spErrors(sDir))
    End Sub

    ' A saved style with a layout that Yardage saved for it: the catalog's Yardage page shows the
    ' layout, a swatch is opened for it and the fabric typed, Save writes both to the layout's row.
    ' (The swatch's copy in Layouts\Images is written by Image.Save, which under Mono does not map
    ' the program's backslash path: the screen and the row are checked.)
    <Fact>
    Public Sub spCatalogSavesTheYardageLayoutDetail()
        Dim sDir As String = spNewFolder()
        Dim sPhoto As String = IO.Path.Combine(sDir, "Drawings", "Images", "Classic Shirt.png")
        Dim sShown As String = ""
        Dim bSwatch As Boolean
        spRun(sDir, 8, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           F.frmSkirts.tbSave.PerformClick()
                           Application.DoEvents()
                           F.frmSave.txtStyleName.Text = "Lay Skirt"
                           F.frmSave.btnSave.PerformClick()
                           Application.DoEvents()
                           ' The layout row and flag as Yardage leaves them.
                           spRows(sDir, "INSERT INTO Layouts(LayoutName, GarmentType, StyleName, Length, Width, TopSelvage, BottomSelvage, sSpreadType) VALUES ('Lay_Skirt_45', 8, 'Lay_Skirt', 90, 45, 0.5, 0.5, 'Single')")
                           spRows(sDir, "UPDATE StyleOptions SET LayoutSaved = 1")
                           F.frmSaveNext.btnOpenStyle.PerformClick()
                           Application.DoEvents()
                           F.frmCatalog.GetOpenStyleName("Lay_Skirt", 8)
                           F.frmCatalog.tabAll.SelectedTabPage = F.frmCatalog.tabAll.TabPages(5)
                           Application.DoEvents()
                           sShown = F.frmCatalog.cmbLayouts.Text & "|" & F.frmCatalog.lblLength.Text & "|" & F.frmCatalog.lblLengthYds.Text & "|" & F.frmCatalog.lblWidth.Text
                           hcAnswerFileDialog(F.frmCatalog.CD1, sPhoto)
                           F.frmCatalog.btnOpenSwatch.PerformClick()
                           Application.DoEvents()
                           bSwatch = F.frmCatalog.picSwatch.Image IsNot Nothing
                           F.frmCatalog.txtFabrics.Text = "Cotton denim"
                           F.frmCatalog.btnSaveLayout.PerformClick()
                           Application.DoEvents()
                       End Sub)
        Assert.Equal("Lay_Skirt_45|90|2.5|45", sShown)
        Assert.True(bSwatch, "The swatch is not shown.")
        Assert.Contains(spShown, Function(m) m = "Update yardage details for Lay_Skirt_45?")
        Assert.Equal({"Lay_Skirt_45_Swatch.png|Cotton denim"}, spRows(sDir, "SELECT Swatch, Fabric FROM Layouts"))
    End Sub

    ' A saved skirt with a layout that Yardage saved for it: the catalog's Yardage Summary page
    ' and its Print, a print job of the summary written for the layout. (The Guide Sheet page's
    ' Print stops where the guide sheet opens the style's pictures by a path written with \.)
    ' Then Home, a new skirt saved and viewed: it has no layout.
    <Fact>
    Public Sub spCatalogPrintsTheYardageSummary()
        Dim sDir As String = spNewFolder()
        Dim iJobs, iYardage As Integer
        Dim sNext As String = ""
        spRun(sDir, 8, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           F.frmSkirts.tbSave.PerformClick()
                           Application.DoEvents()
                           F.frmSave.txtStyleName.Text = "Yard Skirt"
                           F.frmSave.btnSave.PerformClick()
                           Application.DoEvents()
                           spRows(sDir, "INSERT INTO Layouts(LayoutName, GarmentType, StyleName, Length, Width, TopSelvage, BottomSelvage, sSpreadType, Fabric) VALUES ('Yard_Skirt_60', 8, 'Yard_Skirt', 72, 60, 0.5, 0.5, 'Single', 'Wool crepe')")
                           spRows(sDir, "UPDATE StyleOptions SET LayoutSaved = 1")
                           F.frmSaveNext.btnOpenStyle.PerformClick()
                           Application.DoEvents()
                           F.frmCatalog.GetOpenStyleName("Yard_Skirt", 8)
                           iJobs = spPrintJobs().Length
                           F.frmCatalog.tabAll.SelectedTabPage = F.frmCatalog.tabAll.TabPages(6)
                           Application.DoEvents()
                           F.frmCatalog.btnPrintYardage.PerformClick()
                           Application.DoEvents()
                           iYardage = spPrintJobs().Length
                           F.frmCatalog.btnHome.PerformClick()
                           Application.DoEvents()
                           F.frmSkirts.tbSave.PerformClick()
                           Application.DoEvents()
                           F.frmSave.txtStyleName.Text = "Next Skirt"
                           F.frmSave.btnSave.PerformClick()
                           Application.DoEvents()
                           F.frmSaveNext.btnOpenStyle.PerformClick()
                           Application.DoEvents()
                           F.frmCatalog.GetOpenStyleName("Next_Skirt", 8)
                           sNext = ElraDor.modStructures.udtStyle.LayoutSaved & "|" & F.frmCatalog.cmbLayouts.Properties.Items.Count
                       End Sub)
        Dim sYardage As String = spText(IO.Path.Combine(sDir, "Contents", "HTML", "YCSummary.htm"))
        Assert.Contains("Yardage Summary: Yard_Skirt", sYardage)
        Assert.Contains("Layout Name: Yard_Skirt_60 Fabric Width: 60 in Fabric Length: 72 in Fabric Length: 2 yds", sYardage)
        Assert.Contains("Fabric Description: Wool crepe", sYardage)
        Assert.True(iYardage > iJobs, "The summary is not printed.")
        Assert.Equal("False|0", sNext)
        Assert.Equal({"Next_Skirt|False", "Yard_Skirt|True"}, spRows(sDir, "SELECT StyleName, LayoutSaved FROM StyleOptions ORDER BY StyleName"))
        Assert.Equal("", spErrors(sDir))
    End Sub

    ' A saved style's front photo (the catalog's Photos page, Open, a file chosen) kept with the
    ' style by Update, then Clear. (The photo's copy under Summaries is written by Image.Save,
    ' which under Mono does not map the program's backslash path: the screen and the row are
    ' checked.)
    <Fact>
    Public Sub spCatalogKeepsAndClearsAStylePhoto()
        Dim sDir As String = spNewFolder()
        Dim sPhoto As String = IO.Path.Combine(sDir, "Drawings", "Images", "Classic Shirt.png")
        Dim bShown, bCleared As Boolean
        Dim lstKept As List(Of String) = Nothing
        spRun(sDir, 8, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           F.frmSkirts.tbSave.PerformClick()
                           Application.DoEvents()
                           F.frmSave.txtStyleName.Text = "Photo Skirt"
                           F.frmSave.btnSave.PerformClick()
                           Application.DoEvents()
                           F.frmSaveNext.btnOpenStyle.PerformClick()
                           Application.DoEvents()
                           F.frmCatalog.GetOpenStyleName("Photo_Skirt", 8)
                           F.frmCatalog.tabAll.SelectedTabPage = F.frmCatalog.tabAll.TabPages(3)
                           Application.DoEvents()
                           hcAnswerFileDialog(F.frmCatalog.CD1, sPhoto)
                           F.frmCatalog.btnOpen0.PerformClick()
                           Application.DoEvents()
                           bShown = F.frmCatalog.picFront.Image IsNot Nothing
                           F.frmCatalog.btnUpdate.PerformClick()
                           Application.DoEvents()
                           lstKept = spRows(sDir, "SELECT FrontView FROM StyleOptions")
                           F.frmCatalog.btnClear0.PerformClick()
                           Application.DoEvents()
                           bCleared = F.frmCatalog.picFront.Image Is Nothing AndAlso ElraDor.modStructures.udtStyle.FrontView = ""
                       End Sub)
        Assert.True(bShown, "The photo is not shown.")
        Assert.Equal({"Photo_Skirt_FrontView.png"}, lstKept)
        Assert.Contains("This style has been updated.", spShown)
        Assert.True(bCleared, "The photo is not cleared.")
    End Sub

    ' The catalog's Reprint (frmReprint) on a printed set kept in Contents\Reprints\SE, where Print
    ' keeps it: the set is listed, previewed, printed again (a page per tile) and deleted.
    <Fact>
    Public Sub spCatalogReprintListsPreviewsPrintsAndDeletes()
        Dim sDir As String = spNewFolder()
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
        spRun(sDir, 0, Sub()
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
                       End Sub)
        Assert.True(bShown, "frmReprint is not shown.")
        Assert.Equal("Rep_Skirt.las", sListed)
        Assert.Equal(2, iPreview)
        Assert.Equal(3, IO.Directory.GetFiles(spCadPrintouts, "Rep_Skirt_p*.png").Length)
        Assert.Contains(spShown, Function(m) m.StartsWith("This command cannot be undone.  Delete print layout Rep_Skirt.las"))
        Assert.False(IO.File.Exists(sSet), "The set is not deleted.")
        Assert.Equal("0|frmCatalog|True", sAfter)
        Assert.Equal("", spErrors(sDir))
    End Sub

    ' The Designer interface's skirt designer: the Gathered style picked (the gallery's click
    ' routine: the gallery's pictures are opened by a path written with \, so under Mono it holds
    ' no items), the wizard's next page and back to the first, then Reset (answered Yes) puts the
    ' Classic style and its sketch back.
    <Fact>
    Public Sub spDesignerWizardPagesAndReset()
        Dim sDir As String = spNewFolder()
        Dim lst As New List(Of String)
        Dim iFirst, iPicked, iReset As Integer
        spRun(sDir, 0, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           ElraDor.modDefaultStructures.udtDefault.InterfaceStyle = ElraDor.modEnumerators.InterfaceType.Designer
                           ElraDor.modStructures.udtGlobal.InterfaceStyle = 0
                           F.frmWelcome.btnSkirts.PerformClick()
                           Application.DoEvents()
                           iFirst = spCount(F.frmDesigner.CAD2)
                           lst.Add(ElraDor.modGlobals.gsCurrentNav & " " & ElraDor.modStructures.udtStyle.LStyle)
                           ElraDor.modDesignerForm.DesignerGalleryItemClick("Style", 4, "Gathered")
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
                       End Sub)
        Assert.Equal({"Style 1", "Style 4", "Waist Fit True", "Style False 4", "Style 1"}, lst)
        Assert.NotEqual(iFirst, iPicked)
        Assert.Equal(iFirst, iReset)
        Assert.Contains("Reset all style options?", spShown)
    End Sub

    ' The skirt designer switched to dresses from its garment menu: the designer's title, garment
    ' type and first wizard page follow it, the chart's fit and design defaults for dresses are
    ' loaded in place of those for skirts, and Draft then drafts a dress.
    <Fact>
    Public Sub spDesignerSwitchesGarmentType()
        Dim sDir As String = spNewFolder()
        Dim sDress As String = "", sDrafted As String = "", sDefaults As String = ""
        Dim iEntities As Integer
        spRun(sDir, 0, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           ' The chart's defaults as frmDefaults saves them, one row a garment.
                           Dim sName As String = "'" & ElraDor.modGlobals.gsFirstName.Replace("'", "''") & "', '" & ElraDor.modGlobals.gsLastName.Replace("'", "''") & "', "
                           For Each sRow As String In {"8, 1.25, 0.375", "3, 3.5, 0.75"}
                               spRows(sDir, "INSERT INTO FitDefaults(FirstName, LastName, GarmentType, ChestEase, WaistEase) VALUES (" & sName & sRow & ")")
                               spRows(sDir, "INSERT INTO Defaults(FirstName, LastName, GarmentType, Hem, Seams) VALUES (" & sName & sRow & ")")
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
                           ' The rows hold only the values checked: the garment form drafts from its own full defaults.
                           spRows(sDir, "DELETE FROM FitDefaults")
                           spRows(sDir, "DELETE FROM Defaults")
                           F.frmDesigner.btnDraft.PerformClick()
                           Application.DoEvents()
                           sDrafted = ElraDor.modGlobals.gsFormFlag & "|" & F.frmDresses.Visible
                           iEntities = spCount(F.frmDresses.CAD1)
                       End Sub)
        Assert.Equal("Dress Designer|3|Style", sDress)
        Assert.Equal("3.5|0.75|3.5|0.75", sDefaults)
        Assert.Equal("frmDresses|True", sDrafted)
        Assert.True(iEntities > 0, "Nothing drafted.")
    End Sub

    ' Wild styles from the home screen: the style's link views it, Open drafts it in its garment form.
    <Fact>
    Public Sub spWildStylesOpensAStyleInItsGarmentForm()
        Dim sDir As String = spNewFolder()
        Dim bShown As Boolean
        Dim sViewed As String = "", sOpened As String = ""
        Dim iEntities As Integer
        spRun(sDir, 0, Sub()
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
                       End Sub)
        Assert.True(bShown)
        Assert.Equal("Classic Skirt|8", sViewed)
        Assert.Equal("frmSkirts|True", sOpened)
        Assert.True(iEntities > 0, "Nothing drafted.")
    End Sub

    ' Collections from the home screen (its button is hidden in the designer; its click is raised):
    ' the page is written, and picking a style (the page's script call) drafts it.
    <Fact>
    Public Sub spCollectionsListAndOpenAStyle()
        Dim sDir As String = spNewFolder()
        Dim bShown As Boolean
        Dim sPage As String = "", sOpened As String = ""
        Dim iEntities As Integer
        spRun(sDir, 0, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           spClick(F.frmWelcome.btnCollections)
                           bShown = F.frmCollections.Visible
                           sPage = spText(ElraDor.modGlobals.gsCollectionsHTML)
                           F.frmCollections.GetStyleName("PMB-01", 3)
                           Application.DoEvents()
                           sOpened = ElraDor.modGlobals.gsFormFlag & "|" & F.frmDresses.Visible & "|" & ElraDor.modStructures.udtStyle.CollectionName
                           iEntities = spCount(F.frmDresses.CAD1)
                       End Sub)
        Assert.True(bShown, "The collections screen is not shown.")
        Assert.Contains("PatternMaster Collections", sPage)
        Assert.Equal("frmDresses|True|PMB-01", sOpened)
        Assert.True(iEntities > 0, "Nothing drafted.")
    End Sub

    ' The Designer interface: the skirt designer, the next wizard page, the pattern preview and
    ' Draft into frmSkirts.
    <Fact>
    Public Sub spDesignerPreviewsAndDrafts()
        Dim sDir As String = spNewFolder()
        Dim sShown As String = "", sNav As String = "", sDrafted As String = ""
        Dim iPreview As Integer = -1, iEntities As Integer
        spRun(sDir, 0, Sub()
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
                       End Sub)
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
        Dim sDir As String = spNewFolder()
        Dim iJobs As Integer = spPrintJobs().Length
        Dim bShown As Boolean
        Dim sName As String = ""
        spRun(sDir, 8, Sub()
                           Dim F = ElraDor.My.MyProject.Forms
                           F.frmSkirts.tbSave.PerformClick()
                           Application.DoEvents()
                           F.frmSave.txtStyleName.Text = "Report Skirt"
                           F.frmSave.btnSave.PerformClick()
                           Application.DoEvents()
                           F.frmSaveNext.btnOpenStyle.PerformClick()
                           Application.DoEvents()
                           F.frmCatalog.GetOpenStyleName("Report_Skirt", 8)
                           Application.DoEvents()
                           F.frmCatalog.btnReport.PerformClick()
                           Application.DoEvents()
                           bShown = F.frmReport.Visible
                           sName = ElraDor.modGlobals.gsReportDocSave
                           spAnswer = 1
                           F.frmReport.btnSaveRTF.PerformClick()
                           F.frmReport.btnSavePDF.PerformClick()
                           F.frmReport.btnSaveDOCX.PerformClick()
                           Application.DoEvents()
                           F.frmReport.btnPrint.PerformClick()
                           Application.DoEvents()
                       End Sub)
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
        Dim sDir As String = spNewFolder()
        Dim iJobs As Integer = spPrintJobs().Length
        Dim bShown As Boolean
        Dim sTopic As String = ""
        Dim iArticleJobs As Integer
        ' The article as the code names it (the load names it getfit.htm); file names are case
        ' sensitive here.
        IO.File.Copy(IO.Path.Combine(sDir, "Help", "Articles", "getfit.htm"), IO.Path.Combine(sDir, "Help", "Articles", "GetFit.htm"), True)
        spRun(sDir, 0, Sub()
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
                       End Sub)
        Assert.True(bShown)
        Assert.Contains("armscye", spText(IO.Path.Combine(sDir, "Contents", "HTML", "Glossary.htm")))
        Assert.True(spPrintJobs().Length > iArticleJobs, "The glossary page is not printed.")
        Assert.Contains(sTopic, spText(IO.Path.Combine(sDir, "Contents", "HTML", "PMHelp.htm")))
        Assert.True(iArticleJobs > iJobs, "The article is not printed.")
    End Sub

    Private Shared Function spRows(sDir As String, sSql As String) As List(Of String)
        Dim lst As New List(Of String)
        Using cn As New System.Data.SqlServerCe.SqlCeConnection("Data Source=" & IO.Path.Combine(sDir, "Databases", "JALTELIX7Charts.sdf"))
            cn.Open()
            Using cmd As New System.Data.SqlServerCe.SqlCeCommand(sSql, cn), rdr = cmd.ExecuteReader()
                While rdr.Read()
                    Dim s(rdr.FieldCount - 1) As String
                    For i As Integer = 0 To rdr.FieldCount - 1
                        s(i) = Convert.ToString(rdr.GetValue(i))
                    Next
                    lst.Add(String.Join("|", s))
                End While
            End Using
        End Using
        Return lst
    End Function

End Class
