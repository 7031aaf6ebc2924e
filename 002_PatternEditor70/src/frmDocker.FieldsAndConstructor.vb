' Holds per-instance option fields with their starting values, builds the form's controls in the
' constructor, and releases the designer component container when disposed before passing disposal
' on to the base form.
Partial Public Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim bIsLoading As Boolean = True
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim iRotateDirection As Integer = -1
    Dim bScaleProportional As Boolean = True
    Dim iScaleDirection As Integer = 1
    Dim iSlashDirection As Integer = -1
    Dim iFoldDirection As Integer = -1
    Dim iNTType As Integer = -1
    Dim iSlashType As Integer = -1
    Dim iSymPlaceDirection As Integer = -1
    Dim dCalcScale As Double = 0
    Dim iCHWidth As Integer = -1
    Dim iCHStyle As Integer = -1
    Dim iCHLayer As Integer = -1
    Dim bChangeColor As Boolean = False
    Dim bChangeWidth As Boolean = False
    Dim bChangeStyle As Boolean = False
    Dim bChangeType As Boolean = False
    ''' <summary>
    ''' Eight Doubles share one declaration and each starts at 0.
    ''' </summary>
    Dim h, i, j, k, l, m, p, q As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is skipped when called from finalization or when no components exist.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in every case.
        MyBase.Dispose(disposing)
    End Sub

End Class
