' The forms are default instances and the program keeps its state in globals, so the tests run one
' at a time, all on one thread of the program's own (UiThread).
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

Friend Module UiThread
    Private oUi As System.Threading.Thread
    Private ReadOnly oWork As New System.Collections.Concurrent.BlockingCollection(Of Action)
    ' The messages the program showed through frmDialog, answered with its first button.
    Friend ReadOnly lstShown As New List(Of String)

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
                      Try
                          tDialogs.Start()
                          a()
                          Application.DoEvents()
                      Catch ex As Exception
                          exFail = ex
                      Finally
                          tDialogs.Dispose()
                          oDone.Set()
                      End Try
                  End Sub)
        If Not oDone.Wait(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("The program did not come back.")
        If exFail IsNot Nothing Then System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(exFail).Throw()
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            Dim dlg As PatternEditor70.frmDialog = TryCast(f, PatternEditor70.frmDialog)
            If dlg IsNot Nothing AndAlso dlg.Visible Then
                lstShown.Add(dlg.lblInfo.Text)
                dlg.btn0.PerformClick()
            End If
        Next
    End Sub

    ' Starts the program as its start form does: frmMain's Load runs StartProgram, in the test's
    ' copy of the program folder (the test's output folder, where the build copies the data).
    Friend Sub StartProgram()
        If PatternEditor70.My.MyProject.Forms.frmMain.Visible Then Exit Sub
        PatternEditor70.modPEGlobals.gsSystemPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        PatternEditor70.My.MyProject.Forms.frmMain.Show()
        Application.DoEvents()
    End Sub
End Module
