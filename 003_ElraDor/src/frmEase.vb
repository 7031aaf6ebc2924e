''' <summary>
''' A dialog that takes the global skin when it loads and disposes itself when Done is clicked.
''' </summary>
Public Class frmEase
    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        Dispose()
    End Sub

    Private Sub frmEase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
    End Sub
End Class
