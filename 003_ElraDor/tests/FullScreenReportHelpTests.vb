Imports System.Reflection
Imports Xunit

' Full screen (with its open, change and number pad dialogs), the report editor and the help
' centre of 003, each run as a user runs it: the start, a passed licence check (set by the test),
' the Classic interface, a skirt drafted, then the job's buttons.
Public Class FullScreenReportHelpTests

    Private Shared frShown As New List(Of String)
    ' What the program thread's timer does with a modal dialog it finds open (frmOpen, frmTechSupport).
    Private Shared frOnDialog As Action(Of Form)

    ' A fresh copy of the program folder's data (the output folder, where the build copies it).
    Private Shared Function frNewFolder() As String
        Dim sFrom As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        Dim sTo As String = IO.Path.Combine(IO.Path.GetTempPath(), "elrador_fr_" & Guid.NewGuid().ToString("N"))
        For Each sDir As String In IO.Directory.GetDirectories(sFrom, "*", IO.SearchOption.AllDirectories)
            IO.Directory.CreateDirectory(sTo & sDir.Substring(sFrom.Length))
        Next
        For Each sFile As String In IO.Directory.GetFiles(sFrom, "*", IO.SearchOption.AllDirectories)
            If IO.Path.GetDirectoryName(sFile) = sFrom AndAlso {".dll", ".pdb", ".config", ".json", ".xml"}.Contains(IO.Path.GetExtension(sFile).ToLower()) Then Continue For
            ' The logs other runs left in the output folder.
            If IO.Path.GetDirectoryName(sFile) = sFrom AndAlso {"error.txt", "messages.txt", "TechSupport.txt"}.Contains(IO.Path.GetFileName(sFile)) Then Continue For
            IO.File.Copy(sFile, sTo & sFile.Substring(sFrom.Length))
        Next
        For Each sSub As String In {"Contents\Undo", "Contents\Images", "Contents\HTML\Images", "BackUp\Databases", "Movies", "Patterns\Skirts", "Summaries\Skirts\Images"}
            IO.Directory.CreateDirectory(IO.Path.Combine(sTo, sSub.Replace("\"c, IO.Path.DirectorySeparatorChar)))
        Next
        Return sTo
    End Function

    ' Starts the program in sDir, stands where a passed licence check leaves it, drafts a skirt in
    ' the Classic interface when bSkirt and runs a on the program's thread. Messages are answered
    ' with OK or NO (their text goes to frShown), print previews with Print then Close.
    Private Shared Sub frRun(sDir As String, bSkirt As Boolean, a As Action)
        Dim exFail As Exception = Nothing
        frShown.Clear()
        Dim oUi As New Threading.Thread(
            Sub()
                Dim tDialogs As New Timer With {.Interval = 50}
                AddHandler tDialogs.Tick, Sub()
                                              ' A dialog waits while a message is up, as a user reads it first.
                                              Dim bAnswered As Boolean = Application.OpenForms.OfType(Of ElraDor.frmDialog)().Any(Function(d) d.Visible)
                                              For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                                  If Not f.Visible Then Continue For
                                                  If TypeOf f Is ElraDor.frmDialog Then
                                                      Dim d As ElraDor.frmDialog = f
                                                      frShown.Add(d.lblInfo.Text)
                                                      If d.btn0.Visible Then d.btn0.PerformClick() Else d.btn1.PerformClick()
                                                  ElseIf TypeOf f Is ElraDor.frmReminder Then
                                                      Dim r As ElraDor.frmReminder = f
                                                      If r.btn0.Visible Then r.btn0.PerformClick() Else r.btn1.PerformClick()
                                                  ElseIf TypeOf f Is DevExpress.XtraPrinting.PrintPreviewFormEx Then
                                                      Dim bar As ToolStrip = f.Controls.OfType(Of ToolStrip)().First()
                                                      frShown.Add("Preview")
                                                      bar.Items(0).PerformClick() : bar.Items(1).PerformClick()
                                                  ElseIf frOnDialog IsNot Nothing AndAlso f.Modal AndAlso Not bAnswered Then
                                                      Dim act As Action(Of Form) = frOnDialog
                                                      frOnDialog = Nothing
                                                      ' Run after this tick, so that the messages the dialog raises are answered.
                                                      f.BeginInvoke(Sub()
                                                                        Try
                                                                            act(f)
                                                                        Catch ex As Exception
                                                                            frShown.Add("Dialog action: " & ex.Message)
                                                                            f.Close()
                                                                        End Try
                                                                    End Sub)
                                                  End If
                                              Next
                                          End Sub
                ' The paths the globals built from gsSystemPath when they were first used: the
                ' program's folder, or the folder of an earlier test, which need not be the
                ' gsSystemPath a later test set. Kept to be put back after the run.
                Dim lstPaths As New List(Of KeyValuePair(Of FieldInfo, String))
                Dim sOldPath As String = ElraDor.modGlobals.gsSystemPath
                Dim oApp As Object = Nothing
                Try
                    For Each fi As FieldInfo In GetType(ElraDor.modGlobals).GetFields(BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String) AndAlso Not x.IsLiteral)
                        Dim sVal As String = TryCast(fi.GetValue(Nothing), String)
                        If sVal Is Nothing OrElse fi.Name = "gsSystemPath" Then Continue For
                        Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(sVal, "^(.+?)\\(Contents|Drawings)\\")
                        If Not m.Success Then Continue For
                        lstPaths.Add(New KeyValuePair(Of FieldInfo, String)(fi, sVal))
                        fi.SetValue(Nothing, sDir & sVal.Substring(m.Groups(1).Length))
                    Next
                    ElraDor.modGlobals.gsSystemPath = sDir
                    tDialogs.Start()
                    Dim tApp As Type = GetType(ElraDor.frmDialog).Assembly.GetType("ElraDor.My.MyApplication")
                    oApp = Activator.CreateInstance(tApp, True)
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
                    If bSkirt Then
                        ElraDor.modGlobals.giGarmentType = 8
                        ElraDor.modMenuItems.GarmentChanged()
                        Application.DoEvents()
                    End If
                    a()
                    Application.DoEvents()
                Catch ex As Exception
                    exFail = ex
                Finally
                    tDialogs.Dispose()
                    frOnDialog = Nothing
                    ElraDor.modGlobals.gbRetailMode = False
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        Try
                            f.Dispose()
                        Catch
                        End Try
                    Next
                    ' Disposing skips frmHelp's FormClosing, which tells the program help is closed.
                    ElraDor.modGlobals.gbShowHelp = False
                    ' The application's error handler hangs on Application.ThreadException, which
                    ' Mono keeps for the whole process: it would report the later tests' errors too.
                    If oApp IsNot Nothing Then
                        Dim ev As EventInfo = oApp.GetType().GetEvent("UnhandledException")
                        ev.RemoveEventHandler(oApp, [Delegate].CreateDelegate(ev.EventHandlerType, oApp, "MyApplication_UnhandledException"))
                    End If
                    ElraDor.modGlobals.gsSystemPath = sOldPath
                    For Each kv As KeyValuePair(Of FieldInfo, String) In lstPaths
                        kv.Key.SetValue(Nothing, kv.Value)
                    Next
                End Try
            End Sub)
        oUi.SetApartmentState(Threading.ApartmentState.STA)
        oUi.Start()
        If Not oUi.Join(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("The program did not come back.")
        If exFail IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(exFail).Throw()
    End Sub

    Private Shared Function frErrors(sDir As String) As String
        Dim sFile As String = IO.Path.Combine(sDir, "error.txt")
        Return If(IO.File.Exists(sFile), IO.File.ReadAllText(sFile), "")
    End Function

    Private Shared Sub frClick(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ' The entities of a drawing as "kind:x,y;x,y..." lines, in order.
    Private Shared Function frEntities(cad As CADEngine.NET.CADControl) As List(Of String)
        Dim lst As New List(Of String)
        Dim h As Long
        Dim ok As Boolean = cad.First(h)
        While ok
            Dim s As String = cad.GetKind(h) & ":"
            Dim x, y As Double
            For i As Integer = 0 To 3
                If Not cad.GetPoint(h, i, x, y) Then Exit For
                s &= Math.Round(x, 3).ToString(Globalization.CultureInfo.InvariantCulture) & "," & Math.Round(y, 3).ToString(Globalization.CultureInfo.InvariantCulture) & ";"
            Next
            lst.Add(s)
            ok = cad.Next(h)
        End While
        Return lst
    End Function

    ' Selects the folders of sPath one after the other in frmOpen's tree, as a user opens them.
    Private Shared Sub frOpenFolder(tv As TreeView, sPath As String)
        Dim n As TreeNode = tv.Nodes.Cast(Of TreeNode)().First(Function(x) CStr(x.Tag) = "Computer")
        tv.SelectedNode = n
        Do
            n = n.Nodes.Cast(Of TreeNode)().Where(Function(x) sPath.StartsWith(CStr(x.Tag))).OrderByDescending(Function(x) CStr(x.Tag).Length).First()
            tv.SelectedNode = n
            Application.DoEvents()
        Loop Until CStr(n.Tag).TrimEnd("/"c) = sPath.TrimEnd("/"c)
    End Sub

    Private Shared Function frPoint(cad As CADEngine.NET.CADControl, h As Long, i As Integer) As String
        Dim x, y As Double
        cad.GetPoint(h, i, x, y)
        Return Math.Round(x, 3).ToString(Globalization.CultureInfo.InvariantCulture) & "," & Math.Round(y, 3).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Shared Sub frSelect(cad As CADEngine.NET.CADControl, ParamArray h() As Long)
        cad.DeSelectAll()
        For Each x As Long In h
            cad.SetSelected(x, True)
        Next
    End Sub

    ' Job 4: the drafted skirt in full screen, each tool on the toolbar, the open, change and number
    ' pad dialogs, select by colour, then Save (a .las that loads back the same) and the DXF export.
    <Fact>
    Public Sub frFullScreenToolsOpenChangeSaveAndDXF()
        Dim sDir As String = frNewFolder()
        Dim lst As New List(Of String)
        Dim lstSaved As New List(Of String), lstLoaded As New List(Of String)
        ' A drawing of one line to open into the pattern set.
        Dim sPiece As String = IO.Path.Combine(sDir, "Drawings", "Piece.las")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(sPiece))
        Using c As New CADEngine.NET.CADControl()
            c.AddLine(0, 0, 4, 0)
            c.SaveLAS(sPiece)
        End Using
        frRun(sDir, True, Sub()
                              Dim F = ElraDor.My.MyProject.Forms
                              F.frmSkirts.tbFullScreen.PerformClick() : Application.DoEvents()
                              Dim fs As ElraDor.frmFullScreen = F.frmFullScreen
                              Dim cad As CADEngine.NET.CADControl = fs.CADAll
                              Dim nSet As Integer = frEntities(cad).Count
                              lst.Add("full screen " & fs.Visible & " pieces' entities " & nSet)
                              ' Line and arc.
                              fs.tbLI.PerformClick() : cad.SetXYPoint(0, -30) : cad.SetXYPoint(10, -30) : Application.DoEvents()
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
                              lst.Add("measure " & CDbl(GetType(ElraDor.frmFullScreen).GetField("TotalDist", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(fs)))
                              cad.ProcessEnterKey() : Application.DoEvents()
                              fs.tbMA.PerformClick() : cad.SetXYPoint(0, -50) : cad.SetXYPoint(0, -55) : cad.SetXYPoint(5, -55) : Application.DoEvents()
                              lst.Add("angle " & fs.lblCmd.Text)
                              ' Intersect: a line crossed by another, its right part taken off.
                              cad.AddLine(0, -80, 10, -80) : Dim hT As Long = cad.GetLastHandle()
                              cad.AddLine(5, -85, 5, -75)
                              fs.tbIN.PerformClick() : cad.SetXYPoint(8, -80) : cad.ProcessEnterKey() : Application.DoEvents()
                              lst.Add("intersect " & frPoint(cad, hT, 0) & ";" & frPoint(cad, hT, 1))
                              ' Align the arc's ends onto a vertical target.
                              frSelect(cad, hA) : fs.tbAL.PerformClick()
                              cad.SetXYPoint(0, -35) : cad.SetXYPoint(10, -35) : cad.SetXYPoint(20, -60) : cad.SetXYPoint(20, -70) : Application.DoEvents()
                              lst.Add("align " & frPoint(cad, hA, 0) & ";" & frPoint(cad, hA, 2))
                              ' Group the line and the arc, then ungroup them.
                              Dim n0 As Integer = frEntities(cad).Count
                              frSelect(cad, hA, hL) : fs.tbGP.PerformClick() : Application.DoEvents()
                              lst.Add("group " & (n0 - frEntities(cad).Count) & " " & frEntities(cad).Last())
                              frSelect(cad, cad.GetLastHandle()) : fs.tbGX.PerformClick() : Application.DoEvents()
                              lst.Add("ungroup " & (frEntities(cad).Count - n0) & " " & String.Join(" ", frEntities(cad).Skip(n0 - 2)))
                              ' Construction points and zooms.
                              Dim bCP As Boolean = cad.GetConstructionPoint()
                              fs.tbCP.PerformClick() : Application.DoEvents()
                              lst.Add("construction points " & (cad.GetConstructionPoint() <> bCP))
                              Dim a0, b0, a1, b1, w As Double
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
                              F.frmChange.btnApply.PerformClick() : Application.DoEvents()
                              Dim r, g, b As Long
                              cad.GetColorRGB(hC, r, g, b)
                              lst.Add("change " & r & "," & g & "," & b)
                              frSelect(cad, hC) : fs.tbColor.PerformClick() : Application.DoEvents()
                              lst.Add("select by colour " & cad.GetSelectionCount())
                              ' The number pad types a line's length into the command line; Enter draws it.
                              fs.tbNumbers.PerformClick() : Application.DoEvents()
                              fs.tbLI.PerformClick() : cad.SetXYPoint(0, -90) : Application.DoEvents()
                              F.frmTouchMode.btn2.PerformClick() : F.frmTouchMode.btnDecimal.PerformClick() : F.frmTouchMode.btn5.PerformClick()
                              lst.Add("number pad " & fs.lblCmd.Text)
                              fs.tbEnter.PerformClick() : Application.DoEvents()
                              Dim dLen As Double
                              cad.EntityLength(cad.GetLastHandle(), dLen)
                              lst.Add("typed line " & cad.GetKind(cad.GetLastHandle()) & " " & Math.Round(dLen, 3))
                              ' Open a .las into the set.
                              Dim nBefore As Integer = frEntities(cad).Count
                              frOnDialog = Sub(dlg As Form)
                                               Dim fo As ElraDor.frmOpen = dlg
                                               frOpenFolder(fo.TreeView, IO.Path.GetDirectoryName(sPiece))
                                               fo.lvwFiles.Items.Cast(Of ListViewItem)().First(Function(li) li.Text = "Piece.las").Selected = True
                                               fo.btnOpen.PerformClick()
                                           End Sub
                              fs.tbFO.PerformClick() : Application.DoEvents()
                              lst.Add("open " & (frEntities(cad).Count - nBefore) & " " & frEntities(cad).Last())
                              ' Save and DXF.
                              lstSaved = frEntities(cad)
                              frClick(fs.lblSave)
                              frClick(fs.btnDXF)
                              ' Done goes back to the skirt.
                              fs.tbDone.PerformClick() : Application.DoEvents()
                              lst.Add("done " & ElraDor.modGlobals.gsFormFlag & " " & F.frmSkirts.Visible)
                          End Sub)
        lst.Add(String.Join(" / ", frShown))
        Dim sLas As String = IO.Path.Combine(sDir, "Contents", "FullScreen.las")
        If IO.File.Exists(sLas) Then
            Using c As New CADEngine.NET.CADControl()
                c.LoadLAS(sLas)
                lstLoaded = frEntities(c)
            End Using
        End If
        Dim sDXF As String = IO.Path.Combine(sDir, "Contents", "Pattern_Skirt.DXF")
        Dim sAll As String = String.Join(vbLf, lst)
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
        Assert.Contains(IO.File.ReadAllLines(sLas), Function(l) l.StartsWith("ENT" & vbTab & "8" & vbTab) AndAlso l.Contains(vbTab & "255,0,0" & vbTab & "0" & vbTab & "3" & vbTab))
        Assert.True(IO.File.Exists(sDXF), sAll)
        Assert.Contains("ENTITIES", IO.File.ReadAllText(sDXF))
        Assert.Empty(frShown)
        Assert.Equal("", frErrors(sDir))
    End Sub

    Private Shared Function frAllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(frAllControls(x)))
    End Function

    ' Types a full file name into the open-file dialog and presses its Open button.
    Private Shared Sub frChooseFile(dlg As Form, sFile As String)
        Dim cbo As ComboBox = frAllControls(dlg).OfType(Of ComboBox)().First(Function(x) x.DropDownStyle <> ComboBoxStyle.DropDownList)
        cbo.Text = sFile
        frAllControls(dlg).OfType(Of Button)().First(Function(x) x.Text.Replace("&", "") = "Open").PerformClick()
    End Sub

    Private Shared Function frPrintouts() As Integer
        Dim s As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Printouts")
        Return If(IO.Directory.Exists(s), IO.Directory.GetFiles(s, "*.png").Length, 0)
    End Function

    ' Job 9: the home screen's Report button, a page opened into the editor, saved as RTF, PDF and
    ' DOCX next to it, and printed.
    <Fact>
    Public Sub frReportEditorOpenSaveAndPrint()
        Dim sDir As String = frNewFolder()
        Dim lst As New List(Of String)
        Dim sPage As String = IO.Path.Combine(sDir, "Summaries", "Skirts", "Garden Skirt.htm")
        IO.File.WriteAllText(sPage, "<html><body><h1>Garden Skirt</h1><p>Flared skirt with side pockets.</p></body></html>")
        Dim nPrinted As Integer = frPrintouts()
        Dim sText As String = "", sText2 As String = ""
        Dim sPage2 As String = IO.Path.Combine(sDir, "Summaries", "Skirts", "Town Skirt.htm")
        IO.File.WriteAllText(sPage2, "<html><body><p>Straight skirt with a back vent.</p></body></html>")
        frRun(sDir, False, Sub()
                               Dim F = ElraDor.My.MyProject.Forms
                               F.frmWelcome.btnReport.PerformClick() : Application.DoEvents()
                               lst.Add("report " & F.frmReport.Visible & " " & ElraDor.modGlobals.gsFormFlag)
                               frOnDialog = Sub(dlg As Form)
                                                frChooseFile(dlg, sPage)
                                            End Sub
                               F.frmReport.btnOpen.PerformClick() : Application.DoEvents()
                               sText = F.frmReport.rtfEdit.Text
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
                           End Sub)
        Dim sBase As String = IO.Path.Combine(sDir, "Summaries", "Skirts", "Garden Skirt")
        lst.Add("text " & sText)
        lst.Add(String.Join(" / ", frShown))
        lst.Add(String.Join(",", IO.Directory.GetFiles(IO.Path.GetDirectoryName(sBase))))
        Dim sAll As String = String.Join(vbLf, lst)
        Assert.True(sText.Contains("Flared skirt with side pockets"), sAll)
        Assert.True(IO.File.Exists(sBase & ".rtf"), sAll)
        Assert.Contains("Flared skirt with side pockets", IO.File.ReadAllText(sBase & ".rtf"))
        Assert.True(IO.File.Exists(sBase & ".pdf"), sAll)
        Assert.StartsWith("%PDF", IO.File.ReadAllText(sBase & ".pdf"))
        Assert.True(IO.File.Exists(sBase & ".docx"), sAll)
        Using rtf As New DevExpress.XtraRichEdit.RichEditControl()
            rtf.LoadDocument(sBase & ".docx", DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
            Assert.Contains("Flared skirt with side pockets", rtf.Text)
        End Using
        Assert.Contains("Preview", frShown)
        Assert.Contains("done frmWelcome", lst)
        Assert.True(sText2.Contains("Straight skirt with a back vent"), sAll)
        Assert.True(IO.File.Exists(IO.Path.ChangeExtension(sPage2, ".docx")), sAll)
        Assert.True(frPrintouts() > nPrinted, sAll)
        Assert.Equal("", frErrors(sDir))
    End Sub

    Private Shared Function frNode(tv As TreeView, sText As String) As TreeNode
        Dim all As Func(Of TreeNodeCollection, IEnumerable(Of TreeNode)) = Nothing
        all = Function(nc) nc.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(all(n.Nodes)))
        Return all(tv.Nodes).First(Function(n) n.Text = sText)
    End Function

    Private Shared Function frFirstLeaf(tv As TreeView) As TreeNode
        Dim n As TreeNode = tv.Nodes(0)
        While n.Nodes.Count > 0
            n = n.Nodes(0)
        End While
        Return n
    End Function

    Private Shared Function frRead(sFile As String) As String
        Return If(IO.File.Exists(sFile), IO.File.ReadAllText(sFile), "(missing)")
    End Function

    ' Job 10: the home screen's Help button, a topic of the contents, index, settings and sewing
    ' glossary pages, an article, a video through the player, printing, and the support ticket,
    ' which falls back to TechSupport.txt as no mail server can be reached.
    <Fact>
    Public Sub frHelpCentrePagesVideoPrintAndTicket()
        Dim sDir As String = frNewFolder()
        Dim lst As New List(Of String)
        Dim sHTML As String = IO.Path.Combine(sDir, "Contents", "HTML")
        Dim sMovie As String = IO.Path.Combine(sDir, "Movies", "IntroToPM.mp4")
        IO.File.WriteAllText(sMovie, "movie")
        ' The program runs from its folder, where the help centre finds the media player's program
        ' file (Program Files is the working folder under Mono).
        Dim sCwd As String = Environment.CurrentDirectory
        Dim nPrinted As Integer = frPrintouts()
        Try
            Environment.CurrentDirectory = sDir
            frRun(sDir, False, Sub()
                                   Dim F = ElraDor.My.MyProject.Forms
                                   F.frmWelcome.btnHelp.PerformClick() : Application.DoEvents()
                                   Dim h As ElraDor.frmHelp = F.frmHelp
                                   lst.Add("help " & h.Visible)
                                   h.tabAll.SelectedTabPageIndex = 1 : Application.DoEvents()
                                   Dim n As TreeNode = frFirstLeaf(h.tvContents)
                                   h.tvContents.SelectedNode = n : Application.DoEvents()
                                   lst.Add("contents " & frRead(IO.Path.Combine(sHTML, "PMHelp.htm")).Contains(n.Text))
                                   h.tabAll.SelectedTabPageIndex = 2 : Application.DoEvents()
                                   n = frFirstLeaf(h.tvIndex)
                                   h.tvIndex.SelectedNode = n : Application.DoEvents()
                                   lst.Add("index " & frRead(IO.Path.Combine(sHTML, "PMHelp.htm")).Contains(n.Text))
                                   h.tabAll.SelectedTabPageIndex = 3 : Application.DoEvents()
                                   n = frFirstLeaf(h.tvSettings)
                                   h.tvSettings.SelectedNode = n : Application.DoEvents()
                                   lst.Add("settings " & frRead(IO.Path.Combine(sHTML, "Settings.htm")).Contains(n.Text))
                                   h.tabAll.SelectedTabPageIndex = 6 : Application.DoEvents()
                                   n = frFirstLeaf(h.tvGlossary)
                                   h.tvGlossary.SelectedNode = n : Application.DoEvents()
                                   lst.Add("glossary " & frRead(IO.Path.Combine(sHTML, "Glossary.htm")).Contains(n.Text))
                                   h.tbPrint.PerformClick() : Application.DoEvents()
                                   Dim sGlossary As String = h.rtfEdit.Text.Trim()
                                   ' Save (shown outside release mode) writes the page printed to Glossary.docx.
                                   h.btnSave.PerformClick() : Application.DoEvents()
                                   Using rtf As New DevExpress.XtraRichEdit.RichEditControl()
                                       rtf.LoadDocument(IO.Path.Combine(sDir, "Contents", "Glossary.docx"), DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
                                       lst.Add("saved page " & (sGlossary <> "" AndAlso rtf.Text.Trim() = sGlossary))
                                   End Using
                                   h.tabAll.SelectedTabPageIndex = 4 : Application.DoEvents()
                                   h.tvArticles.SelectedNode = h.tvArticles.Nodes(0) : Application.DoEvents()
                                   h.tvArticles.SelectedNode = frNode(h.tvArticles, "Get Fit") : Application.DoEvents()
                                   lst.Add("article " & (h.rtfEdit.Text.Trim() <> "" AndAlso h.rtfEdit.Text.Trim() <> sGlossary))
                                   h.tbPrint.PerformClick() : Application.DoEvents()
                                   h.tabAll.SelectedTabPageIndex = 5 : Application.DoEvents()
                                   h.tvVideos.SelectedNode = h.tvVideos.Nodes.Cast(Of TreeNode)().SelectMany(Function(x) {x}.Concat(x.Nodes.Cast(Of TreeNode)())).First(Function(x) CStr(x.Tag) = "0") : Application.DoEvents()
                                   lst.Add("video " & h.WPM1.URL)
                                   frOnDialog = Sub(dlg As Form)
                                                    Dim ts As ElraDor.frmTechSupport = dlg
                                                    ts.txtName.Text = "Ann Client" : ts.txtEmail.Text = "ann@mail.example" : ts.txtTelephone.Text = "555 0100"
                                                    ts.txtComments.Text = "The sleeve is too long."
                                                    ts.btnEmail.PerformClick()
                                                    ts.btnDone.PerformClick()
                                                End Sub
                                   h.tbSupport.PerformClick() : Application.DoEvents()
                               End Sub)
        Finally
            Environment.CurrentDirectory = sCwd
        End Try
        Dim sTicket As String = frRead(IO.Path.Combine(sDir, "TechSupport.txt"))
        lst.Add("ticket " & sTicket)
        lst.Add(String.Join(" / ", frShown))
        Dim sAll As String = String.Join(vbLf, lst) & vbLf & frErrors(sDir) & frRead(IO.Path.Combine(sDir, "messages.txt"))
        Assert.True(lst.Contains("help True"), sAll)
        Assert.True(lst.Contains("contents True"), sAll)
        Assert.True(lst.Contains("index True"), sAll)
        Assert.True(lst.Contains("settings True"), sAll)
        Assert.True(lst.Contains("glossary True"), sAll)
        Assert.True(lst.Contains("saved page True"), sAll)
        Assert.True(lst.Contains("article True"), sAll)
        Assert.True(lst.Contains("video " & sDir & "\Movies\IntroToPM.mp4"), sAll)
        Assert.True(frShown.Where(Function(x) x = "Preview").Count() = 2, sAll)
        Assert.True(frPrintouts() > nPrinted, sAll)
        Assert.True(sTicket.Contains("Registered Owner: Ann Client") AndAlso sTicket.Contains("Comments: The sleeve is too long."), sAll)
    End Sub

End Class
