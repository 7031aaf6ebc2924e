Imports DevExpress

Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents XtraScrollableControl23 As XtraEditors.XtraScrollableControl
    Friend WithEvents optPlacket2 As XtraEditors.CheckEdit
    Friend WithEvents optPlacket0 As XtraEditors.CheckEdit
    Friend WithEvents grpSlvGodet As XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl21 As XtraEditors.XtraScrollableControl
    Friend WithEvents optSleeveGodet3 As XtraEditors.CheckEdit
    Friend WithEvents optSleeveGodet2 As XtraEditors.CheckEdit
    Friend WithEvents optSleeveGodet1 As XtraEditors.CheckEdit
    Friend WithEvents grpSlvLength As XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl19 As XtraEditors.XtraScrollableControl
    Friend WithEvents chkDetachable As XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As XtraEditors.LabelControl
    Friend WithEvents optSlvLength4 As XtraEditors.CheckEdit
    Friend WithEvents optSlvLength3 As XtraEditors.CheckEdit
    Friend WithEvents optSlvLength2 As XtraEditors.CheckEdit
    Friend WithEvents optSlvLength1 As XtraEditors.CheckEdit
    Friend WithEvents grpSlvHemShape As XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl18 As XtraEditors.XtraScrollableControl
    Friend WithEvents optSleeveHemShape7 As XtraEditors.CheckEdit
    Friend WithEvents optSleeveHemShape8 As XtraEditors.CheckEdit
    Friend WithEvents optSleeveHemShape6 As XtraEditors.CheckEdit
    Friend WithEvents optSleeveHemShape5 As XtraEditors.CheckEdit
    Friend WithEvents optSleeveHemShape4 As XtraEditors.CheckEdit
    Friend WithEvents optSleeveHemShape3 As XtraEditors.CheckEdit
    Friend WithEvents optSleeveHemShape2 As XtraEditors.CheckEdit
    Friend WithEvents optSleeveHemShape1 As XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As XtraEditors.LabelControl
    Friend WithEvents LabelControl34 As XtraEditors.LabelControl
    Friend WithEvents cmbSleeveCuffWidth As XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveCuffLength As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl35 As XtraEditors.LabelControl
    Friend WithEvents grpSlvUnderarm As XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl14 As XtraEditors.XtraScrollableControl
    Friend WithEvents chkSleeveGusset As XtraEditors.CheckEdit
    Friend WithEvents LabelControl110 As XtraEditors.LabelControl
    Friend WithEvents optUnderarmSeam6 As XtraEditors.CheckEdit
    Friend WithEvents optUnderarmSeam5 As XtraEditors.CheckEdit
    Friend WithEvents optUnderarmSeam4 As XtraEditors.CheckEdit
    Friend WithEvents optUnderarmSeam3 As XtraEditors.CheckEdit
    Friend WithEvents optUnderarmSeam2 As XtraEditors.CheckEdit
    Friend WithEvents optUnderarmSeam1 As XtraEditors.CheckEdit
    Friend WithEvents grpUFDarts As XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl8 As XtraEditors.XtraScrollableControl
    Friend WithEvents optFDarts0 As XtraEditors.CheckEdit
    Friend WithEvents optFDarts13 As XtraEditors.CheckEdit
    Friend WithEvents optFDarts12 As XtraEditors.CheckEdit
    Friend WithEvents optFDarts9 As XtraEditors.CheckEdit
End Class
