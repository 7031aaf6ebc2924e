' The help window (topics written as HTML) and the support ticket it opens.
Public Class HelpTests

    <Xunit.Fact>
    Public Sub Help_WritesTheChosenTopic()
        OnUi(Sub()
                 Example()
                 Dim sHelp As String = Yardage70.modYCGlobals.gsHelpHTML
                 If IO.File.Exists(sHelp) Then IO.File.Delete(sHelp)
                 Main.btnHelp.PerformClick()
                 Dim f As Yardage70.frmHelp = Yardage70.My.MyProject.Forms.frmHelp
                 Try
                     Xunit.Assert.True(f.Visible)
                     f.tvIndex.SelectedNode = f.tvIndex.Nodes(0).Nodes(0)
                     Xunit.Assert.True(IO.File.Exists(sHelp))
                     Xunit.Assert.Contains(f.tvIndex.SelectedNode.Text, IO.File.ReadAllText(sHelp))
                 Finally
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
                 WhenShown(Of Yardage70.frmTechSupport)(Sub(t)
                                                             bShown = t.Visible
                                                             t.btnDone.PerformClick()
                                                         End Sub)
                 Yardage70.My.MyProject.Forms.frmHelp.tbSupport.PerformClick()
                 Xunit.Assert.True(bShown)
                 Xunit.Assert.False(Application.OpenForms.OfType(Of Yardage70.frmHelp)().Any(Function(h) h.Visible))
             End Sub)
    End Sub
End Class
