Imports DevExpress

Partial Class frmPants
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents optLegCut3 As XtraEditors.CheckEdit
    Friend WithEvents optLegCut2 As XtraEditors.CheckEdit
    Friend WithEvents optLegCut1 As XtraEditors.CheckEdit
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl33 As XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl32 As XtraEditors.XtraScrollableControl
    Friend WithEvents cmbLPocketHeight As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl28 As XtraEditors.LabelControl
    Friend WithEvents LabelControl32 As XtraEditors.LabelControl
    Friend WithEvents cmbPktBag As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl25 As XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As XtraEditors.LabelControl
    Friend WithEvents cmbPktDepth As XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPktOpen As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl31 As XtraEditors.LabelControl
    Friend WithEvents optLPocket4 As XtraEditors.CheckEdit
    Friend WithEvents XtraTabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl36 As XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl35 As XtraEditors.XtraScrollableControl
    Friend WithEvents cmbBLDartLength As XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFLDartLength As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl45 As XtraEditors.LabelControl
    Friend WithEvents LabelControl47 As XtraEditors.LabelControl
    Friend WithEvents GroupControl38 As XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl37 As XtraEditors.XtraScrollableControl
    Friend WithEvents cmbCuffWidth As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl53 As XtraEditors.LabelControl
    Friend WithEvents cmbGodetWidth As XtraEditors.ComboBoxEdit
    Friend WithEvents cmbGodetHeight As XtraEditors.ComboBoxEdit
    Friend WithEvents cmbRuffleGathers As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl51 As XtraEditors.LabelControl
    Friend WithEvents LabelControl52 As XtraEditors.LabelControl
    Friend WithEvents LabelControl54 As XtraEditors.LabelControl
    Friend WithEvents LabelControl55 As XtraEditors.LabelControl
    Friend WithEvents cmbFlounceWidth As XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFlare As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl42 As XtraEditors.LabelControl
    Friend WithEvents GroupControl4 As XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl40 As XtraEditors.XtraScrollableControl
    Friend WithEvents cmbBDartPosition As XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFDartPosition As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl63 As XtraEditors.LabelControl
    Friend WithEvents LabelControl75 As XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl13 As XtraEditors.XtraScrollableControl
    Friend WithEvents cmbWaistband As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl61 As XtraEditors.LabelControl
    Friend WithEvents cmbPleatWidth As XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPanelWidth As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl59 As XtraEditors.LabelControl
    Friend WithEvents cmbKneeDepth As XtraEditors.ComboBoxEdit
    Friend WithEvents cmbKneeWidth As XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHemCir As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl96 As XtraEditors.LabelControl
End Class
