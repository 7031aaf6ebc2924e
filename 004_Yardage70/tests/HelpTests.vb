' The help window (topics written as HTML) and the support ticket it opens.
Public Class HelpTests

    <Xunit.Fact>
    Public Sub Help_WritesTheChosenTopic()
        OnUi(Sub()
                 Example()
                 Dim sHelp As String = Yardage70.modYCGlobals.gsHelpHTML
                 ' The HTML file is deleted first so that its existence after the node is selected
                 ' proves the selection wrote it.
                 If IO.File.Exists(sHelp) Then IO.File.Delete(sHelp)
                 Main.btnHelp.PerformClick()
                 ' The project's default frmHelp instance is the window that the Help button
                 ' shows.
                 Dim f As Yardage70.frmHelp = Yardage70.My.MyProject.Forms.frmHelp
                 Try
                     Xunit.Assert.True(f.Visible)
                     ' Selecting the first topic under the first index node writes that topic's
                     ' page.
                     f.tvIndex.SelectedNode = f.tvIndex.Nodes(0).Nodes(0)
                     Xunit.Assert.True(IO.File.Exists(sHelp))
                     Xunit.Assert.Contains(f.tvIndex.SelectedNode.Text, IO.File.ReadAllText(sHelp))
                 Finally
                     ' Clicking Done in Finally closes help even when an assertion fails, so the
                     ' next test starts without it.
                     f.tbDone.PerformClick()
                 End Try
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub SupportTicket_OpensFromHelp()
        OnUi(Sub()
                 Example()
                 Main.btnHelp.PerformClick()
                 Dim bShown As Boolean
                 ' The handler records whether the ticket window was visible and then closes it
                 ' with Done.
                 WhenShown(Of Yardage70.frmTechSupport)(Sub(t)
                                                             bShown = t.Visible
                                                             t.btnDone.PerformClick()
                                                         End Sub)
                 Yardage70.My.MyProject.Forms.frmHelp.tbSupport.PerformClick()
                 Xunit.Assert.True(bShown)
                 ' After the ticket is closed, no help window is left visible.
                 Xunit.Assert.False(Application.OpenForms.OfType(Of Yardage70.frmHelp)().Any(Function(h) h.Visible))
             End Sub)
    End Sub

    ' A video chosen in the Videos tree goes to the media player (its stand-in plays nothing).
    <Xunit.Fact>
    Public Sub Videos_PlaysTheChosenVideo()
        OnUi(Sub()
                 Example()
                 Main.btnHelp.PerformClick()
                 Dim f As Yardage70.frmHelp = Yardage70.My.MyProject.Forms.frmHelp
                 Try
                     ' The video node is found by its text rather than its position.
                     f.tvVideos.SelectedNode = f.tvVideos.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "Yardage Calculator")
                     Xunit.Assert.EndsWith("PMYardageCalculator.mp4", f.WPM1.URL)
                     ' Choosing a video must not raise any message.
                     Xunit.Assert.Empty(lstShown)
                 Finally
                     f.tbDone.PerformClick()
                 End Try
             End Sub)
    End Sub

    ' An article chosen on the Articles tab and printed from the preview (retail only).
    <Xunit.Fact>
    Public Sub Articles_PrintsTheChosenArticle()
        OnUi(Sub()
                 Example(True)
                 ' A known article body is written so that the editor's text can be matched.
                 IO.File.WriteAllText(Path("\Help\Articles\GettingStartedArticle.htm"), "<html><body><p>Lay the pieces on the fabric.</p></body></html>")
                 IO.Directory.CreateDirectory(Printouts())
                 ' The printouts already present are listed first, so Except below finds only the
                 ' ones this print made.
                 Dim lBefore As String() = IO.Directory.GetFiles(Printouts(), "Print_*.png")
                 Main.btnHelp.PerformClick()
                 Dim f As Yardage70.frmHelp = Yardage70.My.MyProject.Forms.frmHelp
                 Try
                     ' Tab page 2 holds the Articles tree.
                     f.tabAll.SelectedTabPage = f.tabAll.TabPages(2)
                     f.tvArticles.SelectedNode = f.tvArticles.Nodes(0).Nodes(0)
                     Xunit.Assert.Contains("Lay the pieces on the fabric.", f.rtfEdit.Text)
                     WhenShown(Of DevExpress.XtraPrinting.PrintPreviewFormEx)(Sub(p)
                                                                                   Dim bar As ToolStrip = p.Controls.OfType(Of ToolStrip)().First()
                                                                                   ' The preview's toolbar Print item is clicked, and
                                                                                   ' then the preview is closed so the Print click can
                                                                                   ' return.
                                                                                   bar.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Print").PerformClick()
                                                                                   p.Close()
                                                                               End Sub)
                     f.tbPrint.PerformClick()
                     ' At least one new Print_*.png must exist after printing.
                     Xunit.Assert.NotEmpty(IO.Directory.GetFiles(Printouts(), "Print_*.png").Except(lBefore))
                 Finally
                     f.tbDone.PerformClick()
                 End Try
             End Sub)
    End Sub
End Class
