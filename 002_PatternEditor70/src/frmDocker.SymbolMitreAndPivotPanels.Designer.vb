Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.optRA1.Size = New System.Drawing.Size(89, 20)
        Me.optRA1.TabIndex = 112
        Me.optRA1.TabStop = False
        Me.optRA1.Tag = "1"
        Me.optRA0.Location = New System.Drawing.Point(18, 85)
        Me.optRA0.Name = "optRA0"
        Me.optRA0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA0.Properties.Appearance.Options.UseFont = True
        Me.optRA0.Properties.Caption = "45 degrees"
        Me.optRA0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRA0.Properties.RadioGroupIndex = 1
        Me.optRA0.Size = New System.Drawing.Size(89, 20)
        Me.optRA0.TabIndex = 111
        Me.optRA0.TabStop = False
        Me.optRA0.Tag = "0"
        Me.LabelControl31.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl31.Appearance.Options.UseBackColor = True
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl31.Location = New System.Drawing.Point(10, 281)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl31.TabIndex = 110
        Me.fraPS.Appearance.BackColor = System.Drawing.Color.White
        Me.fraPS.Appearance.Options.UseBackColor = True
        Me.fraPS.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraPS.AppearanceCaption.Options.UseFont = True
        Me.fraPS.Controls.Add(Me.XtraScrollableControl17)
        Me.fraPS.Location = New System.Drawing.Point(902, 304)
        Me.fraPS.Name = "fraPS"
        Me.fraPS.Size = New System.Drawing.Size(196, 605)
        Me.fraPS.TabIndex = 188
        Me.fraPS.Text = "Place Symbols"
        Me.fraPS.Visible = False
        Me.XtraScrollableControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl17.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPApply)
        Me.XtraScrollableControl17.Controls.Add(Me.optYPScale2)
        Me.XtraScrollableControl17.Controls.Add(Me.optYPScale1)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPScale)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPRotate)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPFlip1)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPFlip0)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPAlign)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPTilt1)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPTilt0)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPDown1)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPUp1)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPDown0)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPDelete)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPUp0)
        Me.XtraScrollableControl17.Controls.Add(Me.chkYP)
        Me.XtraScrollableControl17.Controls.Add(Me.optYPDirection1)
        Me.XtraScrollableControl17.Controls.Add(Me.optYPDirection0)
        Me.XtraScrollableControl17.Controls.Add(Me.cboYP)
        Me.XtraScrollableControl17.Controls.Add(Me.txtYP0)
        Me.XtraScrollableControl17.Controls.Add(Me.txtYP1)
        Me.XtraScrollableControl17.Controls.Add(Me.Label37)
        Me.XtraScrollableControl17.Controls.Add(Me.Label38)
        Me.XtraScrollableControl17.Controls.Add(Me.Label39)
        Me.XtraScrollableControl17.Controls.Add(Me.Label40)
        Me.XtraScrollableControl17.Controls.Add(Me.txtYPOffset)
        Me.XtraScrollableControl17.Controls.Add(Me.txtYPCopies)
        Me.XtraScrollableControl17.Controls.Add(Me.txtYPDiam)
        Me.XtraScrollableControl17.Controls.Add(Me.Label35)
        Me.XtraScrollableControl17.Controls.Add(Me.Label36)
        Me.XtraScrollableControl17.Controls.Add(Me._Label16_4)
        Me.XtraScrollableControl17.Controls.Add(Me._Label16_3)
        Me.XtraScrollableControl17.Controls.Add(Me._Label16_2)
        Me.XtraScrollableControl17.Controls.Add(Me._Label16_5)
        Me.XtraScrollableControl17.Controls.Add(Me.txtYPLength)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl21)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl20)
        Me.XtraScrollableControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl17.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl17.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl17.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl17.Name = "XtraScrollableControl17"
        Me.XtraScrollableControl17.Size = New System.Drawing.Size(192, 581)
        Me.XtraScrollableControl17.TabIndex = 0
        Me.cmdYPApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPApply.Appearance.Options.UseBackColor = True
        Me.cmdYPApply.Appearance.Options.UseFont = True
        Me.cmdYPApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdYPApply.ImageOptions.Image = CType(resources.GetObject("cmdYPApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdYPApply.Location = New System.Drawing.Point(10, 239)
        Me.cmdYPApply.Name = "cmdYPApply"
        Me.cmdYPApply.Size = New System.Drawing.Size(83, 40)
        Me.cmdYPApply.TabIndex = 396
        Me.cmdYPApply.Text = "Place"
        Me.optYPScale2.Location = New System.Drawing.Point(85, 302)
        Me.optYPScale2.Name = "optYPScale2"
        Me.optYPScale2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYPScale2.Properties.Appearance.Options.UseFont = True
        Me.optYPScale2.Properties.Caption = "Grow"
        Me.optYPScale2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optYPScale2.Properties.RadioGroupIndex = 1
        Me.optYPScale2.Size = New System.Drawing.Size(66, 20)
        Me.optYPScale2.TabIndex = 284
        Me.optYPScale2.TabStop = False
        Me.optYPScale2.Tag = "2"
        Me.optYPScale1.EditValue = True
        Me.optYPScale1.Location = New System.Drawing.Point(15, 302)
        Me.optYPScale1.Name = "optYPScale1"
        Me.optYPScale1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYPScale1.Properties.Appearance.Options.UseFont = True
        Me.optYPScale1.Properties.Caption = "Shrink"
        Me.optYPScale1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optYPScale1.Properties.RadioGroupIndex = 1
        Me.optYPScale1.Size = New System.Drawing.Size(66, 20)
        Me.optYPScale1.TabIndex = 283
        Me.optYPScale1.Tag = "1"
        Me.cmdYPScale.ImageOptions.Image = CType(resources.GetObject("cmdYPScale.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPScale.Location = New System.Drawing.Point(142, 328)
        Me.cmdYPScale.Name = "cmdYPScale"
        Me.cmdYPScale.Size = New System.Drawing.Size(32, 32)
        Me.cmdYPScale.TabIndex = 282
        Me.cmdYPScale.ToolTip = "Scale Symbol"
        Me.cmdYPRotate.ImageOptions.Image = CType(resources.GetObject("cmdYPRotate.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPRotate.Location = New System.Drawing.Point(111, 525)
        Me.cmdYPRotate.Name = "cmdYPRotate"
        Me.cmdYPRotate.Size = New System.Drawing.Size(32, 32)
        Me.cmdYPRotate.TabIndex = 281
        Me.cmdYPRotate.ToolTip = "Rotate"
        Me.cmdYPFlip1.ImageOptions.Image = CType(resources.GetObject("cmdYPFlip1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPFlip1.Location = New System.Drawing.Point(73, 525)
        Me.cmdYPFlip1.Name = "cmdYPFlip1"
        Me.cmdYPFlip1.Size = New System.Drawing.Size(32, 32)
        Me.cmdYPFlip1.TabIndex = 280
        Me.cmdYPFlip1.ToolTip = "Flip Vertical"
        Me.cmdYPFlip0.ImageOptions.Image = CType(resources.GetObject("cmdYPFlip0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPFlip0.Location = New System.Drawing.Point(33, 525)
        Me.cmdYPFlip0.Name = "cmdYPFlip0"
        Me.cmdYPFlip0.Size = New System.Drawing.Size(32, 32)
        Me.cmdYPFlip0.TabIndex = 279
        Me.cmdYPFlip0.ToolTip = "Flip Horizontal"
        Me.cmdYPAlign.ImageOptions.Image = CType(resources.GetObject("cmdYPAlign.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPAlign.Location = New System.Drawing.Point(111, 487)
        Me.cmdYPAlign.Name = "cmdYPAlign"
        Me.cmdYPAlign.Size = New System.Drawing.Size(32, 32)
        Me.cmdYPAlign.TabIndex = 278
        Me.cmdYPAlign.ToolTip = "Align"
        Me.cmdYPTilt1.ImageOptions.Image = CType(resources.GetObject("cmdYPTilt1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPTilt1.Location = New System.Drawing.Point(73, 487)
        Me.cmdYPTilt1.Name = "cmdYPTilt1"
        Me.cmdYPTilt1.Size = New System.Drawing.Size(32, 32)
        Me.cmdYPTilt1.TabIndex = 277
        Me.cmdYPTilt1.ToolTip = "Tilt Plus"
        Me.cmdYPTilt0.ImageOptions.Image = CType(resources.GetObject("cmdYPTilt0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPTilt0.Location = New System.Drawing.Point(33, 487)
        Me.cmdYPTilt0.Name = "cmdYPTilt0"
        Me.cmdYPTilt0.Size = New System.Drawing.Size(32, 32)
        Me.cmdYPTilt0.TabIndex = 276
        Me.cmdYPTilt0.ToolTip = "Tilt Minus"
        Me.cmdYPDown1.ImageOptions.Image = CType(resources.GetObject("cmdYPDown1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPDown1.Location = New System.Drawing.Point(142, 420)
        Me.cmdYPDown1.Name = "cmdYPDown1"
        Me.cmdYPDown1.Size = New System.Drawing.Size(32, 32)
        Me.cmdYPDown1.TabIndex = 275
        Me.cmdYPUp1.ImageOptions.Image = CType(resources.GetObject("cmdYPUp1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPUp1.Location = New System.Drawing.Point(104, 420)
        Me.cmdYPUp1.Name = "cmdYPUp1"
        Me.cmdYPUp1.Size = New System.Drawing.Size(32, 32)
        Me.cmdYPUp1.TabIndex = 274
        Me.cmdYPDown0.ImageOptions.Image = CType(resources.GetObject("cmdYPDown0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPDown0.Location = New System.Drawing.Point(142, 370)
        Me.cmdYPDown0.Name = "cmdYPDown0"
        Me.cmdYPDown0.Size = New System.Drawing.Size(32, 32)
        Me.cmdYPDown0.TabIndex = 273
        Me.cmdYPDelete.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPDelete.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPDelete.Appearance.Options.UseBackColor = True
        Me.cmdYPDelete.Appearance.Options.UseFont = True
        Me.cmdYPDelete.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdYPDelete.ImageOptions.Image = CType(resources.GetObject("cmdYPDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPDelete.Location = New System.Drawing.Point(99, 245)
        Me.cmdYPDelete.Name = "cmdYPDelete"
        Me.cmdYPDelete.Size = New System.Drawing.Size(85, 31)
        Me.cmdYPDelete.TabIndex = 272
        Me.cmdYPDelete.Text = "Delete"
        Me.cmdYPUp0.ImageOptions.Image = CType(resources.GetObject("cmdYPUp0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPUp0.Location = New System.Drawing.Point(104, 370)
        Me.cmdYPUp0.Name = "cmdYPUp0"
        Me.cmdYPUp0.Size = New System.Drawing.Size(32, 32)
        Me.cmdYPUp0.TabIndex = 272
        Me.chkYP.Location = New System.Drawing.Point(29, 331)
        Me.chkYP.Name = "chkYP"
        Me.chkYP.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkYP.Properties.Appearance.Options.UseFont = True
        Me.chkYP.Properties.Caption = "Proportional"
        Me.chkYP.Size = New System.Drawing.Size(111, 20)
        Me.chkYP.TabIndex = 271
        Me.optYPDirection1.Location = New System.Drawing.Point(100, 202)
        Me.optYPDirection1.Name = "optYPDirection1"
        Me.optYPDirection1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYPDirection1.Properties.Appearance.Options.UseFont = True
        Me.optYPDirection1.Properties.Caption = "Horizontal"
        Me.optYPDirection1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optYPDirection1.Properties.RadioGroupIndex = 1
        Me.optYPDirection1.Size = New System.Drawing.Size(78, 20)
        Me.optYPDirection1.TabIndex = 270
        Me.optYPDirection1.TabStop = False
        Me.optYPDirection1.Tag = "1"
        Me.optYPDirection0.Location = New System.Drawing.Point(27, 202)
        Me.optYPDirection0.Name = "optYPDirection0"
        Me.optYPDirection0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYPDirection0.Properties.Appearance.Options.UseFont = True
        Me.optYPDirection0.Properties.Caption = "Vertical"
        Me.optYPDirection0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optYPDirection0.Properties.RadioGroupIndex = 1
        Me.optYPDirection0.Size = New System.Drawing.Size(69, 20)
        Me.optYPDirection0.TabIndex = 269
        Me.optYPDirection0.TabStop = False
        Me.optYPDirection0.Tag = "0"
        Me.cboYP.Location = New System.Drawing.Point(14, 40)
        Me.cboYP.Name = "cboYP"
        Me.cboYP.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboYP.Properties.Appearance.Options.UseFont = True
        Me.cboYP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboYP.Size = New System.Drawing.Size(154, 20)
        Me.cboYP.TabIndex = 268
        Me.txtYP0.CharacterOnly = False
        Me.txtYP0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtYP0.EnterKey = False
        Me.txtYP0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYP0.Location = New System.Drawing.Point(40, 381)
        Me.txtYP0.Mandatory = False
        Me.txtYP0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtYP0.Name = "txtYP0"
        Me.txtYP0.NumericOnly = True
        Me.txtYP0.ReplaceApostrophe = False
        Me.txtYP0.ReplaceChar = False
        Me.txtYP0.SelectAllText = False
        Me.txtYP0.Size = New System.Drawing.Size(32, 21)
        Me.txtYP0.TabIndex = 267
        Me.txtYP0.Text = "0"
        Me.txtYP0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtYP1.CharacterOnly = False
        Me.txtYP1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtYP1.EnterKey = False
        Me.txtYP1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYP1.Location = New System.Drawing.Point(42, 431)
        Me.txtYP1.Mandatory = False
        Me.txtYP1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtYP1.Name = "txtYP1"
        Me.txtYP1.NumericOnly = True
        Me.txtYP1.ReplaceApostrophe = False
        Me.txtYP1.ReplaceChar = False
        Me.txtYP1.SelectAllText = False
        Me.txtYP1.Size = New System.Drawing.Size(32, 21)
        Me.txtYP1.TabIndex = 266
        Me.txtYP1.Text = "0"
        Me.txtYP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(69, 380)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 13)
        Me.Label37.TabIndex = 265
        Me.Label37.Text = "%"
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(77, 433)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(19, 13)
        Me.Label38.TabIndex = 264
        Me.Label38.Text = "%"
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(12, 361)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 13)
        Me.Label39.TabIndex = 262
        Me.Label39.Text = "Horizontal"
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(14, 412)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(49, 13)
        Me.Label40.TabIndex = 263
        Me.Label40.Text = "Vertical"
        Me.txtYPOffset.CharacterOnly = False
        Me.txtYPOffset.Enabled = False
        Me.txtYPOffset.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtYPOffset.EnterKey = False
        Me.txtYPOffset.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYPOffset.Location = New System.Drawing.Point(123, 152)
        Me.txtYPOffset.Mandatory = False
        Me.txtYPOffset.MandatoryColor = System.Drawing.Color.Empty
        Me.txtYPOffset.Name = "txtYPOffset"
        Me.txtYPOffset.NumericOnly = True
        Me.txtYPOffset.ReplaceApostrophe = False
        Me.txtYPOffset.ReplaceChar = False
        Me.txtYPOffset.SelectAllText = False
        Me.txtYPOffset.Size = New System.Drawing.Size(45, 21)
        Me.txtYPOffset.TabIndex = 255
        Me.txtYPOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtYPCopies.CharacterOnly = False
        Me.txtYPCopies.Enabled = False
        Me.txtYPCopies.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtYPCopies.EnterKey = False
        Me.txtYPCopies.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYPCopies.Location = New System.Drawing.Point(123, 126)
        Me.txtYPCopies.Mandatory = False
        Me.txtYPCopies.MandatoryColor = System.Drawing.Color.Empty
        Me.txtYPCopies.Name = "txtYPCopies"
        Me.txtYPCopies.NumericOnly = True
        Me.txtYPCopies.ReplaceApostrophe = False
        Me.txtYPCopies.ReplaceChar = False
        Me.txtYPCopies.SelectAllText = False
        Me.txtYPCopies.Size = New System.Drawing.Size(45, 21)
        Me.txtYPCopies.TabIndex = 254
        Me.txtYPCopies.Text = "1"
        Me.txtYPCopies.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtYPDiam.CharacterOnly = False
        Me.txtYPDiam.Enabled = False
        Me.txtYPDiam.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtYPDiam.EnterKey = False
        Me.txtYPDiam.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYPDiam.Location = New System.Drawing.Point(123, 100)
        Me.txtYPDiam.Mandatory = False
        Me.txtYPDiam.MandatoryColor = System.Drawing.Color.Empty
        Me.txtYPDiam.Name = "txtYPDiam"
        Me.txtYPDiam.NumericOnly = True
        Me.txtYPDiam.ReplaceApostrophe = False
        Me.txtYPDiam.ReplaceChar = False
        Me.txtYPDiam.SelectAllText = False
        Me.txtYPDiam.Size = New System.Drawing.Size(45, 21)
        Me.txtYPDiam.TabIndex = 253
        Me.txtYPDiam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.White
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(8, 180)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(63, 13)
        Me.Label35.TabIndex = 261
        Me.Label35.Text = "Direction:"
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.White
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(13, 18)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(94, 13)
        Me.Label36.TabIndex = 260
        Me.Label36.Text = "Select Symbol:"
        Me._Label16_4.AutoSize = True
        Me._Label16_4.BackColor = System.Drawing.Color.White
        Me._Label16_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label16_4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label16_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label16_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label16_4.Location = New System.Drawing.Point(8, 128)
        Me._Label16_4.Name = "_Label16_4"
        Me._Label16_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label16_4.Size = New System.Drawing.Size(51, 13)
        Me._Label16_4.TabIndex = 259
        Me._Label16_4.Text = "Copies:"
        Me._Label16_3.AutoSize = True
        Me._Label16_3.BackColor = System.Drawing.Color.White
        Me._Label16_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label16_3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label16_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label16_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label16_3.Location = New System.Drawing.Point(9, 155)
        Me._Label16_3.Name = "_Label16_3"
        Me._Label16_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label16_3.Size = New System.Drawing.Size(72, 13)
        Me._Label16_3.TabIndex = 258
        Me._Label16_3.Text = "Offset Dist:"
        Me._Label16_2.AutoSize = True
        Me._Label16_2.BackColor = System.Drawing.Color.White
        Me._Label16_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label16_2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label16_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label16_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label16_2.Location = New System.Drawing.Point(9, 103)
        Me._Label16_2.Name = "_Label16_2"
        Me._Label16_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label16_2.Size = New System.Drawing.Size(65, 13)
        Me._Label16_2.TabIndex = 257
        Me._Label16_2.Text = "Diameter:"
        Me._Label16_5.AutoSize = True
        Me._Label16_5.BackColor = System.Drawing.Color.White
        Me._Label16_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label16_5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label16_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label16_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label16_5.Location = New System.Drawing.Point(9, 78)
        Me._Label16_5.Name = "_Label16_5"
        Me._Label16_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label16_5.Size = New System.Drawing.Size(50, 13)
        Me._Label16_5.TabIndex = 256
        Me._Label16_5.Text = "Length:"
        Me.txtYPLength.CharacterOnly = False
        Me.txtYPLength.Enabled = False
        Me.txtYPLength.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtYPLength.EnterKey = False
        Me.txtYPLength.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYPLength.Location = New System.Drawing.Point(123, 75)
        Me.txtYPLength.Mandatory = False
        Me.txtYPLength.MandatoryColor = System.Drawing.Color.Empty
        Me.txtYPLength.Name = "txtYPLength"
        Me.txtYPLength.NumericOnly = True
        Me.txtYPLength.ReplaceApostrophe = False
        Me.txtYPLength.ReplaceChar = False
        Me.txtYPLength.SelectAllText = False
        Me.txtYPLength.Size = New System.Drawing.Size(45, 21)
        Me.txtYPLength.TabIndex = 252
        Me.txtYPLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelControl21.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl21.Appearance.Options.UseBackColor = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl21.Location = New System.Drawing.Point(23, 287)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(140, 2)
        Me.LabelControl21.TabIndex = 110
        Me.LabelControl20.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl20.Appearance.Options.UseBackColor = True
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl20.Location = New System.Drawing.Point(23, 469)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(140, 2)
        Me.LabelControl20.TabIndex = 110
        Me.fraMT.Appearance.BackColor = System.Drawing.Color.White
        Me.fraMT.Appearance.Options.UseBackColor = True
        Me.fraMT.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraMT.AppearanceCaption.Options.UseFont = True
        Me.fraMT.Controls.Add(Me.XtraScrollableControl7)
        Me.fraMT.Location = New System.Drawing.Point(155, 514)
        Me.fraMT.Name = "fraMT"
        Me.fraMT.Size = New System.Drawing.Size(148, 166)
        Me.fraMT.TabIndex = 194
        Me.fraMT.Text = "Mitre"
        Me.XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl7.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl7.Controls.Add(Me.cmdMTApply)
        Me.XtraScrollableControl7.Controls.Add(Me.Label58)
        Me.XtraScrollableControl7.Controls.Add(Me.Label57)
        Me.XtraScrollableControl7.Controls.Add(Me.txtMT0)
        Me.XtraScrollableControl7.Controls.Add(Me.txtMT1)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl7)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl7.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(144, 142)
        Me.XtraScrollableControl7.TabIndex = 0
        Me.cmdMTApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdMTApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMTApply.Appearance.Options.UseBackColor = True
        Me.cmdMTApply.Appearance.Options.UseFont = True
        Me.cmdMTApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdMTApply.ImageOptions.Image = CType(resources.GetObject("cmdMTApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdMTApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdMTApply.Location = New System.Drawing.Point(32, 94)
        Me.cmdMTApply.Name = "cmdMTApply"
        Me.cmdMTApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdMTApply.TabIndex = 396
        Me.cmdMTApply.Text = "Apply"
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(14, 42)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(67, 13)
        Me.Label58.TabIndex = 114
        Me.Label58.Text = "Distance 2"
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label57.Location = New System.Drawing.Point(14, 17)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(67, 13)
        Me.Label57.TabIndex = 113
        Me.Label57.Text = "Distance 1"
        Me.txtMT0.CharacterOnly = False
        Me.txtMT0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMT0.EnterKey = False
        Me.txtMT0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMT0.Location = New System.Drawing.Point(87, 15)
        Me.txtMT0.Mandatory = False
        Me.txtMT0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMT0.Name = "txtMT0"
        Me.txtMT0.NumericOnly = True
        Me.txtMT0.ReplaceApostrophe = False
        Me.txtMT0.ReplaceChar = False
        Me.txtMT0.SelectAllText = False
        Me.txtMT0.Size = New System.Drawing.Size(40, 21)
        Me.txtMT0.TabIndex = 111
        Me.txtMT0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMT1.CharacterOnly = False
        Me.txtMT1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMT1.EnterKey = False
        Me.txtMT1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMT1.Location = New System.Drawing.Point(87, 43)
        Me.txtMT1.Mandatory = False
        Me.txtMT1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMT1.Name = "txtMT1"
        Me.txtMT1.NumericOnly = True
        Me.txtMT1.ReplaceApostrophe = False
        Me.txtMT1.ReplaceChar = False
        Me.txtMT1.SelectAllText = False
        Me.txtMT1.Size = New System.Drawing.Size(40, 21)
        Me.txtMT1.TabIndex = 112
        Me.txtMT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(11, 81)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl7.TabIndex = 110
        Me.fraSY.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSY.Appearance.Options.UseBackColor = True
        Me.fraSY.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSY.AppearanceCaption.Options.UseFont = True
        Me.fraSY.Controls.Add(Me.XtraScrollableControl19)
        Me.fraSY.Location = New System.Drawing.Point(343, 742)
        Me.fraSY.Name = "fraSY"
        Me.fraSY.Size = New System.Drawing.Size(175, 212)
        Me.fraSY.TabIndex = 190
        Me.fraSY.Text = "Save Symbol"
        Me.fraSY.Visible = False
        Me.XtraScrollableControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl19.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl19.Controls.Add(Me.cmdSYApply)
        Me.XtraScrollableControl19.Controls.Add(Me.chkSY)
        Me.XtraScrollableControl19.Controls.Add(Me.Label55)
        Me.XtraScrollableControl19.Controls.Add(Me.txtSY)
        Me.XtraScrollableControl19.Controls.Add(Me.LabelControl23)
        Me.XtraScrollableControl19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl19.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl19.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl19.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl19.Name = "XtraScrollableControl19"
        Me.XtraScrollableControl19.Size = New System.Drawing.Size(171, 188)
        Me.XtraScrollableControl19.TabIndex = 0
        Me.cmdSYApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSYApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSYApply.Appearance.Options.UseBackColor = True
        Me.cmdSYApply.Appearance.Options.UseFont = True
        Me.cmdSYApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSYApply.ImageOptions.Image = CType(resources.GetObject("cmdSYApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSYApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSYApply.Location = New System.Drawing.Point(44, 129)
        Me.cmdSYApply.Name = "cmdSYApply"
        Me.cmdSYApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdSYApply.TabIndex = 396
        Me.cmdSYApply.Text = "Apply"
        Me.chkSY.Location = New System.Drawing.Point(9, 77)
        Me.chkSY.Name = "chkSY"
        Me.chkSY.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSY.Properties.Appearance.Options.UseFont = True
        Me.chkSY.Properties.Caption = "Set Not Explodable"
        Me.chkSY.Size = New System.Drawing.Size(140, 20)
        Me.chkSY.TabIndex = 113
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(8, 15)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(92, 13)
        Me.Label55.TabIndex = 112
        Me.Label55.Text = "Symbol Name:"
        Me.txtSY.CharacterOnly = True
        Me.txtSY.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSY.EnterKey = False
        Me.txtSY.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSY.Location = New System.Drawing.Point(15, 40)
        Me.txtSY.Mandatory = False
        Me.txtSY.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSY.MaxLength = 25
        Me.txtSY.Name = "txtSY"
        Me.txtSY.NumericOnly = False
        Me.txtSY.ReplaceApostrophe = False
        Me.txtSY.ReplaceChar = True
        Me.txtSY.SelectAllText = False
        Me.txtSY.Size = New System.Drawing.Size(142, 21)
        Me.txtSY.TabIndex = 111
        Me.LabelControl23.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl23.Appearance.Options.UseBackColor = True
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl23.Location = New System.Drawing.Point(17, 117)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(130, 2)
        Me.LabelControl23.TabIndex = 110
        Me.fraSV.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSV.Appearance.Options.UseBackColor = True
        Me.fraSV.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSV.AppearanceCaption.Options.UseFont = True
        Me.fraSV.Controls.Add(Me.XtraScrollableControl11)
        Me.fraSV.Location = New System.Drawing.Point(494, 4)
        Me.fraSV.Name = "fraSV"
        Me.fraSV.Size = New System.Drawing.Size(169, 261)
        Me.fraSV.TabIndex = 193
        Me.fraSV.Text = "Slash/Pivot"
        Me.XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl11.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl11.Controls.Add(Me.cmdSVApply)
        Me.XtraScrollableControl11.Controls.Add(Me.PictureBox9)
        Me.XtraScrollableControl11.Controls.Add(Me.PictureBox10)
        Me.XtraScrollableControl11.Controls.Add(Me.optSV1)
        Me.XtraScrollableControl11.Controls.Add(Me.optSV0)
        Me.XtraScrollableControl11.Controls.Add(Me.LabelControl14)
        Me.XtraScrollableControl11.Controls.Add(Me.Label24)
        Me.XtraScrollableControl11.Controls.Add(Me.lblSVUnits)
        Me.XtraScrollableControl11.Controls.Add(Me.Label25)
        Me.XtraScrollableControl11.Controls.Add(Me.txtSV)
        Me.XtraScrollableControl11.Controls.Add(Me.LabelControl13)
        Me.XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl11.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl11.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.XtraScrollableControl11.Size = New System.Drawing.Size(165, 237)
        Me.XtraScrollableControl11.TabIndex = 0
        Me.cmdSVApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSVApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSVApply.Appearance.Options.UseBackColor = True
        Me.cmdSVApply.Appearance.Options.UseFont = True
        Me.cmdSVApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSVApply.ImageOptions.Image = CType(resources.GetObject("cmdSVApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSVApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSVApply.Location = New System.Drawing.Point(42, 188)
        Me.cmdSVApply.Name = "cmdSVApply"
        Me.cmdSVApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdSVApply.TabIndex = 396
        Me.cmdSVApply.Text = "Apply"
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox9.Location = New System.Drawing.Point(124, 136)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(26, 25)
        Me.PictureBox9.TabIndex = 173
        Me.PictureBox9.TabStop = False
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox10.Location = New System.Drawing.Point(124, 101)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(26, 25)
        Me.PictureBox10.TabIndex = 172
        Me.PictureBox10.TabStop = False
        Me.optSV1.Location = New System.Drawing.Point(15, 139)
        Me.optSV1.Name = "optSV1"
        Me.optSV1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSV1.Properties.Appearance.Options.UseFont = True
        Me.optSV1.Properties.Caption = "Clockwise"
        Me.optSV1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSV1.Properties.RadioGroupIndex = 1
        Me.optSV1.Size = New System.Drawing.Size(88, 20)
        Me.optSV1.TabIndex = 171
        Me.optSV1.TabStop = False
        Me.optSV1.Tag = "1"
        Me.optSV0.EditValue = True
        Me.optSV0.Location = New System.Drawing.Point(15, 106)
        Me.optSV0.Name = "optSV0"
        Me.optSV0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSV0.Properties.Appearance.Options.UseFont = True
        Me.optSV0.Properties.Caption = "CtnClockwise"
        Me.optSV0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSV0.Properties.RadioGroupIndex = 1
        Me.optSV0.Size = New System.Drawing.Size(100, 20)
        Me.optSV0.TabIndex = 170
        Me.optSV0.Tag = "0"
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(16, 67)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(130, 2)
        Me.LabelControl14.TabIndex = 169
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(5, 80)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
    End Sub

End Class
