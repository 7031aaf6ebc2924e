Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents optSleeveGodet2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeveGodet1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpSlvLength As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl19 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents chkDetachable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optSlvLength4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSlvLength3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSlvLength2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSlvLength1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpSlvHemShape As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl18 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optSleeveHemShape7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeveHemShape8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeveHemShape6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeveHemShape5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeveHemShape4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeveHemShape3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeveHemShape2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeveHemShape1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSleeveCuffWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveCuffLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpSlvUnderarm As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl14 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents chkSleeveGusset As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl104 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optUnderarmSeam6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optUnderarmSeam5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optUnderarmSeam4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optUnderarmSeam3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optUnderarmSeam2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optUnderarmSeam1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFDarts15 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFDarts14 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl20 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl58 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optCbBack2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCbBack1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpSlvCap As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl25 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmdCapReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCapUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCapDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCapEase As FocusedTextBox.FocusedTextBox

End Class
