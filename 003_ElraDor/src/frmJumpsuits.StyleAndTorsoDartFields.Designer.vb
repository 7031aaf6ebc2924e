Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents optBDarts0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl16 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl50 As DevExpress.XtraEditors.XtraScrollableControl

    Friend WithEvents chkBWaistPleats As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFWaistPleats As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl17 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl16 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optBTorsoDarts2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBTorsoDarts4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBTorsoDarts3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBTorsoDarts1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBTorsoDarts0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl19 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl15 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optFTorsoDarts2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFTorsoDarts4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFTorsoDarts3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFTorsoDarts1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFTorsoDarts0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFDarts11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFDarts10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFDarts15 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFDarts14 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl9 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optBodLength3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodLength2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodLength1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl21 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optPanel1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPanel2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPanel0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl33 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optBClosure0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBClosure1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl7 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optInset2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl89 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optInset1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRuching As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl56 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optWaistFit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optWaistFit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optWaistFit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optWaist10 As DevExpress.XtraEditors.CheckEdit
End Class
