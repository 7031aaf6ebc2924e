' Declares the designer-made controls of a DevExpress form: toolbar items, dock areas, group
' panels, image list boxes, check edits, a label and a combo box. Each control is a WithEvents
' field, so Handles clauses can bind to its events.
Imports CADEngine.NET


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbDecimal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbEase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbPrint As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarCheckItem keeps a checked state that toggles on each click, unlike the plain button
    ''' items around it.
    ''' </summary>
    Friend WithEvents chkSort As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents tbHelp As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarEditItem shows an in-place editor taken from a repository item; the calculator
    ''' repository item is the only one declared here.
    ''' </summary>
    Friend WithEvents tbCalc As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    ''' <summary>
    ''' These four dock controls mark the form edges where the bars can dock.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GroupControl27 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstFNeckStyles As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents GroupControl29 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstSleeveCuffs As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents GroupControl28 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstSleeveStyles As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents GroupControl30 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstCollarStyles As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents grpBNecks As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstBNeckStyles As DevExpress.XtraEditors.ImageListBoxControl
    ''' <summary>
    ''' CheckEdit fields are Friend, so any code in the assembly can read their Checked state.
    ''' </summary>
    Friend WithEvents optClosure8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optClosure6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbZipperType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optPlacket3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHemCasing10 As DevExpress.XtraEditors.CheckEdit

End Class
