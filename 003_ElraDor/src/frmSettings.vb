Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Like every Friend WithEvents field here, btnHelp lets Handles clauses in this class attach
    ''' to whatever control is assigned to it; assigning a different instance moves those handlers
    ''' to the new one.
    ''' </summary>
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The four BarDockControl fields are the docking areas on the form's top, bottom, left and
    ''' right edges, where DevExpress bars can be placed.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' treeImage is a plain Windows Forms ImageList, so its images are picked by index or key from
    ''' the controls that use it.
    ''' </summary>
    Friend WithEvents treeImage As System.Windows.Forms.ImageList
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' lblSepHorz is a LabelControl, the same type as the numbered labels around it.
    ''' </summary>
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblReturn As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' tabUpgrade is a DevExpress XtraTabPage, so it only appears on screen once it is added to a
    ''' tab control's pages.
    ''' </summary>
    Friend WithEvents tabUpgrade As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnUpgrade As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' cmbLanguage is a ComboBoxEdit, which by default also accepts typed text besides its listed
    ''' items.
    ''' </summary>
    Friend WithEvents cmbLanguage As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' BarStaticItem1 shows text in a bar but, unlike btnHelp and btnDone, it is not a button item.
    ''' </summary>
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' btnDone is a BarButtonItem that lives in a bar, unlike btnUpgrade and the save buttons,
    ''' which are SimpleButton controls on the form.
    ''' </summary>
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkSquare As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnSavePK1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblProgram As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Label1 is a standard Windows Forms Label, not a DevExpress LabelControl like the other
    ''' labels.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblPK2 and lblPK1 are FocusedTextBox controls, not labels, despite the lbl prefix.
    ''' </summary>
    Friend WithEvents lblPK2 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblPK1 As FocusedTextBox.FocusedTextBox
    ''' <summary>
    ''' grpCollections is a GroupControl container, the same type as GroupControl4.
    ''' </summary>
    Friend WithEvents grpCollections As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnUpdateCollections As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSavePK2 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' This holds HTML templates and is not a list control, despite the lst prefix.
    ''' </summary>
    Friend WithEvents lstCollections As DevExpress.Utils.Html.HtmlTemplateCollection

    ''' <summary>
    ''' Both fields start as Nothing, so reading a member before assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Private srcChkEdit As CheckEdit
    Private srcBtn As SimpleButton
    ''' <summary>
    ''' These strings start as Nothing, not an empty string. In VB, = "" is True for Nothing, but
    ''' calling a member such as Length on one throws.
    ''' </summary>
    Private sMsg As String
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Private iResponse As Integer
    ''' <summary>
    ''' sName through sBackUpPath are ordinary instance fields, so each value lasts as long as this
    ''' form instance does unless code assigns it again.
    ''' </summary>
    Private sName As String
    Private sTelephone As String
    Private sEmail As String
    Private sProductReturn As String
    Private sBackUpPath As String
    ''' <summary>
    ''' Starts as Nothing until a node is assigned.
    ''' </summary>
    Private SearchNode As TreeNode

End Class
