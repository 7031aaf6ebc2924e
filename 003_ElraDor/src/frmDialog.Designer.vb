<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialog
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfo.Location = New System.Drawing.Point(12, 12)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(320, 100)
        Me.lblInfo.TabIndex = 0
        '
        'btn0
        '
        Me.btn0.Location = New System.Drawing.Point(257, 124)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(75, 28)
        Me.btn0.TabIndex = 1
        Me.btn0.Tag = "0"
        Me.btn0.Text = "OK"
        '
        'btn1
        '
        Me.btn1.Location = New System.Drawing.Point(95, 124)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(75, 28)
        Me.btn1.TabIndex = 2
        Me.btn1.Tag = "1"
        Me.btn1.Text = "NO"
        '
        'btn2
        '
        Me.btn2.Location = New System.Drawing.Point(176, 124)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(75, 28)
        Me.btn2.TabIndex = 3
        Me.btn2.Tag = "2"
        Me.btn2.Text = "YES"
        '
        'btn3
        '
        Me.btn3.Location = New System.Drawing.Point(257, 124)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(75, 28)
        Me.btn3.TabIndex = 4
        Me.btn3.Tag = "3"
        Me.btn3.Text = "CANCEL"
        Me.btn3.Visible = False
        '
        'frmDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 164)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.lblInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Message"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
End Class
