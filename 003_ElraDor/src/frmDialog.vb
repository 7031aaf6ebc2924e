Public Class frmDialog

    Private Sub frmDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
    End Sub

    ''' <summary>
    ''' The dialog fits its text: the label takes the height of the wrapped text, and the buttons
    ''' stand below it.
    ''' </summary>
    Private Sub lblInfo_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblInfo.TextChanged
        lblInfo.Height = TextRenderer.MeasureText(lblInfo.Text, lblInfo.Font, New Size(lblInfo.Width, 0), TextFormatFlags.WordBreak).Height
        For Each btn As Control In New Control() {btn0, btn1, btn2, btn3}
            btn.Top = lblInfo.Bottom + 12
        Next
        Me.ClientSize = New Size(Me.ClientSize.Width, btn0.Bottom + 12)
    End Sub

    ''' <summary>
    ''' The four buttons share this handler: the answer CustomBox returns is the button's Tag,
    ''' 0 for OK, 1 for NO, 2 for YES and 3 for CANCEL.
    ''' </summary>
    Private Sub btn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn0.Click, btn1.Click, btn2.Click, btn3.Click
        intMsgReturn = CInt(CType(sender, DevExpress.XtraEditors.SimpleButton).Tag)
        Me.Hide()
    End Sub
End Class
