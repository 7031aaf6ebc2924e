' Sets up the frmSkirts form: the constructor builds its designer controls, and disposal releases
' the designer's component container before the base form cleans up.
Option Explicit On
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports ElraDor.Module1
Imports System.Drawing.Printing
Imports CADEngineCameo.NET
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Extensions
Imports System.Data.SqlClient
Imports ElraDor.frmSkirts
Imports DevExpress.XtraRichEdit.Model

Partial Public Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim bIsLoading As Boolean = True
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run first so that the designer-created controls exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, and only if it exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
