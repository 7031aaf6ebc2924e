' Holds the defaults form's state fields and two HTML file paths, and creates and disposes its
' designer components.
Partial Public Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private bIsLoading As Boolean = True
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private bGarmentSelected As Boolean = False
    Private sSettingDesc As String = ""
    Private senderTag As Integer = -1
    Private senderText As String = ""
    Private bDefaultsSaved As Boolean = False
    ''' <summary>
    ''' Both paths are fixed from gsSystemPath when the form instance is constructed.
    ''' </summary>
    Private sSettingsHTML As String = gsSystemPath & "\Contents\HTML\Settings.htm"
    Private sDefaultsHTML As String = gsSystemPath & "\Contents\HTML\PMDefaults.htm"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose call, never during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
