Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.txtGRHeight.Location = New System.Drawing.Point(25, 120)
        Me.txtGRHeight.Mandatory = False
        Me.txtGRHeight.MandatoryColor = System.Drawing.Color.Empty
        Me.txtGRHeight.Name = "txtGRHeight"
        Me.txtGRHeight.NumericOnly = True
        Me.txtGRHeight.ReplaceApostrophe = False
        Me.txtGRHeight.ReplaceChar = False
        Me.txtGRHeight.SelectAllText = False
        Me.txtGRHeight.Size = New System.Drawing.Size(40, 21)
        Me.txtGRHeight.TabIndex = 114
        Me.txtGRHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtGRWidth.CharacterOnly = False
        Me.txtGRWidth.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtGRWidth.EnterKey = False
        Me.txtGRWidth.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGRWidth.Location = New System.Drawing.Point(25, 94)
        Me.txtGRWidth.Mandatory = False
        Me.txtGRWidth.MandatoryColor = System.Drawing.Color.Empty
        Me.txtGRWidth.Name = "txtGRWidth"
        Me.txtGRWidth.NumericOnly = True
        Me.txtGRWidth.ReplaceApostrophe = False
        Me.txtGRWidth.ReplaceChar = False
        Me.txtGRWidth.SelectAllText = False
        Me.txtGRWidth.Size = New System.Drawing.Size(40, 21)
        Me.txtGRWidth.TabIndex = 113
        Me.txtGRWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtGRRows.CharacterOnly = False
        Me.txtGRRows.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtGRRows.EnterKey = False
        Me.txtGRRows.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGRRows.Location = New System.Drawing.Point(25, 43)
        Me.txtGRRows.Mandatory = False
        Me.txtGRRows.MandatoryColor = System.Drawing.Color.Empty
        Me.txtGRRows.Name = "txtGRRows"
        Me.txtGRRows.NumericOnly = True
        Me.txtGRRows.ReplaceApostrophe = False
        Me.txtGRRows.ReplaceChar = False
        Me.txtGRRows.SelectAllText = False
        Me.txtGRRows.Size = New System.Drawing.Size(40, 21)
        Me.txtGRRows.TabIndex = 112
        Me.txtGRRows.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtGRSts.CharacterOnly = False
        Me.txtGRSts.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtGRSts.EnterKey = False
        Me.txtGRSts.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGRSts.Location = New System.Drawing.Point(25, 17)
        Me.txtGRSts.Mandatory = False
        Me.txtGRSts.MandatoryColor = System.Drawing.Color.Empty
        Me.txtGRSts.Name = "txtGRSts"
        Me.txtGRSts.NumericOnly = True
        Me.txtGRSts.ReplaceApostrophe = False
        Me.txtGRSts.ReplaceChar = False
        Me.txtGRSts.SelectAllText = False
        Me.txtGRSts.Size = New System.Drawing.Size(40, 21)
        Me.txtGRSts.TabIndex = 111
        Me.txtGRSts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelControl47.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl47.Appearance.Options.UseBackColor = True
        Me.LabelControl47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl47.Location = New System.Drawing.Point(21, 230)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl47.TabIndex = 110
        Me.LabelControl27.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl27.Appearance.Options.UseBackColor = True
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl27.Location = New System.Drawing.Point(21, 150)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl27.TabIndex = 110
        Me.fraMX.Appearance.BackColor = System.Drawing.Color.White
        Me.fraMX.Appearance.Options.UseBackColor = True
        Me.fraMX.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraMX.AppearanceCaption.Options.UseFont = True
        Me.fraMX.Controls.Add(Me.XtraScrollableControl20)
        Me.fraMX.Location = New System.Drawing.Point(633, 971)
        Me.fraMX.Name = "fraMX"
        Me.fraMX.Size = New System.Drawing.Size(142, 140)
        Me.fraMX.TabIndex = 156
        Me.fraMX.Text = "Measure X/Y"
        Me.fraMX.Visible = False
        Me.XtraScrollableControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl20.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl20.Controls.Add(Me.Label46)
        Me.XtraScrollableControl20.Controls.Add(Me.Label47)
        Me.XtraScrollableControl20.Controls.Add(Me.lblMSDist3)
        Me.XtraScrollableControl20.Controls.Add(Me.lblMSDist2)
        Me.XtraScrollableControl20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl20.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl20.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl20.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl20.Name = "XtraScrollableControl20"
        Me.XtraScrollableControl20.Size = New System.Drawing.Size(138, 116)
        Me.XtraScrollableControl20.TabIndex = 0
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(20, 62)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(72, 13)
        Me.Label46.TabIndex = 23
        Me.Label46.Text = "Y Distance:"
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(16, 14)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(73, 13)
        Me.Label47.TabIndex = 22
        Me.Label47.Text = "X Distance:"
        Me.lblMSDist3.AutoSize = True
        Me.lblMSDist3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSDist3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMSDist3.Location = New System.Drawing.Point(63, 82)
        Me.lblMSDist3.Name = "lblMSDist3"
        Me.lblMSDist3.Size = New System.Drawing.Size(39, 13)
        Me.lblMSDist3.TabIndex = 21
        Me.lblMSDist3.Text = "00.00"
        Me.lblMSDist2.AutoSize = True
        Me.lblMSDist2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSDist2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMSDist2.Location = New System.Drawing.Point(63, 38)
        Me.lblMSDist2.Name = "lblMSDist2"
        Me.lblMSDist2.Size = New System.Drawing.Size(39, 13)
        Me.lblMSDist2.TabIndex = 20
        Me.lblMSDist2.Text = "00.00"
        Me.fraRU.Appearance.BackColor = System.Drawing.Color.White
        Me.fraRU.Appearance.Options.UseBackColor = True
        Me.fraRU.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraRU.AppearanceCaption.Options.UseFont = True
        Me.fraRU.Controls.Add(Me.XtraScrollableControl23)
        Me.fraRU.Location = New System.Drawing.Point(8, 4)
        Me.fraRU.Name = "fraRU"
        Me.fraRU.Size = New System.Drawing.Size(157, 210)
        Me.fraRU.TabIndex = 184
        Me.fraRU.Text = "Rotate by Units"
        Me.fraRU.Visible = False
        Me.XtraScrollableControl23.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl23.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl23.Controls.Add(Me.cmdRUApply)
        Me.XtraScrollableControl23.Controls.Add(Me.lblRUUnits)
        Me.XtraScrollableControl23.Controls.Add(Me.txtRU)
        Me.XtraScrollableControl23.Controls.Add(Me.PictureBox47)
        Me.XtraScrollableControl23.Controls.Add(Me.PictureBox48)
        Me.XtraScrollableControl23.Controls.Add(Me.optRUDirection1)
        Me.XtraScrollableControl23.Controls.Add(Me.optRUDirection0)
        Me.XtraScrollableControl23.Controls.Add(Me.LabelControl24)
        Me.XtraScrollableControl23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl23.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl23.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl23.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl23.Name = "XtraScrollableControl23"
        Me.XtraScrollableControl23.Size = New System.Drawing.Size(153, 186)
        Me.XtraScrollableControl23.TabIndex = 0
        Me.cmdRUApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdRUApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRUApply.Appearance.Options.UseBackColor = True
        Me.cmdRUApply.Appearance.Options.UseFont = True
        Me.cmdRUApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdRUApply.ImageOptions.Image = CType(resources.GetObject("cmdRUApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdRUApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRUApply.Location = New System.Drawing.Point(24, 135)
        Me.cmdRUApply.Name = "cmdRUApply"
        Me.cmdRUApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdRUApply.TabIndex = 396
        Me.cmdRUApply.Text = "Apply"
        Me.lblRUUnits.AutoSize = True
        Me.lblRUUnits.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRUUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRUUnits.Location = New System.Drawing.Point(80, 21)
        Me.lblRUUnits.Name = "lblRUUnits"
        Me.lblRUUnits.Size = New System.Drawing.Size(23, 13)
        Me.lblRUUnits.TabIndex = 118
        Me.lblRUUnits.Text = "ins"
        Me.txtRU.AcceptsReturn = True
        Me.txtRU.CharacterOnly = False
        Me.txtRU.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRU.EnterKey = False
        Me.txtRU.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRU.Location = New System.Drawing.Point(27, 17)
        Me.txtRU.Mandatory = False
        Me.txtRU.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRU.Name = "txtRU"
        Me.txtRU.NumericOnly = True
        Me.txtRU.ReplaceApostrophe = False
        Me.txtRU.ReplaceChar = False
        Me.txtRU.SelectAllText = False
        Me.txtRU.Size = New System.Drawing.Size(47, 21)
        Me.txtRU.TabIndex = 117
        Me.txtRU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PictureBox47.BackgroundImage = CType(resources.GetObject("PictureBox47.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox47.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox47.Location = New System.Drawing.Point(116, 86)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(26, 25)
        Me.PictureBox47.TabIndex = 116
        Me.PictureBox47.TabStop = False
        Me.PictureBox48.BackgroundImage = CType(resources.GetObject("PictureBox48.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox48.Location = New System.Drawing.Point(116, 53)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(26, 25)
        Me.PictureBox48.TabIndex = 115
        Me.PictureBox48.TabStop = False
        Me.optRUDirection1.Location = New System.Drawing.Point(6, 89)
        Me.optRUDirection1.Name = "optRUDirection1"
        Me.optRUDirection1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRUDirection1.Properties.Appearance.Options.UseFont = True
        Me.optRUDirection1.Properties.Caption = "Clockwise"
        Me.optRUDirection1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRUDirection1.Properties.RadioGroupIndex = 1
        Me.optRUDirection1.Size = New System.Drawing.Size(84, 20)
        Me.optRUDirection1.TabIndex = 114
        Me.optRUDirection1.TabStop = False
        Me.optRUDirection1.Tag = "1"
        Me.optRUDirection0.Location = New System.Drawing.Point(6, 54)
        Me.optRUDirection0.Name = "optRUDirection0"
        Me.optRUDirection0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRUDirection0.Properties.Appearance.Options.UseFont = True
        Me.optRUDirection0.Properties.Caption = "CtnClockwise"
        Me.optRUDirection0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRUDirection0.Properties.RadioGroupIndex = 1
        Me.optRUDirection0.Size = New System.Drawing.Size(111, 20)
        Me.optRUDirection0.TabIndex = 113
        Me.optRUDirection0.TabStop = False
        Me.optRUDirection0.Tag = "0"
        Me.LabelControl24.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl24.Appearance.Options.UseBackColor = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl24.Location = New System.Drawing.Point(14, 125)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl24.TabIndex = 110
        Me.fraSymCreate.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSymCreate.Appearance.Options.UseBackColor = True
        Me.fraSymCreate.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSymCreate.AppearanceCaption.Options.UseFont = True
        Me.fraSymCreate.Controls.Add(Me.XtraScrollableControl21)
        Me.fraSymCreate.Location = New System.Drawing.Point(8, 217)
        Me.fraSymCreate.Name = "fraSymCreate"
        Me.fraSymCreate.Size = New System.Drawing.Size(142, 167)
        Me.fraSymCreate.TabIndex = 183
        Me.fraSymCreate.Text = "Symbol Create"
        Me.fraSymCreate.Visible = False
        Me.XtraScrollableControl21.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl21.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl21.Controls.Add(Me.cmdSymCreate)
        Me.XtraScrollableControl21.Controls.Add(Me.Label43)
        Me.XtraScrollableControl21.Controls.Add(Me.txtSymCreate)
        Me.XtraScrollableControl21.Controls.Add(Me.LabelControl26)
        Me.XtraScrollableControl21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl21.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl21.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl21.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl21.Name = "XtraScrollableControl21"
        Me.XtraScrollableControl21.Size = New System.Drawing.Size(138, 143)
        Me.XtraScrollableControl21.TabIndex = 0
        Me.cmdSymCreate.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSymCreate.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSymCreate.Appearance.Options.UseBackColor = True
        Me.cmdSymCreate.Appearance.Options.UseFont = True
        Me.cmdSymCreate.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSymCreate.ImageOptions.Image = CType(resources.GetObject("cmdSymCreate.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSymCreate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSymCreate.Location = New System.Drawing.Point(27, 94)
        Me.cmdSymCreate.Name = "cmdSymCreate"
        Me.cmdSymCreate.Size = New System.Drawing.Size(85, 40)
        Me.cmdSymCreate.TabIndex = 396
        Me.cmdSymCreate.Text = "Apply"
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(5, 11)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(87, 13)
        Me.Label43.TabIndex = 112
        Me.Label43.Text = "Symbol Name"
        Me.txtSymCreate.AcceptsReturn = True
        Me.txtSymCreate.CharacterOnly = False
        Me.txtSymCreate.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSymCreate.EnterKey = False
        Me.txtSymCreate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSymCreate.Location = New System.Drawing.Point(7, 41)
        Me.txtSymCreate.Mandatory = False
        Me.txtSymCreate.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSymCreate.Name = "txtSymCreate"
        Me.txtSymCreate.NumericOnly = False
        Me.txtSymCreate.ReplaceApostrophe = False
        Me.txtSymCreate.ReplaceChar = True
        Me.txtSymCreate.SelectAllText = False
        Me.txtSymCreate.Size = New System.Drawing.Size(121, 21)
        Me.txtSymCreate.TabIndex = 111
        Me.txtSymCreate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.Location = New System.Drawing.Point(9, 81)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl26.TabIndex = 110
        Me.fraSL.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSL.Appearance.Options.UseBackColor = True
        Me.fraSL.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSL.AppearanceCaption.Options.UseFont = True
        Me.fraSL.Controls.Add(Me.XtraScrollableControl15)
        Me.fraSL.Location = New System.Drawing.Point(1077, 973)
        Me.fraSL.Name = "fraSL"
        Me.fraSL.Size = New System.Drawing.Size(142, 190)
        Me.fraSL.TabIndex = 177
        Me.fraSL.Text = "Seam Allowances"
        Me.fraSL.Visible = False
        Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl15.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl15.Controls.Add(Me.cmdSLApply)
        Me.XtraScrollableControl15.Controls.Add(Me.chkSL)
        Me.XtraScrollableControl15.Controls.Add(Me.Label48)
        Me.XtraScrollableControl15.Controls.Add(Me.lblSLUnits)
        Me.XtraScrollableControl15.Controls.Add(Me.txtSL)
        Me.XtraScrollableControl15.Controls.Add(Me.LabelControl18)
        Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl15.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.XtraScrollableControl15.Size = New System.Drawing.Size(138, 166)
        Me.XtraScrollableControl15.TabIndex = 0
        Me.cmdSLApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSLApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSLApply.Appearance.Options.UseBackColor = True
        Me.cmdSLApply.Appearance.Options.UseFont = True
        Me.cmdSLApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSLApply.ImageOptions.Image = CType(resources.GetObject("cmdSLApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSLApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSLApply.Location = New System.Drawing.Point(25, 117)
        Me.cmdSLApply.Name = "cmdSLApply"
        Me.cmdSLApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdSLApply.TabIndex = 396
        Me.cmdSLApply.Text = "Apply"
        Me.chkSL.Location = New System.Drawing.Point(21, 69)
        Me.chkSL.Name = "chkSL"
        Me.chkSL.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSL.Properties.Appearance.Options.UseFont = True
        Me.chkSL.Properties.Caption = "Mitre Corners"
        Me.chkSL.Size = New System.Drawing.Size(94, 20)
        Me.chkSL.TabIndex = 114
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(11, 13)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(56, 13)
        Me.Label48.TabIndex = 113
        Me.Label48.Text = "Distance"
        Me.lblSLUnits.AutoSize = True
        Me.lblSLUnits.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSLUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSLUnits.Location = New System.Drawing.Point(95, 36)
        Me.lblSLUnits.Name = "lblSLUnits"
        Me.lblSLUnits.Size = New System.Drawing.Size(23, 13)
        Me.lblSLUnits.TabIndex = 112
        Me.lblSLUnits.Text = "ins"
        Me.txtSL.CharacterOnly = False
        Me.txtSL.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSL.EnterKey = False
        Me.txtSL.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL.Location = New System.Drawing.Point(49, 34)
        Me.txtSL.Mandatory = False
        Me.txtSL.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSL.Name = "txtSL"
        Me.txtSL.NumericOnly = True
        Me.txtSL.ReplaceApostrophe = False
        Me.txtSL.ReplaceChar = False
        Me.txtSL.SelectAllText = False
        Me.txtSL.Size = New System.Drawing.Size(40, 21)
        Me.txtSL.TabIndex = 111
        Me.txtSL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Location = New System.Drawing.Point(7, 99)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl18.TabIndex = 110
        Me.fraSS.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSS.Appearance.Options.UseBackColor = True
        Me.fraSS.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSS.AppearanceCaption.Options.UseFont = True
        Me.fraSS.Controls.Add(Me.XtraScrollableControl9)
        Me.fraSS.Location = New System.Drawing.Point(311, 185)
        Me.fraSS.Name = "fraSS"
        Me.fraSS.Size = New System.Drawing.Size(146, 310)
        Me.fraSS.TabIndex = 181
        Me.fraSS.Text = "Slash/Spread"
        Me.fraSS.Visible = False
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.cmdSSApply)
        Me.XtraScrollableControl9.Controls.Add(Me.optSSDirection1)
        Me.XtraScrollableControl9.Controls.Add(Me.optSSDirection2)
        Me.XtraScrollableControl9.Controls.Add(Me.optSSDirection3)
        Me.XtraScrollableControl9.Controls.Add(Me.optSSDirection0)
        Me.XtraScrollableControl9.Controls.Add(Me.LabelControl11)
        Me.XtraScrollableControl9.Controls.Add(Me.Label45)
        Me.XtraScrollableControl9.Controls.Add(Me.Label44)
        Me.XtraScrollableControl9.Controls.Add(Me.lblSSUnits)
        Me.XtraScrollableControl9.Controls.Add(Me.txtSS)
        Me.XtraScrollableControl9.Controls.Add(Me.LabelControl10)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl9.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(142, 286)
        Me.XtraScrollableControl9.TabIndex = 0
        Me.cmdSSApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSSApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSSApply.Appearance.Options.UseBackColor = True
        Me.cmdSSApply.Appearance.Options.UseFont = True
        Me.cmdSSApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSSApply.ImageOptions.Image = CType(resources.GetObject("cmdSSApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSSApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSSApply.Location = New System.Drawing.Point(28, 234)
        Me.cmdSSApply.Name = "cmdSSApply"
        Me.cmdSSApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdSSApply.TabIndex = 396
        Me.cmdSSApply.Text = "Apply"
        Me.optSSDirection1.GroupIndex = 5
        Me.optSSDirection1.ImageOptions.Image = CType(resources.GetObject("optSSDirection1.ImageOptions.Image"), System.Drawing.Image)
        Me.optSSDirection1.Location = New System.Drawing.Point(96, 135)
        Me.optSSDirection1.Name = "optSSDirection1"
        Me.optSSDirection1.Size = New System.Drawing.Size(32, 32)
        Me.optSSDirection1.TabIndex = 261
        Me.optSSDirection1.TabStop = False
        Me.optSSDirection1.Tag = "1"
        Me.optSSDirection2.GroupIndex = 5
        Me.optSSDirection2.ImageOptions.Image = CType(resources.GetObject("optSSDirection2.ImageOptions.Image"), System.Drawing.Image)
        Me.optSSDirection2.Location = New System.Drawing.Point(57, 167)
        Me.optSSDirection2.Name = "optSSDirection2"
        Me.optSSDirection2.Size = New System.Drawing.Size(32, 32)
        Me.optSSDirection2.TabIndex = 260
        Me.optSSDirection2.TabStop = False
        Me.optSSDirection2.Tag = "2"
        Me.optSSDirection3.GroupIndex = 5
        Me.optSSDirection3.ImageOptions.Image = CType(resources.GetObject("optSSDirection3.ImageOptions.Image"), System.Drawing.Image)
        Me.optSSDirection3.Location = New System.Drawing.Point(19, 135)
        Me.optSSDirection3.Name = "optSSDirection3"
        Me.optSSDirection3.Size = New System.Drawing.Size(32, 32)
        Me.optSSDirection3.TabIndex = 259
        Me.optSSDirection3.TabStop = False
        Me.optSSDirection3.Tag = "3"
        Me.optSSDirection0.GroupIndex = 5
        Me.optSSDirection0.ImageOptions.Image = CType(resources.GetObject("optSSDirection0.ImageOptions.Image"), System.Drawing.Image)
        Me.optSSDirection0.Location = New System.Drawing.Point(57, 105)
        Me.optSSDirection0.Name = "optSSDirection0"
        Me.optSSDirection0.Size = New System.Drawing.Size(32, 32)
        Me.optSSDirection0.TabIndex = 258
        Me.optSSDirection0.TabStop = False
        Me.optSSDirection0.Tag = "0"
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(8, 60)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl11.TabIndex = 246
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.White
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(5, 73)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(63, 13)
        Me.Label45.TabIndex = 245
        Me.Label45.Text = "Direction:"
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(5, 9)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(56, 13)
        Me.Label44.TabIndex = 244
        Me.Label44.Text = "Distance"
        Me.lblSSUnits.AutoSize = True
        Me.lblSSUnits.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSSUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSSUnits.Location = New System.Drawing.Point(75, 31)
        Me.lblSSUnits.Name = "lblSSUnits"
        Me.lblSSUnits.Size = New System.Drawing.Size(23, 13)
        Me.lblSSUnits.TabIndex = 243
        Me.lblSSUnits.Text = "ins"
        Me.txtSS.CharacterOnly = False
        Me.txtSS.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSS.EnterKey = False
        Me.txtSS.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSS.Location = New System.Drawing.Point(23, 28)
        Me.txtSS.Mandatory = False
        Me.txtSS.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSS.Name = "txtSS"
        Me.txtSS.NumericOnly = True
        Me.txtSS.ReplaceApostrophe = False
        Me.txtSS.ReplaceChar = False
        Me.txtSS.SelectAllText = False
        Me.txtSS.Size = New System.Drawing.Size(46, 21)
        Me.txtSS.TabIndex = 242
        Me.txtSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(12, 220)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl10.TabIndex = 110
        Me.fraRN.Appearance.BackColor = System.Drawing.Color.White
        Me.fraRN.Appearance.Options.UseBackColor = True
        Me.fraRN.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraRN.AppearanceCaption.Options.UseFont = True
        Me.fraRN.Controls.Add(Me.XtraScrollableControl8)
        Me.fraRN.Location = New System.Drawing.Point(163, 4)
        Me.fraRN.Name = "fraRN"
        Me.fraRN.Size = New System.Drawing.Size(142, 161)
        Me.fraRN.TabIndex = 180
        Me.fraRN.Text = "Rounding"
        Me.fraRN.Visible = False
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.cmdRNApply)
        Me.XtraScrollableControl8.Controls.Add(Me.Label56)
        Me.XtraScrollableControl8.Controls.Add(Me.txtRN)
        Me.XtraScrollableControl8.Controls.Add(Me.LabelControl9)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl8.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(138, 137)
        Me.XtraScrollableControl8.TabIndex = 0
        Me.cmdRNApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdRNApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRNApply.Appearance.Options.UseBackColor = True
        Me.cmdRNApply.Appearance.Options.UseFont = True
        Me.cmdRNApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdRNApply.ImageOptions.Image = CType(resources.GetObject("cmdRNApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdRNApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRNApply.Location = New System.Drawing.Point(24, 88)
        Me.cmdRNApply.Name = "cmdRNApply"
        Me.cmdRNApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdRNApply.TabIndex = 396
        Me.cmdRNApply.Text = "Apply"
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(6, 12)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(107, 13)
        Me.Label56.TabIndex = 112
        Me.Label56.Text = "Rounding Radius:"
        Me.txtRN.CharacterOnly = False
        Me.txtRN.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRN.EnterKey = False
        Me.txtRN.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRN.Location = New System.Drawing.Point(63, 39)
        Me.txtRN.Mandatory = False
        Me.txtRN.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRN.Name = "txtRN"
        Me.txtRN.NumericOnly = True
        Me.txtRN.ReplaceApostrophe = False
        Me.txtRN.ReplaceChar = False
        Me.txtRN.SelectAllText = False
        Me.txtRN.Size = New System.Drawing.Size(40, 21)
        Me.txtRN.TabIndex = 111
        Me.txtRN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(6, 75)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl9.TabIndex = 110
        Me.fraOM.Appearance.BackColor = System.Drawing.Color.White
        Me.fraOM.Appearance.Options.UseBackColor = True
        Me.fraOM.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraOM.AppearanceCaption.Options.UseFont = True
        Me.fraOM.Controls.Add(Me.XtraScrollableControl5)
        Me.fraOM.Location = New System.Drawing.Point(1504, 448)
        Me.fraOM.Name = "fraOM"
        Me.fraOM.Size = New System.Drawing.Size(151, 251)
        Me.fraOM.TabIndex = 179
        Me.fraOM.Text = "Object Manager"
        Me.fraOM.Visible = False
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.lstOM)
        Me.XtraScrollableControl5.Controls.Add(Me.cmdOMSelect)
        Me.XtraScrollableControl5.Controls.Add(Me.cmdOMHide)
        Me.XtraScrollableControl5.Controls.Add(Me.cmdOMShow)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl5.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(147, 227)
        Me.XtraScrollableControl5.TabIndex = 0
        Me.lstOM.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstOM.Appearance.Options.UseFont = True
        Me.lstOM.ImageList = Me.imgOMColorList
        Me.lstOM.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageListBoxItem() {New DevExpress.XtraEditors.Controls.ImageListBoxItem("Notes", 0), New DevExpress.XtraEditors.Controls.ImageListBoxItem("Pattern", 1), New DevExpress.XtraEditors.Controls.ImageListBoxItem("Folded area", 2), New DevExpress.XtraEditors.Controls.ImageListBoxItem("Fusible", 3), New DevExpress.XtraEditors.Controls.ImageListBoxItem("Nibble", 4), New DevExpress.XtraEditors.Controls.ImageListBoxItem("Placement", 5), New DevExpress.XtraEditors.Controls.ImageListBoxItem("Special", 6), New DevExpress.XtraEditors.Controls.ImageListBoxItem("Lines", 7)})
        Me.lstOM.Location = New System.Drawing.Point(14, 56)
        Me.lstOM.Name = "lstOM"
        Me.lstOM.Size = New System.Drawing.Size(120, 161)
        Me.lstOM.TabIndex = 196
        Me.imgOMColorList.ImageStream = CType(resources.GetObject("imgOMColorList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgOMColorList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgOMColorList.Images.SetKeyName(0, "ColorDkGreen.png")
        Me.imgOMColorList.Images.SetKeyName(1, "ColorDkBlue.png")
        Me.imgOMColorList.Images.SetKeyName(2, "ColorDkRed.png")
        Me.imgOMColorList.Images.SetKeyName(3, "ColorMagenta.png")
        Me.imgOMColorList.Images.SetKeyName(4, "ColorOrange.png")
        Me.imgOMColorList.Images.SetKeyName(5, "ColorBlack.png")
        Me.imgOMColorList.Images.SetKeyName(6, "ColorDkYellow.png")
        Me.imgOMColorList.Images.SetKeyName(7, "ColorPurple.png")
        Me.cmdOMSelect.ImageOptions.Image = CType(resources.GetObject("cmdOMSelect.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOMSelect.Location = New System.Drawing.Point(93, 11)
        Me.cmdOMSelect.Name = "cmdOMSelect"
        Me.cmdOMSelect.Size = New System.Drawing.Size(32, 32)
        Me.cmdOMSelect.TabIndex = 118
        Me.cmdOMHide.ImageOptions.Image = CType(resources.GetObject("cmdOMHide.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOMHide.Location = New System.Drawing.Point(55, 11)
        Me.cmdOMHide.Name = "cmdOMHide"
        Me.cmdOMHide.Size = New System.Drawing.Size(32, 32)
        Me.cmdOMHide.TabIndex = 117
        Me.cmdOMShow.ImageOptions.Image = CType(resources.GetObject("cmdOMShow.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOMShow.Location = New System.Drawing.Point(14, 11)
        Me.cmdOMShow.Name = "cmdOMShow"
        Me.cmdOMShow.Size = New System.Drawing.Size(32, 32)
        Me.cmdOMShow.TabIndex = 116
        Me.fraNT.Appearance.BackColor = System.Drawing.Color.White
        Me.fraNT.Appearance.Options.UseBackColor = True
        Me.fraNT.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraNT.AppearanceCaption.Options.UseFont = True
        Me.fraNT.Controls.Add(Me.XtraScrollableControl2)
        Me.fraNT.Location = New System.Drawing.Point(1228, 972)
        Me.fraNT.Name = "fraNT"
        Me.fraNT.Size = New System.Drawing.Size(142, 346)
        Me.fraNT.TabIndex = 178
        Me.fraNT.Text = "Notches"
        Me.fraNT.Visible = False
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.cmdNTRotate)
        Me.XtraScrollableControl2.Controls.Add(Me.cmdNTApply)
        Me.XtraScrollableControl2.Controls.Add(Me.PictureBox44)
        Me.XtraScrollableControl2.Controls.Add(Me.PictureBox43)
        Me.XtraScrollableControl2.Controls.Add(Me.PictureBox42)
        Me.XtraScrollableControl2.Controls.Add(Me.PictureBox6)
        Me.XtraScrollableControl2.Controls.Add(Me.PictureBox7)
        Me.XtraScrollableControl2.Controls.Add(Me.Label211)
        Me.XtraScrollableControl2.Controls.Add(Me.Label110)
        Me.XtraScrollableControl2.Controls.Add(Me.Label121)
        Me.XtraScrollableControl2.Controls.Add(Me.txtNTDepth)
        Me.XtraScrollableControl2.Controls.Add(Me.txtNTWidth)
        Me.XtraScrollableControl2.Controls.Add(Me.txtNTDist)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl4)
        Me.XtraScrollableControl2.Controls.Add(Me.optNT4)
        Me.XtraScrollableControl2.Controls.Add(Me.optNT3)
        Me.XtraScrollableControl2.Controls.Add(Me.optNT2)
        Me.XtraScrollableControl2.Controls.Add(Me.optNT1)
        Me.XtraScrollableControl2.Controls.Add(Me.optNT0)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl2.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(138, 322)
        Me.XtraScrollableControl2.TabIndex = 0
        Me.cmdNTRotate.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdNTRotate.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNTRotate.Appearance.Options.UseBackColor = True
        Me.cmdNTRotate.Appearance.Options.UseFont = True
        Me.cmdNTRotate.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
    End Sub

End Class
