<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPEObjects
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPEObjects))
        Me.txtObjectInfo = New System.Windows.Forms.RichTextBox()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout
        '
        'txtObjectInfo
        '
        Me.txtObjectInfo.Location = New System.Drawing.Point(14, 15)
        Me.txtObjectInfo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtObjectInfo.Name = "txtObjectInfo"
        Me.txtObjectInfo.Size = New System.Drawing.Size(367, 514)
        Me.txtObjectInfo.TabIndex = 3
        Me.txtObjectInfo.Text = ""
        '
        'btnDone
        '
        Me.btnDone.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDone.Appearance.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnDone.Appearance.Options.UseBackColor = true
        Me.btnDone.Appearance.Options.UseFont = true
        Me.btnDone.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 9!)
        Me.btnDone.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.btnDone.AppearanceHovered.Options.UseFont = true
        Me.btnDone.AppearanceHovered.Options.UseForeColor = true
        Me.btnDone.AppearancePressed.Font = New System.Drawing.Font("Verdana", 9!)
        Me.btnDone.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.btnDone.AppearancePressed.Options.UseFont = true
        Me.btnDone.AppearancePressed.Options.UseForeColor = true
        Me.btnDone.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"),System.Drawing.Image)
        Me.btnDone.Location = New System.Drawing.Point(138, 554)
        Me.btnDone.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(115, 54)
        Me.btnDone.TabIndex = 196
        Me.btnDone.Text = "Done"
        '
        'frmPEObjects
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = true
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 16!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 623)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.txtObjectInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.ShowIcon = false
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmPEObjects"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Object Information"
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents txtObjectInfo As System.Windows.Forms.RichTextBox
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
End Class
