Partial Public Class frmSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private bIsLoading As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skipped when called from finalization, or when the designer created no components and
        ' left this Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path so the base form still frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
