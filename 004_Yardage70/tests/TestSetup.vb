' The forms are default instances and the program keeps its state in globals, so the tests run one
' at a time, all on one thread of the program's own (UiThread).
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

Friend Module UiThread
    Private oUi As System.Threading.Thread
    Private ReadOnly oWork As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private ReadOnly dctPristine As New Dictionary(Of String, Byte())
    ' The messages the program showed through frmDialog, and the answers to give them (the Tag of
    ' the button to press: 0 OK, 1 No, 2 Yes, 3 Cancel); with no answer queued, OK or else No.
    Friend ReadOnly lstShown As New List(Of String)
    Friend ReadOnly qAnswers As New Queue(Of Integer)
    ' What a user does in the program's other modal forms: each is tried on every open form and
    ' dropped once it returns True.
    Friend ReadOnly lstUser As New List(Of Func(Of Form, Boolean))
    Private exUser As Exception

    ' Runs a on the program's thread, with a timer that answers the program's dialogs.
    Friend Sub OnUi(a As Action)
        SyncLock oWork
            If oUi Is Nothing Then
                oUi = New System.Threading.Thread(Sub()
                                                      For Each w As Action In oWork.GetConsumingEnumerable()
                                                          w()
                                                      Next
                                                  End Sub)
                oUi.IsBackground = True
                oUi.SetApartmentState(System.Threading.ApartmentState.STA)
                oUi.Start()
            End If
        End SyncLock
        Dim exFail As Exception = Nothing
        Dim oDone As New System.Threading.ManualResetEventSlim()
        oWork.Add(Sub()
                      Dim tDialogs As New Timer With {.Interval = 50}
                      AddHandler tDialogs.Tick, AddressOf AnswerDialogs
                      Try
                          lstShown.Clear() : qAnswers.Clear() : lstUser.Clear() : exUser = Nothing
                          tDialogs.Start()
                          a()
                          Application.DoEvents()
                          If exUser IsNot Nothing Then exFail = exUser
                      Catch ex As Exception
                          exFail = If(exUser, ex)
                      Finally
                          tDialogs.Dispose()
                          oDone.Set()
                      End Try
                  End Sub)
        If Not oDone.Wait(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("The program did not come back: " & If(exUser Is Nothing, "", exUser.ToString() & " / ") & String.Join(" | ", lstShown) & " / " & String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Name & If(f.Visible, "+", "-"))))
        If exFail IsNot Nothing Then System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(exFail).Throw()
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not f.Visible Then Continue For
            Dim dlg As Yardage70.frmDialog = TryCast(f, Yardage70.frmDialog)
            If dlg IsNot Nothing Then
                lstShown.Add(dlg.lblInfo.Text)
                Dim iAns As Integer = If(qAnswers.Count > 0, qAnswers.Dequeue(), If(dlg.btn0.Visible, 0, 1))
                Select Case iAns
                    Case 0 : dlg.btn0.PerformClick()
                    Case 1 : dlg.btn1.PerformClick()
                    Case 2 : dlg.btn2.PerformClick()
                    Case Else : dlg.btn3.PerformClick()
                End Select
                Exit Sub
            End If
            Dim oRem As Yardage70.frmReminder = TryCast(f, Yardage70.frmReminder)
            If oRem IsNot Nothing Then
                lstShown.Add(oRem.lblInfo.Text)
                Dim b As Button = If(qAnswers.Count > 0, {oRem.btn0, oRem.btn1, oRem.btn2}(qAnswers.Dequeue()), {oRem.btn0, oRem.btn2, oRem.btn1}.First(Function(x) x.Visible))
                b.PerformClick()
                Exit Sub
            End If
        Next
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not f.Visible Then Continue For
            For Each u As Func(Of Form, Boolean) In lstUser.ToArray()
                If u(f) Then lstUser.Remove(u) : Exit For
            Next
        Next
    End Sub

    ' Does what a user does in a modal form of type T when it shows.
    Friend Sub WhenShown(Of T As Form)(a As Action(Of T))
        lstUser.Add(Function(f As Form)
                        If TypeOf f IsNot T Then Return False
                        ' Done after the timer's tick, in the form's own message loop, so that the
                        ' dialogs it leads to are answered by the next ticks.
                        f.BeginInvoke(Sub()
                                          Try
                                              a(DirectCast(f, T))
                                          Catch ex As Exception
                                              If exUser Is Nothing Then exUser = ex
                                          End Try
                                      End Sub)
                        Return True
                    End Function)
    End Sub

    ' Starts the program as its start form does (frmYardageMain's Load runs StartProgram) in the
    ' test's copy of the program folder, and gives each test the databases as shipped.
    Friend Sub StartProgram()
        Dim sDb As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Databases")
        If dctPristine.Count = 0 Then
            For Each s As String In IO.Directory.GetFiles(sDb, "*.sdf") : dctPristine(s) = IO.File.ReadAllBytes(s) : Next
        End If
        For Each kv As KeyValuePair(Of String, Byte()) In dctPristine : IO.File.WriteAllBytes(kv.Key, kv.Value) : Next
        ' The empty folders of the program folder that the copy of its data leaves out.
        For Each s As String In {"Layouts/Images", "Contents/Undo", "Contents/Reprints/YC", "Contents/HTML/Images"}
            IO.Directory.CreateDirectory(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, s))
        Next
        If Yardage70.My.MyProject.Forms.frmYardageMain.Visible Then Exit Sub
        Yardage70.modYCGlobals.gsSystemPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        ' The help pages' paths, set from the program folder as the module sets them at its start.
        Yardage70.modYCGlobals.gsHelpHTML = Yardage70.modYCGlobals.gsSystemPath & "\Contents\HTML\PMHelp.htm"
        Yardage70.modYCGlobals.gsPrintHelpHTML = Yardage70.modYCGlobals.gsSystemPath & "\Contents\HTML\PMPrintHelp.htm"
        Yardage70.My.MyProject.Forms.frmYardageMain.Show()
        Application.DoEvents()
        bStartRetail = Yardage70.modYCGlobals.gbRetailMode
        iStartPieces = Ents(Yardage70.Constants.objSymbols).Count
        bStartActive = Yardage70.modYCGlobals.gActiveCAD Is Main.CAD1
    End Sub
    Friend bStartActive As Boolean
    ' What the start left, whichever test started the program.
    Friend bStartRetail As Boolean
    Friend iStartPieces As Integer
