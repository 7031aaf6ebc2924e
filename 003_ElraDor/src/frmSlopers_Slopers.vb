Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ElraDor.modFunctions
Imports ElraDor.modVariables

Partial Public Class frmSlopers
    Inherits DevExpress.XtraEditors.XtraForm



End Class
