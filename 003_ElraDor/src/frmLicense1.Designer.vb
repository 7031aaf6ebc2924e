<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicense1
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
        Me.lblName = New DevExpress.XtraEditors.LabelControl
        Me.lblTelephone = New DevExpress.XtraEditors.LabelControl
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl
        Me.lblProductKey = New DevExpress.XtraEditors.LabelControl
        Me.txtName = New FocusedTextBox.FocusedTextBox
        Me.txtTelephone = New FocusedTextBox.FocusedTextBox
        Me.txtEmail = New FocusedTextBox.FocusedTextBox
        Me.txtProductKey = New FocusedTextBox.FocusedTextBox
        Me.btnActivate = New DevExpress.XtraEditors.SimpleButton
        Me.btnEvaluate = New DevExpress.XtraEditors.SimpleButton
        Me.btnHelp = New DevExpress.XtraEditors.SimpleButton
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfo.Location = New System.Drawing.Point(20, 20)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(520, 80)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "This program is running in evaluation mode.  Patterns can be drafted and viewed, but saving and printing are not available.  Once you have purchased this program, enter your product key and press Activate."
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(20, 116)
        Me.lblName.Name = "lblName"
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(160, 112)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(380, 24)
        Me.txtName.TabIndex = 2
        '
        'lblTelephone
        '
        Me.lblTelephone.Location = New System.Drawing.Point(20, 150)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.TabIndex = 3
        Me.lblTelephone.Text = "Telephone"
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(160, 146)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(380, 24)
        Me.txtTelephone.TabIndex = 4
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(20, 184)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.TabIndex = 5
        Me.lblEmail.Text = "Email"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(160, 180)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(380, 24)
        Me.txtEmail.TabIndex = 6
        '
        'lblProductKey
        '
        Me.lblProductKey.Location = New System.Drawing.Point(20, 218)
        Me.lblProductKey.Name = "lblProductKey"
        Me.lblProductKey.TabIndex = 7
        Me.lblProductKey.Text = "Product Key"
        '
        'txtProductKey
        '
        Me.txtProductKey.Location = New System.Drawing.Point(160, 214)
        Me.txtProductKey.Name = "txtProductKey"
        Me.txtProductKey.Size = New System.Drawing.Size(380, 24)
        Me.txtProductKey.TabIndex = 8
        '
        'btnActivate
        '
        Me.btnActivate.Location = New System.Drawing.Point(160, 260)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(120, 30)
        Me.btnActivate.TabIndex = 9
        Me.btnActivate.Text = "Activate"
        '
        'btnEvaluate
        '
        Me.btnEvaluate.Location = New System.Drawing.Point(290, 260)
        Me.btnEvaluate.Name = "btnEvaluate"
        Me.btnEvaluate.Size = New System.Drawing.Size(120, 30)
        Me.btnEvaluate.TabIndex = 10
        Me.btnEvaluate.Text = "Evaluate"
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(420, 260)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(120, 30)
        Me.btnHelp.TabIndex = 11
        Me.btnHelp.Text = "Help"
        '
        'frmLicense1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 310)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnEvaluate)
        Me.Controls.Add(Me.btnActivate)
        Me.Controls.Add(Me.txtProductKey)
        Me.Controls.Add(Me.lblProductKey)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.txtTelephone)
        Me.Controls.Add(Me.lblTelephone)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmLicense1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Activation"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProductKey As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtTelephone As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtEmail As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtProductKey As FocusedTextBox.FocusedTextBox
    Friend WithEvents btnActivate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEvaluate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnHelp As DevExpress.XtraEditors.SimpleButton
End Class
