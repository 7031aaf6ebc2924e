Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnRotate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRotateAngle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRotateUnits As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnScale As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnScissors As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSegment As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSquareLine As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDartTransfer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSlashSpread As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSlashPivot As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTrueDart As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTruePleat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMoveDart As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPlaceSymbol As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMeasure As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMeasureAngle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTapeMeasure As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomWindow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomIn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomOut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomPrevious As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomSelected As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConstPt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnChange As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCalculator As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDecimalChart As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSetGrid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnViewGrid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDeleteGrid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnShowSloper As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGroup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUngroup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUnits As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCmd As Label
End Class
