' Clears the shared gbHideForm flag whenever this form raises its Leave event.
Partial Public Class frmMeasure
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmMeasure_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        gbHideForm = False
    End Sub
End Class
