<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMeasure
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because each field here is declared WithEvents, any handler attached through a Handles
    ''' clause follows the field: assigning a new control to it moves the handlers to that control
    ''' and detaches them from the old one.
    ''' </summary>
    Friend WithEvents txtElbowLength As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtHighHipCir As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtSideseamFloor As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtKneeLength As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtFloorLength As FocusedTextBox.FocusedTextBox
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents webOptional As System.Windows.Forms.WebBrowser
    Friend WithEvents chkSaveLabels As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabSummary As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' btnSave1, btnSave2 and btnSave3 are separate SimpleButton controls and are distinct from the
    ''' bar item btnSave, so each raises its own Click event and needs its own handler binding.
    ''' </summary>
    Friend WithEvents btnSave1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave2 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A TableLayoutPanel places each child in a row and column cell, so moving a child means
    ''' changing its cell position, not its Location.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents XtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkSeated As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The BarManager places Bar1 and its items into the four dock controls declared after this.
    ''' Removing or replacing one of them leaves nowhere for a bar docked on that side.
    ''' </summary>
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnHome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSend As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' A repository item holds editor settings that in-place editors refer to, so one change to its
    ''' properties reaches every editor that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents btnNotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    ''' <summary>
    ''' PrintingSystem1 holds the pages that PrintableComponentLink1 builds from the component
    ''' assigned to the link; previewing or printing uses those pages.
    ''' </summary>
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    ''' <summary>
    ''' Images in the collection are addressed by index, so inserting or removing one shifts the
    ''' index of every later image.
    ''' </summary>
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a file, so FileName should be
    ''' read only after that result.
    ''' </summary>
    Friend WithEvents CD1 As System.Windows.Forms.OpenFileDialog

#Region "Variables"
#End Region
#Region "Form Handlers"

#End Region


End Class
