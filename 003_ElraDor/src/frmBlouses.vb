<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so any handler here with a Handles clause naming a field follows
    ''' whatever control the field holds, even after reassignment.
    ''' </summary>
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSleeveGathers As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveCap As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optClosure17 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbBeltWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl22 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' A DevExpress list box whose items can each show an image beside their text; the neckline,
    ''' sleeve, cuff and collar lists below use the same control.
    ''' </summary>
    Friend WithEvents lstMainStyles As DevExpress.XtraEditors.ImageListBoxControl
    ''' <summary>
    ''' A standard Windows Forms image store, addressed by index or key.
    ''' </summary>
    Friend WithEvents imgStyles As ImageList
    ''' <summary>
    ''' A DevExpress bar or ribbon toggle item that keeps a checked state, not a control placed on
    ''' the form surface.
    ''' </summary>
    Friend WithEvents chkSort As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GroupControl25 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstFNeckStyles As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents GroupControl26 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstSleeveStyles As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents GroupControl24 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstSleeveCuffs As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents GroupControl27 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstCollarStyles As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents grpBNecks As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstBNeckStyles As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents optClosure8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbZipperType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Friend scope lets other code in the same assembly read or replace these controls directly.
    ''' </summary>
    Friend WithEvents optPlacket3 As DevExpress.XtraEditors.CheckEdit

End Class
