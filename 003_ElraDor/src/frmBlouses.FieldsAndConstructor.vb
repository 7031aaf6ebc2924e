' Builds the form's designer controls in the constructor and, on disposal, releases the designer
' component container before the base form cleans up.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Partial Public Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

    Private bIsLoading As Boolean = True    ' Are we in the process of loading?

    '=== For Insert Data
    Private sMsg As String = ""
    Private iResponse As Integer = 0

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not during finalization, and only
        ' when a container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base cleanup runs last, whatever the branch above did.
        MyBase.Dispose(disposing)
    End Sub

End Class
