<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpgrade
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpgrade))
        Me.lblMeasure = New System.Windows.Forms.Label()
        Me.btnHelp = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpgrade = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFolder = New FocusedTextBox.FocusedTextBox()
        Me.ProgressBar1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.treeImage = New System.Windows.Forms.ImageList(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMeasure
        '
        Me.lblMeasure.AutoSize = True
        Me.lblMeasure.Location = New System.Drawing.Point(336, 724)
        Me.lblMeasure.Name = "lblMeasure"
        Me.lblMeasure.Size = New System.Drawing.Size(52, 14)
        Me.lblMeasure.TabIndex = 5
        Me.lblMeasure.Text = "Measure"
        '
        'btnHelp
        '
        Me.btnHelp.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Appearance.Options.UseBackColor = True
        Me.btnHelp.Appearance.Options.UseFont = True
        Me.btnHelp.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnHelp.AppearanceHovered.ForeColor = System.Drawing.Color.Gray
        Me.btnHelp.AppearanceHovered.Options.UseFont = True
        Me.btnHelp.AppearanceHovered.Options.UseForeColor = True
        Me.btnHelp.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnHelp.AppearancePressed.ForeColor = System.Drawing.Color.Gray
        Me.btnHelp.AppearancePressed.Options.UseFont = True
        Me.btnHelp.AppearancePressed.Options.UseForeColor = True
        Me.btnHelp.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnHelp.Location = New System.Drawing.Point(131, 175)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 75)
        Me.btnHelp.TabIndex = 338
        Me.btnHelp.Text = "Help"
        '
        'btnUpgrade
        '
        Me.btnUpgrade.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnUpgrade.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnUpgrade.Appearance.Options.UseBackColor = True
        Me.btnUpgrade.Appearance.Options.UseFont = True
        Me.btnUpgrade.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnUpgrade.AppearanceHovered.ForeColor = System.Drawing.Color.Gray
        Me.btnUpgrade.AppearanceHovered.Options.UseFont = True
        Me.btnUpgrade.AppearanceHovered.Options.UseForeColor = True
        Me.btnUpgrade.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnUpgrade.AppearancePressed.ForeColor = System.Drawing.Color.Gray
        Me.btnUpgrade.AppearancePressed.Options.UseFont = True
        Me.btnUpgrade.AppearancePressed.Options.UseForeColor = True
        Me.btnUpgrade.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnUpgrade.Enabled = False
        Me.btnUpgrade.ImageOptions.Image = CType(resources.GetObject("btnUpgrade.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpgrade.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnUpgrade.Location = New System.Drawing.Point(232, 175)
        Me.btnUpgrade.Name = "btnUpgrade"
        Me.btnUpgrade.Size = New System.Drawing.Size(111, 75)
        Me.btnUpgrade.TabIndex = 337
        Me.btnUpgrade.Text = "Upgrade"
        '
        'btnDone
        '
        Me.btnDone.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDone.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDone.Appearance.Options.UseBackColor = True
        Me.btnDone.Appearance.Options.UseFont = True
        Me.btnDone.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDone.AppearanceHovered.ForeColor = System.Drawing.Color.Gray
        Me.btnDone.AppearanceHovered.Options.UseFont = True
        Me.btnDone.AppearanceHovered.Options.UseForeColor = True
        Me.btnDone.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDone.AppearancePressed.ForeColor = System.Drawing.Color.Gray
        Me.btnDone.AppearancePressed.Options.UseFont = True
        Me.btnDone.AppearancePressed.Options.UseForeColor = True
        Me.btnDone.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnDone.Location = New System.Drawing.Point(360, 175)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(75, 75)
        Me.btnDone.TabIndex = 336
        Me.btnDone.Text = "Done"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.btnBrowse)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.txtFolder)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 12)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(538, 130)
        Me.PanelControl1.TabIndex = 334
        '
        'btnBrowse
        '
        Me.btnBrowse.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnBrowse.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnBrowse.Appearance.Options.UseBackColor = True
        Me.btnBrowse.Appearance.Options.UseFont = True
        Me.btnBrowse.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnBrowse.AppearanceHovered.ForeColor = System.Drawing.Color.Gray
        Me.btnBrowse.AppearanceHovered.Options.UseFont = True
        Me.btnBrowse.AppearanceHovered.Options.UseForeColor = True
        Me.btnBrowse.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnBrowse.AppearancePressed.ForeColor = System.Drawing.Color.Gray
        Me.btnBrowse.AppearancePressed.Options.UseFont = True
        Me.btnBrowse.AppearancePressed.Options.UseForeColor = True
        Me.btnBrowse.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnBrowse.ImageOptions.Image = CType(resources.GetObject("btnBrowse.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBrowse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnBrowse.Location = New System.Drawing.Point(439, 30)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(75, 75)
        Me.btnBrowse.TabIndex = 326
        Me.btnBrowse.Text = "Browse"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 10.86792!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(386, 20)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Select PatternMaster v5 or v6 Files Location"
        '
        'txtFolder
        '
        Me.txtFolder.BackColor = System.Drawing.Color.Ivory
        Me.txtFolder.CharacterOnly = False
        Me.txtFolder.Enabled = False
        Me.txtFolder.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFolder.EnterKey = False
        Me.txtFolder.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolder.Location = New System.Drawing.Point(27, 60)
        Me.txtFolder.Mandatory = False
        Me.txtFolder.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFolder.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.NumericOnly = False
        Me.txtFolder.ReadOnly = True
        Me.txtFolder.ReplaceApostrophe = False
        Me.txtFolder.ReplaceChar = True
        Me.txtFolder.Size = New System.Drawing.Size(396, 22)
        Me.txtFolder.TabIndex = 325
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(99, 262)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Properties.ShowTitle = True
        Me.ProgressBar1.Size = New System.Drawing.Size(362, 23)
        Me.ProgressBar1.TabIndex = 105
        Me.ProgressBar1.Visible = False
        '
        'treeImage
        '
        Me.treeImage.ImageStream = CType(resources.GetObject("treeImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.treeImage.TransparentColor = System.Drawing.Color.Transparent
        Me.treeImage.Images.SetKeyName(0, "")
        Me.treeImage.Images.SetKeyName(1, "")
        Me.treeImage.Images.SetKeyName(2, "")
        Me.treeImage.Images.SetKeyName(3, "")
        Me.treeImage.Images.SetKeyName(4, "")
        Me.treeImage.Images.SetKeyName(5, "")
        Me.treeImage.Images.SetKeyName(6, "")
        Me.treeImage.Images.SetKeyName(7, "")
        Me.treeImage.Images.SetKeyName(8, "")
        Me.treeImage.Images.SetKeyName(9, "")
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Metropolis"
        '
        'frmUpgrade
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(565, 322)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnUpgrade)
        Me.Controls.Add(Me.lblMeasure)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmUpgrade.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "frmUpgrade"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PatternMaster Upgrade Wizard"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMeasure As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents treeImage As System.Windows.Forms.ImageList
    Friend WithEvents ProgressBar1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents txtFolder As FocusedTextBox.FocusedTextBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnUpgrade As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel

End Class
