Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that any method with a Handles clause on these fields is attached to
    ''' their events; the three dock controls host bars along the bottom, left and right form edges.
    ''' </summary>
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GroupControl49 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' An ImageListBoxControl shows an image beside each item's text, so the style choices in this
    ''' list and in the similar lists below can be picked by picture.
    ''' </summary>
    Friend WithEvents lstFNeckStyles As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents GroupControl52 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstSleeveStyles As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents GroupControl50 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstSleeveCuffs As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents GroupControl53 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstCollarStyles As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents GroupControl34 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstSkirtStyles As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents grpBNecks As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstBNeckStyles As DevExpress.XtraEditors.ImageListBoxControl
    ''' <summary>
    ''' This belongs to the optClosure set, whose suffixes are 0 to 6, 8, 15 and 17.
    ''' </summary>
    Friend WithEvents optClosure8 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A ComboBoxEdit holds a drop-down item list, and the chosen value is read through its text or
    ''' selected item.
    ''' </summary>
    Friend WithEvents cmbZipperType As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Friend scope lets other code in the same assembly reach this label and the checkbox below,
    ''' not only this form.
    ''' </summary>
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' This completes the optPlacket set at suffixes 0 to 3.
    ''' </summary>
    Friend WithEvents optPlacket3 As DevExpress.XtraEditors.CheckEdit

End Class
