Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents SD1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnFillSymbol As DevExpress.XtraBars.BarButtonItem


    Friend WithEvents btnObjectInfo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents imgOMColorList As System.Windows.Forms.ImageList

    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents barStatus As DevExpress.XtraBars.Bar
    Friend WithEvents sbDrawingName As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbSpacer1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbSpacer3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbColorEdit As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ricboType As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit

    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbcboStyle As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ricboStyle As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbcboWidth As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ricboWidth As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ricboCameoType As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents imgStatusList As System.Windows.Forms.ImageList
    Friend WithEvents btnPoint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents btnCalcEdit As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents btnReprint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOpenFolder As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnShowWelcome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnContLine As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnErase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnResetDocker As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCalcScale As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents sbSpacer2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbSpacer4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barZooms As DevExpress.XtraBars.Bar
    Friend WithEvents barFile As DevExpress.XtraBars.Bar
    Friend WithEvents barTools As DevExpress.XtraBars.Bar
    Friend WithEvents barSelect As DevExpress.XtraBars.Bar
    Friend WithEvents barDesign As DevExpress.XtraBars.Bar
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents BarStaticItem5 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents txtCalc As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnContinuousCurve As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSpec As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEscape As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEnter As DevExpress.XtraBars.BarButtonItem
End Class
