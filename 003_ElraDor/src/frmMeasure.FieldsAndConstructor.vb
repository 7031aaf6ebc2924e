Imports System.Data.SqlServerCe
Imports System.ComponentModel
Partial Public Class frmMeasure
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Starts True, so the form counts as loading from construction.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim bChartSaved As Boolean = False
    Dim sCustomerName As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Container is Nothing when the designer added no components; freed only on explicit
        ' disposal, never from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

End Class
