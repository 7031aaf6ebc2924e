' Declares the settings form's state flags and directory string, builds its designer controls on
' construction, and releases the designer component container on disposal.
Imports System.Drawing.Printing
Imports System.Security.Cryptography

Partial Public Class frmSettings
    Inherits DevExpress.XtraEditors.XtraForm

    Private bReminderHasChanged As Boolean = False
    Private varDirectory As String = ""
    Private bUnitsChanged As Boolean = False
    Private bIsLoading As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose, not during finalization,
        ' and only when the designer created a container.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
