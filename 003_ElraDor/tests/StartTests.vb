Imports System.Reflection
Imports Xunit

Public Class StartTests

    ' The start as the program runs it: MyApplication_Startup on a program thread of its own, in the
    ' test's copy of the program folder (the output folder, where the build copies the data). The
    ' shipped licence store is not activated, so the evaluation screen must follow frmMain.
    <Fact>
    Public Sub StartOpensMainFormAndEvaluationScreenWithSampleChart()
        Dim lstShown As New List(Of String)
        Dim exFail As Exception = Nothing
        Dim bMainShown As Boolean, bLicenseShown As Boolean, bRetail As Boolean = True
        Dim sTitle As String = "", sChart As String = ""
        Dim sErrorLog As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "error.txt")
        Dim lLogged As Long = If(IO.File.Exists(sErrorLog), New IO.FileInfo(sErrorLog).Length, 0)

        Dim oUi As New Threading.Thread(
            Sub()
                Try
                    ElraDor.modGlobals.gsSystemPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
                    Dim tDialogs As New Timer With {.Interval = 50}
                    AddHandler tDialogs.Tick, Sub()
                                                  For Each dlg As ElraDor.frmDialog In Application.OpenForms.OfType(Of ElraDor.frmDialog)().ToArray()
                                                      If dlg.Visible Then lstShown.Add(dlg.lblInfo.Text) : dlg.btn0.PerformClick()
                                                  Next
                                              End Sub
                    tDialogs.Start()

                    Dim tApp As Type = GetType(ElraDor.frmDialog).Assembly.GetType("ElraDor.My.MyApplication")
                    Dim oApp As Object = Activator.CreateInstance(tApp, True)
                    tApp.GetMethod("MyApplication_Startup", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oApp, New Object() {Nothing, Nothing})
                    Application.DoEvents()

                    bMainShown = ElraDor.My.MyProject.Forms.frmMain.Visible
                    bLicenseShown = ElraDor.My.MyProject.Forms.frmLicense1.Visible AndAlso
                                    ElraDor.My.MyProject.Forms.frmLicense1.MdiParent Is ElraDor.My.MyProject.Forms.frmMain
                    bRetail = ElraDor.modGlobals.gbRetailMode
                    sTitle = ElraDor.modStructures.udtGlobal.ProgramTitle
                    sChart = ElraDor.My.MyProject.Forms.frmMain.sbChartName.Caption
                    tDialogs.Dispose()
                    ElraDor.My.MyProject.Forms.frmMain.Close()
                Catch ex As Exception
                    exFail = ex
                End Try
            End Sub)
        oUi.SetApartmentState(Threading.ApartmentState.STA)
        oUi.Start()
        Assert.True(oUi.Join(TimeSpan.FromMinutes(2)), "The start did not come back.")

        Assert.Null(exFail)
        Assert.True(bMainShown, "frmMain is not shown.")
        Assert.True(bLicenseShown, "The evaluation screen is not shown in frmMain.")
        Assert.False(bRetail)
        Assert.EndsWith("Evaluation", sTitle)
        Assert.Equal("Chart: Sample Measurements", sChart)
        Assert.Empty(lstShown)
        Assert.True(If(IO.File.Exists(sErrorLog), New IO.FileInfo(sErrorLog).Length, 0) = lLogged, "GeneralError logged an error.")
    End Sub

End Class
