Imports System.ComponentModel
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Office.Utils
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.Runtime.InteropServices.ComVisible(True)> _
<System.Security.Permissions.PermissionSet(System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")> _
Partial Public Class frmCatalog
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Dock areas on the form's left and right edges where DevExpress toolbars can be docked.
    ''' WithEvents lets their events be handled with Handles clauses.
    ''' </summary>
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' Repository item holding calculator-editor settings that in-place editors can share for
    ''' numeric entry.
    ''' </summary>
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    ''' <summary>
    ''' Toolbar button that raises ItemClick when pressed.
    ''' </summary>
    Friend WithEvents btnPrintGuideSheet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrintYardage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CD1 As System.Windows.Forms.OpenFileDialog

End Class
