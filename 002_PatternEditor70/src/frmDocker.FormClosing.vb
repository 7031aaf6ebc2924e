' Whenever this form starts closing, for any reason, CADMouseEvents.CloseDocker is called without
' cancelling the close.
Partial Public Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmDocker_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CADMouseEvents.CloseDocker()
    End Sub

End Class
