''' <summary>
''' Form that applies the shared skin from udtGlobal.SkinName when it loads, and disposes itself
''' when the Done item is clicked.
''' </summary>
Public Class frmDecimal
    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick
        Me.Dispose()
    End Sub

    Private Sub frmDecimal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
    End Sub
End Class
