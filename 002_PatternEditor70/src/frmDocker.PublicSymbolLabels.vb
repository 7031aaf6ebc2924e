' Declares six public WithEvents labels on the partial frmDocker form, a DevExpress XtraForm, so
' other parts of the class can attach handlers to them with Handles clauses.
Imports DevExpress.Utils
Partial Public Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents _Label16_4 As System.Windows.Forms.Label
    Public WithEvents _Label16_3 As System.Windows.Forms.Label
    Public WithEvents _Label16_2 As System.Windows.Forms.Label
    Public WithEvents _Label16_5 As System.Windows.Forms.Label
End Class
