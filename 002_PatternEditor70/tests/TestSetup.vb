' The forms are default instances and the program keeps its state in globals, so the tests run one
' at a time, all on one thread of the program's own (UiThread).
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

Friend Module UiThread
    Private oUi As System.Threading.Thread
    Private ReadOnly oWork As New System.Collections.Concurrent.BlockingCollection(Of Action)
    ' The messages the program showed through frmDialog, answered with its first button.
    Friend ReadOnly lstShown As New List(Of String)
    ' The button a test answers the program's messages with (0 OK, 1 No, 2 Yes, 3 Cancel); when it
    ' is not shown, the first button shown. Each run starts with OK.
    Friend iAnswer As Integer
    ' The number of entities in the drawing the program started with.
    Friend iStartEntities As Integer

    ' Runs a on the program's thread, with a timer that answers the program's messages.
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
                      iAnswer = 0
                      Try
                          tDialogs.Start()
                          a()
                          Application.DoEvents()
                      Catch ex As Exception
                          exFail = ex
                      Finally
                          ' Nothing shipped sets retail mode: a test of a licensed job sets it itself.
                          PatternEditor70.modPEGlobals.gbRetailMode = False
                          tDialogs.Dispose()
                          oDone.Set()
                      End Try
                  End Sub)
        If Not oDone.Wait(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("The program did not come back.")
        If exFail IsNot Nothing Then System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(exFail).Throw()
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not (TypeOf f Is PatternEditor70.frmDialog OrElse TypeOf f Is PatternEditor70.frmReminder) OrElse Not f.Visible Then Continue For
            lstShown.Add(f.Controls.Find("lblInfo", True)(0).Text)
            Dim b As List(Of Control) = Enumerable.Range(0, 4).Select(Function(i) f.Controls.Find("btn" & i, True).FirstOrDefault()).ToList()
            Dim oPress As Control = If(b(iAnswer) IsNot Nothing AndAlso b(iAnswer).Visible, b(iAnswer), b.First(Function(c) c IsNot Nothing AndAlso c.Visible))
            CType(oPress, Button).PerformClick()
        Next
    End Sub

    ' Answers the next file dialog d as a user does: the file's name typed in and Open/Save pressed.
    Friend Sub AnswerFileDialog(d As FileDialog, sFile As String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                               Dim oName As Control = TryCast(GetType(FileDialog).GetField("fileNameComboBox", f)?.GetValue(d), Control)
                               If oName Is Nothing OrElse Not oName.Visible Then Exit Sub
                               t.Dispose()
                               oName.Text = sFile
                               CType(GetType(FileDialog).GetField("openSaveButton", f).GetValue(d), Button).PerformClick()
                           End Sub
        t.Start()
    End Sub

    ' Starts the program as its start form does: frmMain's Load runs StartProgram, in the test's
    ' copy of the program folder (the test's output folder, where the build copies the data).
    Friend Sub StartProgram()
        If PatternEditor70.My.MyProject.Forms.frmMain.Visible Then Exit Sub
        PatternEditor70.modPEGlobals.gsSystemPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        PatternEditor70.My.MyProject.Forms.frmMain.Show()
        Application.DoEvents()
        Dim h As Long, b As Boolean = PatternEditor70.My.MyProject.Forms.frmMain.CAD1.First(h)
        While b
            iStartEntities += 1
            b = PatternEditor70.My.MyProject.Forms.frmMain.CAD1.Next(h)
        End While
    End Sub
End Module
