' Designer-managed half of a DevExpress form that declares its buttons, labels and two scrollable
' panels as WithEvents fields, so handlers elsewhere in the class can attach through Handles
' clauses. The constructor runs InitializeComponent, and Dispose releases the components container
' before the base form does its own cleanup.
Imports DevExpress.XtraEditors.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAlphabet
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent runs first, so code added after it in the constructor can rely on the
    ''' control fields being set.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, so the check avoids a NullReferenceException; when disposing
        ' is False, managed objects are left untouched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal always runs, whether or not the container existed, so the form's own
        ' resources are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents ties Handles clauses to whatever control the field holds; assigning a new control
    ''' moves those handlers to it.
    ''' </summary>
    Friend WithEvents tbFlipV As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbFlipH As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbUndo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tbTapeMeasure As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbMoveDartPoint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbTrueDart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbCalc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbSlashPivot As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbSlashSpread As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbConstPts As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbDartTransfer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbSelectAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbMeasureAngle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbMeasureDistance As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents tbZoomPrevious As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbZoomOut As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbZoomIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbZoomWindow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbZoomSelected As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbZoomAll As DevExpress.XtraEditors.SimpleButton
End Class
