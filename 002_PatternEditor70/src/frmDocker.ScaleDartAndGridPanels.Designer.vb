Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        CType(Me.cboTEColorEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTEColorEdit.Properties.ShowCustomColors = False
        Me.cboTEColorEdit.Size = New System.Drawing.Size(153, 20)
        Me.cboTEColorEdit.TabIndex = 119
        '
        'cboTEChangeHeight
        '
        Me.cboTEChangeHeight.Location = New System.Drawing.Point(29, 141)
        Me.cboTEChangeHeight.Name = "cboTEChangeHeight"
        Me.cboTEChangeHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTEChangeHeight.Properties.Appearance.Options.UseFont = True
        CType(Me.cboTEChangeHeight.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTEChangeHeight.Size = New System.Drawing.Size(54, 20)
        Me.cboTEChangeHeight.TabIndex = 117
        '
        'cboTEChangeFont
        '
        Me.cboTEChangeFont.Location = New System.Drawing.Point(17, 38)
        Me.cboTEChangeFont.Name = "cboTEChangeFont"
        Me.cboTEChangeFont.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTEChangeFont.Properties.Appearance.Options.UseFont = True
        CType(Me.cboTEChangeFont.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTEChangeFont.Size = New System.Drawing.Size(153, 20)
        Me.cboTEChangeFont.TabIndex = 116
        '
        '_Label1_23
        '
        Me._Label1_23.AutoSize = True
        Me._Label1_23.BackColor = System.Drawing.Color.Transparent
        Me._Label1_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label1_23.Location = New System.Drawing.Point(16, 66)
        Me._Label1_23.Name = "_Label1_23"
        Me._Label1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_23.Size = New System.Drawing.Size(43, 13)
        Me._Label1_23.TabIndex = 115
        Me._Label1_23.Text = "Color:"
        '
        'lblNull3
        '
        Me.lblNull3.AutoSize = True
        Me.lblNull3.BackColor = System.Drawing.Color.Transparent
        Me.lblNull3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNull3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNull3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNull3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNull3.Location = New System.Drawing.Point(104, 117)
        Me.lblNull3.Name = "lblNull3"
        Me.lblNull3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNull3.Size = New System.Drawing.Size(59, 13)
        Me.lblNull3.TabIndex = 114
        Me.lblNull3.Text = "Rotation:"
        '
        'lblNull2
        '
        Me.lblNull2.AutoSize = True
        Me.lblNull2.BackColor = System.Drawing.Color.Transparent
        Me.lblNull2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNull2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNull2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNull2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNull2.Location = New System.Drawing.Point(29, 118)
        Me.lblNull2.Name = "lblNull2"
        Me.lblNull2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNull2.Size = New System.Drawing.Size(48, 13)
        Me.lblNull2.TabIndex = 113
        Me.lblNull2.Text = "Height:"
        '
        'lblNull1
        '
        Me.lblNull1.AutoSize = True
        Me.lblNull1.BackColor = System.Drawing.Color.Transparent
        Me.lblNull1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNull1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNull1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNull1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNull1.Location = New System.Drawing.Point(16, 19)
        Me.lblNull1.Name = "lblNull1"
        Me.lblNull1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNull1.Size = New System.Drawing.Size(36, 13)
        Me.lblNull1.TabIndex = 112
        Me.lblNull1.Text = "Font:"
        '
        'txtTEChangeRotation
        '
        Me.txtTEChangeRotation.CharacterOnly = False
        Me.txtTEChangeRotation.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtTEChangeRotation.EnterKey = False
        Me.txtTEChangeRotation.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTEChangeRotation.Location = New System.Drawing.Point(107, 140)
        Me.txtTEChangeRotation.Mandatory = False
        Me.txtTEChangeRotation.MandatoryColor = System.Drawing.Color.Empty
        Me.txtTEChangeRotation.Name = "txtTEChangeRotation"
        Me.txtTEChangeRotation.NumericOnly = True
        Me.txtTEChangeRotation.ReplaceApostrophe = False
        Me.txtTEChangeRotation.ReplaceChar = False
        Me.txtTEChangeRotation.SelectAllText = False
        Me.txtTEChangeRotation.Size = New System.Drawing.Size(46, 21)
        Me.txtTEChangeRotation.TabIndex = 111
        Me.txtTEChangeRotation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl32.Appearance.Options.UseBackColor = True
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl32.Location = New System.Drawing.Point(27, 179)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(140, 2)
        Me.LabelControl32.TabIndex = 110
        '
        'fraSQ
        '
        Me.fraSQ.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSQ.Appearance.Options.UseBackColor = True
        Me.fraSQ.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSQ.AppearanceCaption.Options.UseFont = True
        Me.fraSQ.Controls.Add(Me.XtraScrollableControl30)
        Me.fraSQ.Location = New System.Drawing.Point(6, 757)
        Me.fraSQ.Name = "fraSQ"
        Me.fraSQ.Size = New System.Drawing.Size(159, 214)
        Me.fraSQ.TabIndex = 165
        Me.fraSQ.Text = "Square Line"
        Me.fraSQ.Visible = False
        '
        'XtraScrollableControl30
        '
        Me.XtraScrollableControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl30.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl30.Controls.Add(Me.btnSQFlip)
        Me.XtraScrollableControl30.Controls.Add(Me.cmdSQApply)
        Me.XtraScrollableControl30.Controls.Add(Me.lblSQUnits)
        Me.XtraScrollableControl30.Controls.Add(Me.txtSQ)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl33)
        Me.XtraScrollableControl30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl30.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl30.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl30.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl30.Name = "XtraScrollableControl30"
        Me.XtraScrollableControl30.Size = New System.Drawing.Size(155, 190)
        Me.XtraScrollableControl30.TabIndex = 0
        '
        'btnSQFlip
        '
        Me.btnSQFlip.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSQFlip.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSQFlip.Appearance.Options.UseBackColor = True
        Me.btnSQFlip.Appearance.Options.UseFont = True
        Me.btnSQFlip.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSQFlip.ImageOptions.Image = CType(resources.GetObject("btnSQFlip.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSQFlip.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSQFlip.Location = New System.Drawing.Point(24, 134)
        Me.btnSQFlip.Name = "btnSQFlip"
        Me.btnSQFlip.Size = New System.Drawing.Size(85, 40)
        Me.btnSQFlip.TabIndex = 398
        Me.btnSQFlip.Text = "Flip"
        '
        'cmdSQApply
        '
        Me.cmdSQApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSQApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSQApply.Appearance.Options.UseBackColor = True
        Me.cmdSQApply.Appearance.Options.UseFont = True
        Me.cmdSQApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSQApply.ImageOptions.Image = CType(resources.GetObject("cmdSQApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSQApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSQApply.Location = New System.Drawing.Point(24, 78)
        Me.cmdSQApply.Name = "cmdSQApply"
        Me.cmdSQApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdSQApply.TabIndex = 396
        Me.cmdSQApply.Text = "Apply"
        '
        'lblSQUnits
        '
        Me.lblSQUnits.AutoSize = True
        Me.lblSQUnits.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSQUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSQUnits.Location = New System.Drawing.Point(82, 30)
        Me.lblSQUnits.Name = "lblSQUnits"
        Me.lblSQUnits.Size = New System.Drawing.Size(23, 13)
        Me.lblSQUnits.TabIndex = 112
        Me.lblSQUnits.Text = "ins"
        '
        'txtSQ
        '
        Me.txtSQ.AcceptsReturn = True
        Me.txtSQ.CharacterOnly = False
        Me.txtSQ.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSQ.EnterKey = False
        Me.txtSQ.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSQ.Location = New System.Drawing.Point(29, 26)
        Me.txtSQ.Mandatory = False
        Me.txtSQ.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSQ.Name = "txtSQ"
        Me.txtSQ.NumericOnly = True
        Me.txtSQ.ReplaceApostrophe = False
        Me.txtSQ.ReplaceChar = False
        Me.txtSQ.SelectAllText = False
        Me.txtSQ.Size = New System.Drawing.Size(47, 21)
        Me.txtSQ.TabIndex = 111
        Me.txtSQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl33.Appearance.Options.UseBackColor = True
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl33.Location = New System.Drawing.Point(7, 68)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(130, 2)
        Me.LabelControl33.TabIndex = 110
        '
        'fraMS
        '
        Me.fraMS.Appearance.BackColor = System.Drawing.Color.White
        Me.fraMS.Appearance.Options.UseBackColor = True
        Me.fraMS.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraMS.AppearanceCaption.Options.UseFont = True
        Me.fraMS.Controls.Add(Me.XtraScrollableControl33)
        Me.fraMS.Location = New System.Drawing.Point(894, 5)
        Me.fraMS.Name = "fraMS"
        Me.fraMS.Size = New System.Drawing.Size(142, 142)
        Me.fraMS.TabIndex = 162
        Me.fraMS.Text = "Measure Distance"
        Me.fraMS.Visible = False
        '
        'XtraScrollableControl33
        '
        Me.XtraScrollableControl33.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl33.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl33.Controls.Add(Me.Label10)
        Me.XtraScrollableControl33.Controls.Add(Me.Label9)
        Me.XtraScrollableControl33.Controls.Add(Me.lblMSDist1)
        Me.XtraScrollableControl33.Controls.Add(Me.lblMSDist0)
        Me.XtraScrollableControl33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl33.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl33.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl33.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl33.Name = "XtraScrollableControl33"
        Me.XtraScrollableControl33.Size = New System.Drawing.Size(138, 118)
        Me.XtraScrollableControl33.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(21, 63)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 13)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Total"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(17, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Segment"
        '
        'lblMSDist1
        '
        Me.lblMSDist1.AutoSize = True
        Me.lblMSDist1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSDist1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMSDist1.Location = New System.Drawing.Point(64, 83)
        Me.lblMSDist1.Name = "lblMSDist1"
        Me.lblMSDist1.Size = New System.Drawing.Size(39, 13)
        Me.lblMSDist1.TabIndex = 21
        Me.lblMSDist1.Text = "00.00"
        '
        'lblMSDist0
        '
        Me.lblMSDist0.AutoSize = True
        Me.lblMSDist0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSDist0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMSDist0.Location = New System.Drawing.Point(64, 40)
        Me.lblMSDist0.Name = "lblMSDist0"
        Me.lblMSDist0.Size = New System.Drawing.Size(39, 13)
        Me.lblMSDist0.TabIndex = 20
        Me.lblMSDist0.Text = "00.00"
        '
        'fraSZ
        '
        Me.fraSZ.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSZ.Appearance.Options.UseBackColor = True
        Me.fraSZ.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSZ.AppearanceCaption.Options.UseFont = True
        Me.fraSZ.Controls.Add(Me.XtraScrollableControl26)
        Me.fraSZ.Location = New System.Drawing.Point(321, 514)
        Me.fraSZ.Name = "fraSZ"
        Me.fraSZ.Size = New System.Drawing.Size(167, 374)
        Me.fraSZ.TabIndex = 159
        Me.fraSZ.Text = "Scale Objects"
        Me.fraSZ.Visible = False
        '
        'XtraScrollableControl26
        '
        Me.XtraScrollableControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl26.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZApply)
        Me.XtraScrollableControl26.Controls.Add(Me.optScale2)
        Me.XtraScrollableControl26.Controls.Add(Me.optScale1)
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZDown1)
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZUp1)
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZDown0)
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZUp0)
        Me.XtraScrollableControl26.Controls.Add(Me.chkSZ)
        Me.XtraScrollableControl26.Controls.Add(Me.Label6)
        Me.XtraScrollableControl26.Controls.Add(Me.Label1)
        Me.XtraScrollableControl26.Controls.Add(Me.txtSZ0)
        Me.XtraScrollableControl26.Controls.Add(Me.txtSZ1)
        Me.XtraScrollableControl26.Controls.Add(Me.Label5)
        Me.XtraScrollableControl26.Controls.Add(Me.Label2)
        Me.XtraScrollableControl26.Controls.Add(Me.LabelControl46)
        Me.XtraScrollableControl26.Controls.Add(Me.LabelControl45)
        Me.XtraScrollableControl26.Controls.Add(Me.LabelControl29)
        Me.XtraScrollableControl26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl26.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl26.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl26.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl26.Name = "XtraScrollableControl26"
        Me.XtraScrollableControl26.Size = New System.Drawing.Size(163, 350)
        Me.XtraScrollableControl26.TabIndex = 0
        '
        'cmdSZApply
        '
        Me.cmdSZApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSZApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSZApply.Appearance.Options.UseBackColor = True
        Me.cmdSZApply.Appearance.Options.UseFont = True
        Me.cmdSZApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSZApply.ImageOptions.Image = CType(resources.GetObject("cmdSZApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSZApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSZApply.Location = New System.Drawing.Point(38, 285)
        Me.cmdSZApply.Name = "cmdSZApply"
        Me.cmdSZApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdSZApply.TabIndex = 396
        Me.cmdSZApply.Text = "Apply"
        '
        'optScale2
        '
        Me.optScale2.Location = New System.Drawing.Point(81, 15)
        Me.optScale2.Name = "optScale2"
        Me.optScale2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optScale2.Properties.Appearance.Options.UseFont = True
        Me.optScale2.Properties.Caption = "Grow"
        Me.optScale2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optScale2.Properties.RadioGroupIndex = 1
        Me.optScale2.Size = New System.Drawing.Size(66, 20)
        Me.optScale2.TabIndex = 122
        Me.optScale2.TabStop = False
        Me.optScale2.Tag = "2"
        '
        'optScale1
        '
        Me.optScale1.EditValue = True
        Me.optScale1.Location = New System.Drawing.Point(11, 15)
        Me.optScale1.Name = "optScale1"
        Me.optScale1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optScale1.Properties.Appearance.Options.UseFont = True
        Me.optScale1.Properties.Caption = "Shrink"
        Me.optScale1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optScale1.Properties.RadioGroupIndex = 1
        Me.optScale1.Size = New System.Drawing.Size(66, 20)
        Me.optScale1.TabIndex = 122
        Me.optScale1.Tag = "1"
        '
        'cmdSZDown1
        '
        Me.cmdSZDown1.ImageOptions.Image = CType(resources.GetObject("cmdSZDown1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSZDown1.Location = New System.Drawing.Point(108, 225)
        Me.cmdSZDown1.Name = "cmdSZDown1"
        Me.cmdSZDown1.Size = New System.Drawing.Size(32, 32)
        Me.cmdSZDown1.TabIndex = 121
        '
        'cmdSZUp1
        '
        Me.cmdSZUp1.ImageOptions.Image = CType(resources.GetObject("cmdSZUp1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSZUp1.Location = New System.Drawing.Point(108, 190)
        Me.cmdSZUp1.Name = "cmdSZUp1"
        Me.cmdSZUp1.Size = New System.Drawing.Size(32, 32)
        Me.cmdSZUp1.TabIndex = 120
        '
        'cmdSZDown0
        '
        Me.cmdSZDown0.ImageOptions.Image = CType(resources.GetObject("cmdSZDown0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSZDown0.Location = New System.Drawing.Point(108, 143)
        Me.cmdSZDown0.Name = "cmdSZDown0"
        Me.cmdSZDown0.Size = New System.Drawing.Size(32, 32)
        Me.cmdSZDown0.TabIndex = 119
        '
        'cmdSZUp0
        '
        Me.cmdSZUp0.ImageOptions.Image = CType(resources.GetObject("cmdSZUp0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSZUp0.Location = New System.Drawing.Point(108, 107)
        Me.cmdSZUp0.Name = "cmdSZUp0"
        Me.cmdSZUp0.Size = New System.Drawing.Size(32, 32)
        Me.cmdSZUp0.TabIndex = 118
        '
        'chkSZ
        '
        Me.chkSZ.EditValue = True
        Me.chkSZ.Location = New System.Drawing.Point(20, 58)
        Me.chkSZ.Name = "chkSZ"
        Me.chkSZ.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSZ.Properties.Appearance.Options.UseFont = True
        Me.chkSZ.Properties.Caption = "Proportional"
        Me.chkSZ.Size = New System.Drawing.Size(101, 20)
        Me.chkSZ.TabIndex = 117
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(73, 213)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 13)
        Me.Label6.TabIndex = 116
        Me.Label6.Text = "%"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(75, 138)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 115
        Me.Label1.Text = "%"
        '
        'txtSZ0
        '
        Me.txtSZ0.CharacterOnly = False
        Me.txtSZ0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSZ0.EnterKey = False
        Me.txtSZ0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSZ0.Location = New System.Drawing.Point(25, 135)
        Me.txtSZ0.Mandatory = False
        Me.txtSZ0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSZ0.Name = "txtSZ0"
        Me.txtSZ0.NumericOnly = True
        Me.txtSZ0.ReplaceApostrophe = False
        Me.txtSZ0.ReplaceChar = False
        Me.txtSZ0.SelectAllText = False
        Me.txtSZ0.Size = New System.Drawing.Size(45, 21)
        Me.txtSZ0.TabIndex = 114
        Me.txtSZ0.Text = "0"
        Me.txtSZ0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSZ1
        '
        Me.txtSZ1.CharacterOnly = False
        Me.txtSZ1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSZ1.EnterKey = False
        Me.txtSZ1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSZ1.Location = New System.Drawing.Point(25, 210)
        Me.txtSZ1.Mandatory = False
        Me.txtSZ1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSZ1.Name = "txtSZ1"
        Me.txtSZ1.NumericOnly = True
        Me.txtSZ1.ReplaceApostrophe = False
        Me.txtSZ1.ReplaceChar = False
        Me.txtSZ1.SelectAllText = False
        Me.txtSZ1.Size = New System.Drawing.Size(45, 21)
        Me.txtSZ1.TabIndex = 113
        Me.txtSZ1.Text = "0"
        Me.txtSZ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(16, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 111
        Me.Label5.Text = "Horizontal"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(21, 189)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = "Vertical"
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl46.Appearance.Options.UseBackColor = True
        Me.LabelControl46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl46.Location = New System.Drawing.Point(24, 275)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl46.TabIndex = 110
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl45.Appearance.Options.UseBackColor = True
        Me.LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl45.Location = New System.Drawing.Point(21, 46)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl45.TabIndex = 110
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl29.Appearance.Options.UseBackColor = True
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl29.Location = New System.Drawing.Point(21, 89)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl29.TabIndex = 110
        '
        'fraMD
        '
        Me.fraMD.Appearance.BackColor = System.Drawing.Color.White
        Me.fraMD.Appearance.Options.UseBackColor = True
        Me.fraMD.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraMD.AppearanceCaption.Options.UseFont = True
        Me.fraMD.Controls.Add(Me.XtraScrollableControl27)
        Me.fraMD.Location = New System.Drawing.Point(472, 969)
        Me.fraMD.Name = "fraMD"
        Me.fraMD.Size = New System.Drawing.Size(142, 171)
        Me.fraMD.TabIndex = 158
        Me.fraMD.Text = "Move Dart Point"
        Me.fraMD.Visible = False
        '
        'XtraScrollableControl27
        '
        Me.XtraScrollableControl27.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl27.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl27.Controls.Add(Me.cmdMDApply)
        Me.XtraScrollableControl27.Controls.Add(Me.lblMDUnits)
        Me.XtraScrollableControl27.Controls.Add(Me.Label29)
        Me.XtraScrollableControl27.Controls.Add(Me.txtMD)
        Me.XtraScrollableControl27.Controls.Add(Me.LabelControl30)
        Me.XtraScrollableControl27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl27.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl27.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl27.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl27.Name = "XtraScrollableControl27"
        Me.XtraScrollableControl27.Size = New System.Drawing.Size(138, 147)
        Me.XtraScrollableControl27.TabIndex = 0
        '
        'cmdMDApply
        '
        Me.cmdMDApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdMDApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMDApply.Appearance.Options.UseBackColor = True
        Me.cmdMDApply.Appearance.Options.UseFont = True
        Me.cmdMDApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdMDApply.ImageOptions.Image = CType(resources.GetObject("cmdMDApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdMDApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdMDApply.Location = New System.Drawing.Point(20, 88)
        Me.cmdMDApply.Name = "cmdMDApply"
        Me.cmdMDApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdMDApply.TabIndex = 396
        Me.cmdMDApply.Text = "Apply"
        '
        'lblMDUnits
        '
        Me.lblMDUnits.AutoSize = True
        Me.lblMDUnits.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMDUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMDUnits.Location = New System.Drawing.Point(96, 39)
        Me.lblMDUnits.Name = "lblMDUnits"
        Me.lblMDUnits.Size = New System.Drawing.Size(23, 13)
        Me.lblMDUnits.TabIndex = 113
        Me.lblMDUnits.Text = "ins"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(17, 11)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(56, 13)
        Me.Label29.TabIndex = 112
        Me.Label29.Text = "Distance"
        '
        'txtMD
        '
        Me.txtMD.AcceptsReturn = True
        Me.txtMD.CharacterOnly = False
        Me.txtMD.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMD.EnterKey = False
        Me.txtMD.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMD.Location = New System.Drawing.Point(43, 36)
        Me.txtMD.Mandatory = False
        Me.txtMD.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMD.Name = "txtMD"
        Me.txtMD.NumericOnly = True
        Me.txtMD.ReplaceApostrophe = False
        Me.txtMD.ReplaceChar = False
        Me.txtMD.SelectAllText = False
        Me.txtMD.Size = New System.Drawing.Size(47, 21)
        Me.txtMD.TabIndex = 111
        Me.txtMD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(14, 72)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl30.TabIndex = 110
        '
        'fraDT
        '
        Me.fraDT.Appearance.BackColor = System.Drawing.Color.White
        Me.fraDT.Appearance.Options.UseBackColor = True
        Me.fraDT.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraDT.AppearanceCaption.Options.UseFont = True
        Me.fraDT.Controls.Add(Me.XtraScrollableControl25)
        Me.fraDT.Location = New System.Drawing.Point(174, 742)
        Me.fraDT.Name = "fraDT"
        Me.fraDT.Size = New System.Drawing.Size(162, 216)
        Me.fraDT.TabIndex = 160
        Me.fraDT.Text = "Dart Transfer"
        Me.fraDT.Visible = False
        '
        'XtraScrollableControl25
        '
        Me.XtraScrollableControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl25.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl25.Controls.Add(Me.cmdDTApply)
        Me.XtraScrollableControl25.Controls.Add(Me.Label12)
        Me.XtraScrollableControl25.Controls.Add(Me.txtDT)
        Me.XtraScrollableControl25.Controls.Add(Me.Label11)
        Me.XtraScrollableControl25.Controls.Add(Me.PictureBox49)
        Me.XtraScrollableControl25.Controls.Add(Me.PictureBox50)
        Me.XtraScrollableControl25.Controls.Add(Me.optDT1)
        Me.XtraScrollableControl25.Controls.Add(Me.optDT0)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl28)
        Me.XtraScrollableControl25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl25.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl25.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl25.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl25.Name = "XtraScrollableControl25"
        Me.XtraScrollableControl25.Size = New System.Drawing.Size(158, 192)
        Me.XtraScrollableControl25.TabIndex = 0
        '
        'cmdDTApply
        '
        Me.cmdDTApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdDTApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDTApply.Appearance.Options.UseBackColor = True
        Me.cmdDTApply.Appearance.Options.UseFont = True
        Me.cmdDTApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdDTApply.ImageOptions.Image = CType(resources.GetObject("cmdDTApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdDTApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdDTApply.Location = New System.Drawing.Point(36, 137)
        Me.cmdDTApply.Name = "cmdDTApply"
        Me.cmdDTApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdDTApply.TabIndex = 396
        Me.cmdDTApply.Text = "Apply"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(133, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 13)
        Me.Label12.TabIndex = 119
        Me.Label12.Text = "%"
        '
        'txtDT
        '
        Me.txtDT.CharacterOnly = False
        Me.txtDT.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtDT.EnterKey = False
        Me.txtDT.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDT.Location = New System.Drawing.Point(94, 15)
        Me.txtDT.Mandatory = False
        Me.txtDT.MandatoryColor = System.Drawing.Color.Empty
        Me.txtDT.Name = "txtDT"
        Me.txtDT.NumericOnly = True
        Me.txtDT.ReplaceApostrophe = False
        Me.txtDT.ReplaceChar = False
        Me.txtDT.SelectAllText = False
        Me.txtDT.Size = New System.Drawing.Size(36, 22)
        Me.txtDT.TabIndex = 118
        Me.txtDT.Text = "100"
        Me.txtDT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(9, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 36)
        Me.Label11.TabIndex = 117
        Me.Label11.Text = "Percent to Transfer:"
        '
        'PictureBox49
        '
        Me.PictureBox49.BackgroundImage = CType(resources.GetObject("PictureBox49.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox49.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox49.Location = New System.Drawing.Point(124, 90)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(26, 25)
        Me.PictureBox49.TabIndex = 116
        Me.PictureBox49.TabStop = False
        '
        'PictureBox50
        '
        Me.PictureBox50.BackgroundImage = CType(resources.GetObject("PictureBox50.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox50.Location = New System.Drawing.Point(124, 55)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(26, 25)
        Me.PictureBox50.TabIndex = 115
        Me.PictureBox50.TabStop = False
        '
        'optDT1
        '
        Me.optDT1.Location = New System.Drawing.Point(8, 92)
        Me.optDT1.Name = "optDT1"
        Me.optDT1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDT1.Properties.Appearance.Options.UseFont = True
        Me.optDT1.Properties.Caption = "Clockwise"
        Me.optDT1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optDT1.Properties.RadioGroupIndex = 1
        Me.optDT1.Size = New System.Drawing.Size(94, 20)
        Me.optDT1.TabIndex = 114
        Me.optDT1.TabStop = False
        Me.optDT1.Tag = "1"
        '
        'optDT0
        '
        Me.optDT0.Location = New System.Drawing.Point(8, 56)
        Me.optDT0.Name = "optDT0"
        Me.optDT0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDT0.Properties.Appearance.Options.UseFont = True
        Me.optDT0.Properties.Caption = "CtnClockwise"
        Me.optDT0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optDT0.Properties.RadioGroupIndex = 1
        Me.optDT0.Size = New System.Drawing.Size(110, 20)
        Me.optDT0.TabIndex = 113
        Me.optDT0.TabStop = False
        Me.optDT0.Tag = "0"
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl28.Appearance.Options.UseBackColor = True
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl28.Location = New System.Drawing.Point(13, 125)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(130, 2)
        Me.LabelControl28.TabIndex = 110
        '
        'fraGR
        '
        Me.fraGR.Appearance.BackColor = System.Drawing.Color.White
        Me.fraGR.Appearance.Options.UseBackColor = True
        Me.fraGR.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraGR.AppearanceCaption.Options.UseFont = True
        Me.fraGR.Controls.Add(Me.XtraScrollableControl24)
        Me.fraGR.Location = New System.Drawing.Point(1102, 5)
        Me.fraGR.Name = "fraGR"
        Me.fraGR.Size = New System.Drawing.Size(165, 311)
        Me.fraGR.TabIndex = 161
        Me.fraGR.Text = "Grid Settings"
        Me.fraGR.Visible = False
        '
        'XtraScrollableControl24
        '
        Me.XtraScrollableControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl24.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl24.Controls.Add(Me.cmdGRApply)
        Me.XtraScrollableControl24.Controls.Add(Me.cboGRColorEdit)
        Me.XtraScrollableControl24.Controls.Add(Me.Label66)
        Me.XtraScrollableControl24.Controls.Add(Me.Label34)
        Me.XtraScrollableControl24.Controls.Add(Me.Label33)
        Me.XtraScrollableControl24.Controls.Add(Me.Label32)
        Me.XtraScrollableControl24.Controls.Add(Me.Label31)
        Me.XtraScrollableControl24.Controls.Add(Me.Label28)
        Me.XtraScrollableControl24.Controls.Add(Me.txtGRHeight)
        Me.XtraScrollableControl24.Controls.Add(Me.txtGRWidth)
        Me.XtraScrollableControl24.Controls.Add(Me.txtGRRows)
        Me.XtraScrollableControl24.Controls.Add(Me.txtGRSts)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl47)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl27)
        Me.XtraScrollableControl24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl24.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl24.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl24.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl24.Name = "XtraScrollableControl24"
        Me.XtraScrollableControl24.Size = New System.Drawing.Size(161, 287)
        Me.XtraScrollableControl24.TabIndex = 0
        '
        'cmdGRApply
        '
        Me.cmdGRApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdGRApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGRApply.Appearance.Options.UseBackColor = True
        Me.cmdGRApply.Appearance.Options.UseFont = True
        Me.cmdGRApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdGRApply.ImageOptions.Image = CType(resources.GetObject("cmdGRApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdGRApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdGRApply.Location = New System.Drawing.Point(43, 240)
        Me.cmdGRApply.Name = "cmdGRApply"
        Me.cmdGRApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdGRApply.TabIndex = 396
        Me.cmdGRApply.Text = "Apply"
        '
        'cboGRColorEdit
        '
        Me.cboGRColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboGRColorEdit.Location = New System.Drawing.Point(14, 193)
        Me.cboGRColorEdit.Name = "cboGRColorEdit"
        CType(Me.cboGRColorEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGRColorEdit.Properties.ShowSystemColors = False
        Me.cboGRColorEdit.Size = New System.Drawing.Size(129, 20)
        Me.cboGRColorEdit.TabIndex = 292
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label66.Location = New System.Drawing.Point(22, 164)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(66, 13)
        Me.Label66.TabIndex = 119
        Me.Label66.Text = "Grid Color"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(22, 71)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(99, 13)
        Me.Label34.TabIndex = 119
        Me.Label34.Text = "Cell Dimensions"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(71, 123)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(43, 13)
        Me.Label33.TabIndex = 118
        Me.Label33.Text = "Height"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(71, 97)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(39, 13)
        Me.Label32.TabIndex = 117
        Me.Label32.Text = "Width"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(71, 43)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(37, 13)
        Me.Label31.TabIndex = 116
        Me.Label31.Text = "Rows"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(71, 20)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 13)
        Me.Label28.TabIndex = 115
        Me.Label28.Text = "Columns"
        '
        'txtGRHeight
        '
        Me.txtGRHeight.CharacterOnly = False
        Me.txtGRHeight.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtGRHeight.EnterKey = False
        Me.txtGRHeight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
