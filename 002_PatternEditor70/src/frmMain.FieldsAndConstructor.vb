' Holds the main DevExpress form's instance fields, such as the loading flag, file names,
' command-line text and running distance, plus its constructor and disposal.
Imports DevExpress.XtraEditors

Partial Class frmMain
    Inherits XtraForm

    'Required by the Windows Form Designer

    Dim bIsLoading As Boolean = True
    Dim sFileName As String = ""
    Dim bReturnVal As Boolean = False

    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    Dim CmdLine As String = ""
    Dim TotalDist As Double = 0

    Dim sUndoFileName As String = ""


    Dim bCmdLineCleared As Boolean = True
    Dim bDirectDistanceEntry As Boolean = False

    Dim sKey As String = ""
    Dim v As String = ""

    ''' <summary>
    ''' Field initializers above run before this body, so the defaults are set when the designer
    ''' controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is true, but the base call below runs either
        ' way.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