End Module

' What the tests share: the main form, the drawing's entities, the example drawing laid on the fabric.
Friend Module Yardage
    Friend ReadOnly Property Main As Yardage70.frmYardageMain
        Get
            Return Yardage70.My.MyProject.Forms.frmYardageMain
        End Get
    End Property

    Friend Function Path(s As String) As String
        Return Yardage70.modYCGlobals.gsSystemPath & s
    End Function

    ' The handles of the live entities of the main drawing, of one kind and one layer (-1: any).
    Friend Function Ents(Optional iKind As Integer = -1, Optional iLayer As Integer = -1) As List(Of Long)
        Dim l As New List(Of Long), h As Long
        Dim b As Boolean = Main.CAD1.First(h)
        While b
            If Main.CAD1.IsValid(h) AndAlso (iKind = -1 OrElse Main.CAD1.GetKind(h) = iKind) AndAlso (iLayer = -1 OrElse Main.CAD1.GetLayer(h) = iLayer) Then l.Add(h)
            b = Main.CAD1.Next(h)
        End While
        Return l
    End Function

    ' The state the evaluation start leaves: the example drawing (five pieces, each a symbol) and no layout.
    Friend Sub Example(Optional bRetail As Boolean = False)
        StartProgram()
        Dim c As CADEngine.NET.CADControl = Main.CAD1
        Yardage70.modYCGlobals.gActiveCAD = c
        c.SetLayerLock(48, False) : c.SetLayerLock(41, False)
        c.ClearDrawing() : c.PurgeErased() : c.UnloadUnusedSymbolDefinitions()
        c.LoadLAS(Path("\Examples\YCDemo_Blouse.las"))
        Yardage70.modYCGlobals.gsDrawingName = "Drawing 1"
        Yardage70.modYCGlobals.gbLayoutSet = False
        Yardage70.modYCGlobals.gbStyleSaved = False
        Yardage70.modYCGlobals.gbShowStripePlaid = False
        Yardage70.modYCGlobals.gbDrawingHasChanged = False
        Yardage70.modYCGlobals.glCurrUserTool = 0
        Yardage70.modYCGlobals.gbRetailMode = bRetail
        Yardage70.modYCStructures.udtLayout = Nothing
    End Sub

    ' The pieces dragged down onto the fabric (below Y = 0), as a user lays them out.
    Friend Sub LayPieces()
        Main.CAD1.SelectAll()
        Main.CAD1.MoveSelected(0, 0, 0, -28)
        Main.CAD1.DeSelectAll()
    End Sub

    ' Layout Setup from its button: the width typed in, flat or folded, then Apply.
    Friend Sub Setup(sWidth As String, bFolded As Boolean)
        WhenShown(Of Yardage70.frmSetup)(Sub(f)
                                               f.txtFWidth.Text = sWidth
                                               Click(If(bFolded, f.optSpreadType1, f.optSpreadType0))
                                               f.btnApply.PerformClick()
                                           End Sub)
        Main.btnSetup.PerformClick()
    End Sub

    ' A click on a control, as the mouse gives it.
    Friend Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub
End Module

' What a user does in the program's file forms, and what the tests read back.
Friend Module Files
    ' A value read from the charts database the program uses.
    Friend Function Scalar(sSql As String) As Object
        Using cn As New System.Data.SqlServerCe.SqlCeConnection(Yardage70.modYCGlobals.gsChartsData)
            cn.Open()
            Using cmd As New System.Data.SqlServerCe.SqlCeCommand(sSql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ' In the Open/Merge form: the folders clicked open from the drive down to sFolder, the file
    ' clicked in the list (its preview shows), then Open.
    Friend Sub OpenIn(f As Yardage70.frmOpen, sFolder As String, sFile As String)
        Dim sTag As String = IO.Path.GetPathRoot(sFolder)
        Dim oNode As TreeNode = Find(f.TreeView.Nodes, sTag)
        f.TreeView.SelectedNode = oNode
        For Each sPart As String In sFolder.Substring(sTag.Length).Split("/"c).Where(Function(s) s <> "")
            sTag = IO.Path.Combine(sTag, sPart)
            oNode = Find(oNode.Nodes, sTag)
            f.TreeView.SelectedNode = oNode
        Next
        f.lvwFiles.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = sFile).Selected = True
        Click(f.lvwFiles)
        f.btnOpen.PerformClick()
    End Sub

    Private Function Find(nodes As TreeNodeCollection, sTag As String) As TreeNode
        For Each n As TreeNode In nodes
            If CStr(n.Tag) = sTag Then Return n
            Dim m As TreeNode = Find(n.Nodes, sTag)
            If m IsNot Nothing Then Return m
        Next
        Return Nothing
    End Function

    ' The folder where the printer stand-in puts its pages.
    Friend Function Printouts() As String
        Dim a As Reflection.Assembly = If(Reflection.Assembly.GetEntryAssembly(), GetType(CADEngine.NET.CADControl).Assembly)
        Return IO.Path.Combine(IO.Path.GetDirectoryName(a.Location), "Printouts")
    End Function
End Module
