<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReminder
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
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReminder))
    Me.Label1 = New System.Windows.Forms.Label
    Me.lblInfo = New System.Windows.Forms.Label
    Me.imgIcon = New System.Windows.Forms.PictureBox
    Me.chkShowReminder = New DevExpress.XtraEditors.CheckEdit
    Me.imgList = New System.Windows.Forms.ImageList(Me.components)
    Me.btn0 = New DevExpress.XtraEditors.SimpleButton
    Me.btn1 = New DevExpress.XtraEditors.SimpleButton
    Me.btn2 = New DevExpress.XtraEditors.SimpleButton
    CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.chkShowReminder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.Gainsboro
    Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label1.Location = New System.Drawing.Point(31, 139)
    Me.Label1.Name = "Label1"
    Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label1.Size = New System.Drawing.Size(275, 2)
    Me.Label1.TabIndex = 102
    '
    'lblInfo
    '
    Me.lblInfo.BackColor = System.Drawing.Color.Transparent
    Me.lblInfo.Cursor = System.Windows.Forms.Cursors.Default
    Me.lblInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblInfo.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblInfo.Location = New System.Drawing.Point(51, 9)
    Me.lblInfo.Name = "lblInfo"
    Me.lblInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lblInfo.Size = New System.Drawing.Size(255, 110)
    Me.lblInfo.TabIndex = 101
    Me.lblInfo.Text = "Try freeing more system resources and/or completing your request again."
    '
    'imgIcon
    '
    Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
    Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
    Me.imgIcon.Location = New System.Drawing.Point(13, 9)
    Me.imgIcon.Name = "imgIcon"
    Me.imgIcon.Size = New System.Drawing.Size(32, 32)
    Me.imgIcon.TabIndex = 103
    Me.imgIcon.TabStop = False
    '
    'chkShowReminder
    '
    Me.chkShowReminder.Location = New System.Drawing.Point(12, 199)
    Me.chkShowReminder.Name = "chkShowReminder"
    Me.chkShowReminder.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkShowReminder.Properties.Appearance.Options.UseFont = True
    Me.chkShowReminder.Properties.Caption = "Do not show this message again"
    Me.chkShowReminder.Size = New System.Drawing.Size(218, 19)
    Me.chkShowReminder.TabIndex = 141
    '
    'imgList
    '
    Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imgList.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.imgList.Images.SetKeyName(0, "")
    Me.imgList.Images.SetKeyName(1, "")
    Me.imgList.Images.SetKeyName(2, "")
    '
    'btn0
    '
    Me.btn0.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.btn0.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btn0.Appearance.Options.UseBackColor = True
    Me.btn0.Appearance.Options.UseFont = True
    Me.btn0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
    Me.btn0.Image = CType(resources.GetObject("btn0.Image"), System.Drawing.Image)
    Me.btn0.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
    Me.btn0.Location = New System.Drawing.Point(258, 146)
    Me.btn0.Name = "btn0"
    Me.btn0.Size = New System.Drawing.Size(48, 48)
    Me.btn0.TabIndex = 169
    Me.btn0.Text = "OK"
    '
    'btn1
    '
    Me.btn1.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.btn1.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btn1.Appearance.Options.UseBackColor = True
    Me.btn1.Appearance.Options.UseFont = True
    Me.btn1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
    Me.btn1.Image = CType(resources.GetObject("btn1.Image"), System.Drawing.Image)
    Me.btn1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
    Me.btn1.Location = New System.Drawing.Point(181, 146)
    Me.btn1.Name = "btn1"
    Me.btn1.Size = New System.Drawing.Size(48, 48)
    Me.btn1.TabIndex = 168
    Me.btn1.Tag = "1"
    Me.btn1.Text = "NO"
    '
    'btn2
    '
    Me.btn2.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.btn2.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btn2.Appearance.Options.UseBackColor = True
    Me.btn2.Appearance.Options.UseFont = True
    Me.btn2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
    Me.btn2.Image = CType(resources.GetObject("btn2.Image"), System.Drawing.Image)
    Me.btn2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
    Me.btn2.Location = New System.Drawing.Point(101, 146)
    Me.btn2.Name = "btn2"
    Me.btn2.Size = New System.Drawing.Size(48, 48)
    Me.btn2.TabIndex = 167
    Me.btn2.Tag = "2"
    Me.btn2.Text = "YES"
    '
    'frmReminder
    '
    Me.Appearance.BackColor = System.Drawing.Color.White
    Me.Appearance.Options.UseBackColor = True
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(317, 233)
    Me.ControlBox = False
    Me.Controls.Add(Me.btn0)
    Me.Controls.Add(Me.btn1)
    Me.Controls.Add(Me.btn2)
    Me.Controls.Add(Me.chkShowReminder)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.lblInfo)
    Me.Controls.Add(Me.imgIcon)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Name = "frmReminder"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Remind Me"
    CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkShowReminder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Public WithEvents Label1 As System.Windows.Forms.Label
  Public WithEvents lblInfo As System.Windows.Forms.Label
  Public WithEvents imgIcon As System.Windows.Forms.PictureBox
  Friend WithEvents chkShowReminder As DevExpress.XtraEditors.CheckEdit
  Public WithEvents imgList As System.Windows.Forms.ImageList
  Friend WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
End Class
