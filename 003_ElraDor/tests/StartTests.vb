Imports Xunit

Public Class StartTests

    ' The start as the program runs it: MyApplication_Startup on a program thread of its own, in the
    ' test's own copy of the program folder's data. The shipped licence store is not activated, so
    ' the evaluation screen must follow frmMain.
    <Fact>
    Public Sub StartOpensMainFormAndEvaluationScreenWithSampleChart()
        Dim sDir As String = tsNewFolder()
        Dim lstShown As New List(Of String)
        Dim bMainShown As Boolean, bLicenseShown As Boolean, bRetail As Boolean = True
        Dim sTitle As String = "", sChart As String = ""
        Dim sErrorLog As String = IO.Path.Combine(sDir, "error.txt")
        Dim lLogged As Long = If(IO.File.Exists(sErrorLog), New IO.FileInfo(sErrorLog).Length, 0)

        Dim exFail As Exception = Record.Exception(
            Sub() tsRun(sDir, Sub()
                                  bMainShown = ElraDor.My.MyProject.Forms.frmMain.Visible
                                  bLicenseShown = ElraDor.My.MyProject.Forms.frmLicense1.Visible AndAlso
                                                  ElraDor.My.MyProject.Forms.frmLicense1.MdiParent Is ElraDor.My.MyProject.Forms.frmMain
                                  bRetail = ElraDor.modGlobals.gbRetailMode
                                  sTitle = ElraDor.modStructures.udtGlobal.ProgramTitle
                                  sChart = ElraDor.My.MyProject.Forms.frmMain.sbChartName.Caption
                              End Sub, tsStart.Started, lstShown:=lstShown))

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
