' Records collar style and zipper type choices on the jumpsuit form, storing each in the form's
' style or setting record and then refreshing dependent options; both handlers do nothing while
' bIsLoading is set.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraRichEdit.Model
Imports System.Drawing.Imaging, System.Runtime.InteropServices
Imports DevExpress.XtraEditors

Partial Public Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Bound to Click rather than an index change, so clicking the current style again reapplies
    ''' its options.
    ''' </summary>
    Private Sub lstCollarStyles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstCollarStyles.Click
        If bIsLoading Then Exit Sub

        udtStyleText.CollarStyle = lstCollarStyles.Text
        GetCollarTag()

        'Set start row options for this style
        SetStyleOptions("CollarStyle")
    End Sub

    Private Sub cmbZipperType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbZipperType.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        ' Stores the item position, not its text, so the saved value depends on the combo's item
        ' order.
        udtSetting.ZipperType = cmbZipperType.SelectedIndex

        'Enable any controls associated with this
        EnableSettingsByStyle("")
    End Sub

End Class
