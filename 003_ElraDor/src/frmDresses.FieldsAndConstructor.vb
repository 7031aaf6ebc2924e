' Builds the form's designer controls, starts with the loading flag set, and frees designer
' components only on explicit disposal.
Partial Public Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Declarations "
    Private bIsLoading As Boolean = True
    Private sMsg As String = ""
    Private iResponse As Integer = 0
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, so it is checked before being disposed.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
