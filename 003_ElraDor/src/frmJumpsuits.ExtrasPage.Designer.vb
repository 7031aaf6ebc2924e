Partial Class frmJumpsuits
  Inherits DevExpress.XtraEditors.XtraForm

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart12()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJumpsuits))
		Me.tabExtras.Controls.Add(Me.picStylePicFront)
		Me.tabExtras.Controls.Add(Me.grpPleats)
		Me.tabExtras.Controls.Add(Me.GroupControl41)
		Me.tabExtras.Controls.Add(Me.optPStyle12)
		Me.tabExtras.Controls.Add(Me.optPlacket1)
		Me.tabExtras.Controls.Add(Me.GroupControl26)
		Me.tabExtras.Controls.Add(Me.LabelControl19)
		Me.tabExtras.Controls.Add(Me.LabelControl18)
		Me.tabExtras.Controls.Add(Me.LabelControl17)
		Me.tabExtras.Controls.Add(Me.LabelControl16)
		Me.tabExtras.Controls.Add(Me.cmbPeakDepth)
		Me.tabExtras.Controls.Add(Me.LabelControl15)
		Me.tabExtras.Controls.Add(Me.optFDarts3)
		Me.tabExtras.Controls.Add(Me.cmbNotchPoint)
		Me.tabExtras.Controls.Add(Me.cmbNotchAngle)
		Me.tabExtras.Controls.Add(Me.cmbLapelWidth)
		Me.tabExtras.Controls.Add(Me.cmbLapelAngle)
		Me.tabExtras.Controls.Add(Me.GroupControl25)
		Me.tabExtras.Name = "tabExtras"
		Me.tabExtras.PageVisible = False
		Me.tabExtras.Size = New System.Drawing.Size(1213, 741)
		Me.tabExtras.Text = "Extras"
		'
		'optClosure6
		'
		Me.optClosure6.Location = New System.Drawing.Point(786, 404)
		Me.optClosure6.Name = "optClosure6"
		Me.optClosure6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optClosure6.Properties.Appearance.Options.UseFont = True
		Me.optClosure6.Properties.Caption = "Side Zipper"
		Me.optClosure6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optClosure6.Properties.RadioGroupIndex = 1
		Me.optClosure6.Size = New System.Drawing.Size(136, 22)
		Me.optClosure6.TabIndex = 146
		Me.optClosure6.TabStop = False
		Me.optClosure6.Tag = "6"
		Me.optClosure6.Visible = False
		'
		'optClosure8
		'
		Me.optClosure8.Location = New System.Drawing.Point(786, 370)
		Me.optClosure8.Name = "optClosure8"
		Me.optClosure8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optClosure8.Properties.Appearance.Options.UseFont = True
		Me.optClosure8.Properties.Caption = "Hidden Placket"
		Me.optClosure8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optClosure8.Properties.RadioGroupIndex = 1
		Me.optClosure8.Size = New System.Drawing.Size(136, 22)
		Me.optClosure8.TabIndex = 145
		Me.optClosure8.TabStop = False
		Me.optClosure8.Tag = "8"
		Me.optClosure8.Visible = False
		'
		'optClosure17
		'
		Me.optClosure17.Location = New System.Drawing.Point(786, 220)
		Me.optClosure17.Name = "optClosure17"
		Me.optClosure17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optClosure17.Properties.Appearance.Options.UseFont = True
		Me.optClosure17.Properties.Caption = "Front Opening"
		Me.optClosure17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optClosure17.Properties.RadioGroupIndex = 1
		Me.optClosure17.Size = New System.Drawing.Size(115, 22)
		Me.optClosure17.TabIndex = 71
		Me.optClosure17.TabStop = False
		Me.optClosure17.Tag = "17"
		Me.optClosure17.Visible = False
		'
		'optBodLength4
		'
		Me.optBodLength4.Location = New System.Drawing.Point(643, 253)
		Me.optBodLength4.Name = "optBodLength4"
		Me.optBodLength4.Properties.Caption = "Drop Waist"
		Me.optBodLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optBodLength4.Properties.RadioGroupIndex = 1
		Me.optBodLength4.Size = New System.Drawing.Size(90, 20)
		Me.optBodLength4.TabIndex = 144
		Me.optBodLength4.TabStop = False
		Me.optBodLength4.Tag = "4"
		Me.optBodLength4.Visible = False
		'
		'optBClosure2
		'
		Me.optBClosure2.Location = New System.Drawing.Point(778, 287)
		Me.optBClosure2.Name = "optBClosure2"
		Me.optBClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBClosure2.Properties.Appearance.Options.UseFont = True
		Me.optBClosure2.Properties.Caption = "Back Gusset"
		Me.optBClosure2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optBClosure2.Properties.RadioGroupIndex = 1
		Me.optBClosure2.Size = New System.Drawing.Size(103, 22)
		Me.optBClosure2.TabIndex = 140
		Me.optBClosure2.TabStop = False
		Me.optBClosure2.Tag = "2"
		Me.optBClosure2.Visible = False
		'
		'chkShoulderPlacket
		'
		Me.chkShoulderPlacket.Location = New System.Drawing.Point(776, 149)
		Me.chkShoulderPlacket.Name = "chkShoulderPlacket"
		Me.chkShoulderPlacket.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkShoulderPlacket.Properties.Appearance.Options.UseFont = True
		Me.chkShoulderPlacket.Properties.Caption = "Shoulder Placket"
		Me.chkShoulderPlacket.Size = New System.Drawing.Size(124, 22)
		Me.chkShoulderPlacket.TabIndex = 143
		Me.chkShoulderPlacket.Visible = False
		'
		'optClosure1
		'
		Me.optClosure1.Location = New System.Drawing.Point(776, 334)
		Me.optClosure1.Name = "optClosure1"
		Me.optClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optClosure1.Properties.Appearance.Options.UseFont = True
		Me.optClosure1.Properties.Caption = "Back Zipper"
		Me.optClosure1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optClosure1.Properties.RadioGroupIndex = 1
		Me.optClosure1.Size = New System.Drawing.Size(105, 22)
		Me.optClosure1.TabIndex = 142
		Me.optClosure1.TabStop = False
		Me.optClosure1.Tag = "1"
		Me.optClosure1.Visible = False
		'
		'picFront
		'
		Me.picFront.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.picFront.Location = New System.Drawing.Point(476, 382)
		Me.picFront.Name = "picFront"
		Me.picFront.Size = New System.Drawing.Size(93, 40)
		Me.picFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.picFront.TabIndex = 125
		Me.picFront.TabStop = False
		Me.picFront.Visible = False
		'
		'optStyle8
		'
		Me.optStyle8.Enabled = False
		Me.optStyle8.Location = New System.Drawing.Point(513, 59)
		Me.optStyle8.Name = "optStyle8"
		Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optStyle8.Properties.Appearance.Options.UseFont = True
		Me.optStyle8.Properties.Caption = "Inset"
		Me.optStyle8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optStyle8.Properties.RadioGroupIndex = 1
		Me.optStyle8.Size = New System.Drawing.Size(72, 22)
		Me.optStyle8.TabIndex = 4
		Me.optStyle8.TabStop = False
		Me.optStyle8.Tag = "8"
		Me.optStyle8.Visible = False
		'
		'optBClosure4
		'
		Me.optBClosure4.Location = New System.Drawing.Point(506, 149)
		Me.optBClosure4.Name = "optBClosure4"
		Me.optBClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBClosure4.Properties.Appearance.Options.UseFont = True
		Me.optBClosure4.Properties.Caption = "Back Overlap"
		Me.optBClosure4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optBClosure4.Properties.RadioGroupIndex = 1
		Me.optBClosure4.Size = New System.Drawing.Size(103, 22)
		Me.optBClosure4.TabIndex = 0
		Me.optBClosure4.TabStop = False
		Me.optBClosure4.Tag = "4"
		Me.optBClosure4.Visible = False
		'
		'optClosure15
		'
		Me.optClosure15.Location = New System.Drawing.Point(776, 253)
		Me.optClosure15.Name = "optClosure15"
		Me.optClosure15.Properties.Caption = "Scarf Front"
		Me.optClosure15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optClosure15.Properties.RadioGroupIndex = 1
		Me.optClosure15.Size = New System.Drawing.Size(105, 20)
		Me.optClosure15.TabIndex = 3
		Me.optClosure15.TabStop = False
		Me.optClosure15.Tag = "15"
		Me.optClosure15.Visible = False
		'
		'optStyle12
		'
		Me.optStyle12.Enabled = False
		Me.optStyle12.Location = New System.Drawing.Point(513, 84)
		Me.optStyle12.Name = "optStyle12"
		Me.optStyle12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optStyle12.Properties.Appearance.Options.UseFont = True
		Me.optStyle12.Properties.Caption = "Crossed"
		Me.optStyle12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optStyle12.Properties.RadioGroupIndex = 1
		Me.optStyle12.Size = New System.Drawing.Size(83, 22)
		Me.optStyle12.TabIndex = 14
		Me.optStyle12.TabStop = False
		Me.optStyle12.Tag = "12"
		Me.optStyle12.Visible = False
		'
		'optBClosure3
		'
		Me.optBClosure3.Location = New System.Drawing.Point(506, 120)
		Me.optBClosure3.Name = "optBClosure3"
		Me.optBClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBClosure3.Properties.Appearance.Options.UseFont = True
		Me.optBClosure3.Properties.Caption = "Back Placket"
		Me.optBClosure3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optBClosure3.Properties.RadioGroupIndex = 1
		Me.optBClosure3.Size = New System.Drawing.Size(103, 22)
		Me.optBClosure3.TabIndex = 0
		Me.optBClosure3.TabStop = False
		Me.optBClosure3.Tag = "3"
		Me.optBClosure3.Visible = False
		'
		'cmbCfExtension
		'
		Me.cmbCfExtension.Location = New System.Drawing.Point(591, 373)
		Me.cmbCfExtension.Name = "cmbCfExtension"
		Me.cmbCfExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbCfExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.cmbCfExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.cmbCfExtension.Size = New System.Drawing.Size(63, 24)
		Me.cmbCfExtension.TabIndex = 36
		Me.cmbCfExtension.Visible = False
		'
		'picBack
		'
		Me.picBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.picBack.Location = New System.Drawing.Point(476, 336)
		Me.picBack.Name = "picBack"
		Me.picBack.Size = New System.Drawing.Size(93, 40)
		Me.picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.picBack.TabIndex = 126
		Me.picBack.TabStop = False
		Me.picBack.Visible = False
		'
		'cmbCbExtension
		'
		Me.cmbCbExtension.Location = New System.Drawing.Point(591, 401)
		Me.cmbCbExtension.Name = "cmbCbExtension"
		Me.cmbCbExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbCbExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.cmbCbExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.cmbCbExtension.Size = New System.Drawing.Size(63, 24)
		Me.cmbCbExtension.TabIndex = 36
		Me.cmbCbExtension.Visible = False
		'
		'picStylePicBack
		'
		Me.picStylePicBack.Location = New System.Drawing.Point(476, 236)
		Me.picStylePicBack.Name = "picStylePicBack"
		Me.picStylePicBack.Size = New System.Drawing.Size(93, 44)
		Me.picStylePicBack.TabIndex = 124
		Me.picStylePicBack.TabStop = False
		Me.picStylePicBack.Visible = False
		'
		'picStylePicFront
		'
		Me.picStylePicFront.Location = New System.Drawing.Point(476, 286)
		Me.picStylePicFront.Name = "picStylePicFront"
		Me.picStylePicFront.Size = New System.Drawing.Size(93, 44)
		Me.picStylePicFront.TabIndex = 123
		Me.picStylePicFront.TabStop = False
		Me.picStylePicFront.Visible = False
		'
		'grpPleats
		'
		Me.grpPleats.Appearance.BackColor = System.Drawing.Color.White
		Me.grpPleats.Appearance.Options.UseBackColor = True
		Me.grpPleats.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grpPleats.AppearanceCaption.Options.UseFont = True
		Me.grpPleats.Controls.Add(Me.XtraScrollableControl55)
		Me.grpPleats.Location = New System.Drawing.Point(16, 286)
		Me.grpPleats.Name = "grpPleats"
		Me.grpPleats.Size = New System.Drawing.Size(139, 162)
		Me.grpPleats.TabIndex = 40
		Me.grpPleats.Text = "Pleats"
		Me.grpPleats.Visible = False
		'
		'XtraScrollableControl55
		'
		Me.XtraScrollableControl55.Appearance.BackColor = System.Drawing.Color.White
		Me.XtraScrollableControl55.Appearance.Options.UseBackColor = True
		Me.XtraScrollableControl55.Controls.Add(Me.chkFKickPleat)
		Me.XtraScrollableControl55.Controls.Add(Me.chkBKickPleat)
		Me.XtraScrollableControl55.Controls.Add(Me.chkSFPleat)
		Me.XtraScrollableControl55.Controls.Add(Me.chkCbBoxPleat)
		Me.XtraScrollableControl55.Controls.Add(Me.chkCfBoxPleat)
		Me.XtraScrollableControl55.Dock = System.Windows.Forms.DockStyle.Fill
		Me.XtraScrollableControl55.Location = New System.Drawing.Point(2, 29)
		Me.XtraScrollableControl55.LookAndFeel.UseDefaultLookAndFeel = False
		Me.XtraScrollableControl55.Name = "XtraScrollableControl55"
		Me.XtraScrollableControl55.Size = New System.Drawing.Size(135, 131)
		Me.XtraScrollableControl55.TabIndex = 0
		'
		'chkFKickPleat
		'
		Me.chkFKickPleat.Enabled = False
		Me.chkFKickPleat.Location = New System.Drawing.Point(3, 83)
		Me.chkFKickPleat.Name = "chkFKickPleat"
		Me.chkFKickPleat.Properties.Caption = "Front Kick Pleat"
		Me.chkFKickPleat.Size = New System.Drawing.Size(110, 20)
		Me.chkFKickPleat.TabIndex = 40
		Me.chkFKickPleat.Visible = False
		'
		'chkBKickPleat
		'
		Me.chkBKickPleat.Enabled = False
		Me.chkBKickPleat.Location = New System.Drawing.Point(3, 109)
		Me.chkBKickPleat.Name = "chkBKickPleat"
		Me.chkBKickPleat.Properties.Caption = "Back Kick Pleat"
		Me.chkBKickPleat.Size = New System.Drawing.Size(110, 20)
		Me.chkBKickPleat.TabIndex = 41
		Me.chkBKickPleat.Visible = False
		'
		'chkSFPleat
		'
		Me.chkSFPleat.Location = New System.Drawing.Point(6, 58)
		Me.chkSFPleat.Name = "chkSFPleat"
		Me.chkSFPleat.Properties.Caption = "Sideseam"
		Me.chkSFPleat.Size = New System.Drawing.Size(91, 20)
		Me.chkSFPleat.TabIndex = 39
		Me.chkSFPleat.Visible = False
		'
		'chkCbBoxPleat
		'
		Me.chkCbBoxPleat.Location = New System.Drawing.Point(6, 32)
		Me.chkCbBoxPleat.Name = "chkCbBoxPleat"
		Me.chkCbBoxPleat.Properties.Caption = "Center Back"
		Me.chkCbBoxPleat.Size = New System.Drawing.Size(104, 20)
		Me.chkCbBoxPleat.TabIndex = 1
		'
		'chkCfBoxPleat
		'
		Me.chkCfBoxPleat.Location = New System.Drawing.Point(6, 9)
		Me.chkCfBoxPleat.Name = "chkCfBoxPleat"
		Me.chkCfBoxPleat.Properties.Caption = "Center Front"
		Me.chkCfBoxPleat.Size = New System.Drawing.Size(101, 20)
		Me.chkCfBoxPleat.TabIndex = 0
		'
		'GroupControl41
		'
		Me.GroupControl41.Appearance.BackColor = System.Drawing.Color.White
		Me.GroupControl41.Appearance.Options.UseBackColor = True
		Me.GroupControl41.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupControl41.AppearanceCaption.Options.UseFont = True
		Me.GroupControl41.Controls.Add(Me.XtraScrollableControl40)
		Me.GroupControl41.Location = New System.Drawing.Point(187, 277)
		Me.GroupControl41.Name = "GroupControl41"
		Me.GroupControl41.Size = New System.Drawing.Size(142, 169)
		Me.GroupControl41.TabIndex = 37
		Me.GroupControl41.Text = "Hemline"
		Me.GroupControl41.Visible = False
		'
		'XtraScrollableControl40
		'
		Me.XtraScrollableControl40.Appearance.BackColor = System.Drawing.Color.White
		Me.XtraScrollableControl40.Appearance.Options.UseBackColor = True
		Me.XtraScrollableControl40.Controls.Add(Me.optHemShape6)
		Me.XtraScrollableControl40.Controls.Add(Me.optHemShape7)
		Me.XtraScrollableControl40.Controls.Add(Me.optHemShape5)
		Me.XtraScrollableControl40.Controls.Add(Me.optHemShape4)
		Me.XtraScrollableControl40.Controls.Add(Me.optHemShape3)
		Me.XtraScrollableControl40.Controls.Add(Me.optHemShape2)
		Me.XtraScrollableControl40.Controls.Add(Me.optHemShape1)
		Me.XtraScrollableControl40.Dock = System.Windows.Forms.DockStyle.Fill
		Me.XtraScrollableControl40.Location = New System.Drawing.Point(2, 29)
		Me.XtraScrollableControl40.LookAndFeel.UseDefaultLookAndFeel = False
		Me.XtraScrollableControl40.Name = "XtraScrollableControl40"
		Me.XtraScrollableControl40.Size = New System.Drawing.Size(138, 138)
		Me.XtraScrollableControl40.TabIndex = 0
		'
		'optHemShape6
		'
		Me.optHemShape6.Location = New System.Drawing.Point(8, 119)
		Me.optHemShape6.Name = "optHemShape6"
		Me.optHemShape6.Properties.Caption = "Rounded"
		Me.optHemShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optHemShape6.Properties.RadioGroupIndex = 1
		Me.optHemShape6.Size = New System.Drawing.Size(105, 20)
		Me.optHemShape6.TabIndex = 9
		Me.optHemShape6.TabStop = False
		Me.optHemShape6.Tag = "6"
		'
		'optHemShape7
		'
		Me.optHemShape7.Location = New System.Drawing.Point(8, 100)
		Me.optHemShape7.Name = "optHemShape7"
		Me.optHemShape7.Properties.Caption = "V-Back"
		Me.optHemShape7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optHemShape7.Properties.RadioGroupIndex = 1
		Me.optHemShape7.Size = New System.Drawing.Size(105, 20)
		Me.optHemShape7.TabIndex = 8
		Me.optHemShape7.TabStop = False
		Me.optHemShape7.Tag = "7"
		'
		'optHemShape5
		'
		Me.optHemShape5.Location = New System.Drawing.Point(8, 81)
		Me.optHemShape5.Name = "optHemShape5"
		Me.optHemShape5.Properties.Caption = "V-Side"
		Me.optHemShape5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optHemShape5.Properties.RadioGroupIndex = 1
		Me.optHemShape5.Size = New System.Drawing.Size(105, 20)
		Me.optHemShape5.TabIndex = 7
		Me.optHemShape5.TabStop = False
		Me.optHemShape5.Tag = "5"
		'
		'optHemShape4
		'
		Me.optHemShape4.Location = New System.Drawing.Point(8, 62)
		Me.optHemShape4.Name = "optHemShape4"
		Me.optHemShape4.Properties.Caption = "V-Center"
		Me.optHemShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optHemShape4.Properties.RadioGroupIndex = 1
		Me.optHemShape4.Size = New System.Drawing.Size(105, 20)
		Me.optHemShape4.TabIndex = 6
		Me.optHemShape4.TabStop = False
		Me.optHemShape4.Tag = "4"
		'
		'optHemShape3
		'
		Me.optHemShape3.Location = New System.Drawing.Point(8, 43)
		Me.optHemShape3.Name = "optHemShape3"
		Me.optHemShape3.Properties.Caption = "V-Front"
		Me.optHemShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optHemShape3.Properties.RadioGroupIndex = 1
		Me.optHemShape3.Size = New System.Drawing.Size(105, 20)
		Me.optHemShape3.TabIndex = 2
		Me.optHemShape3.TabStop = False
		Me.optHemShape3.Tag = "3"
		'
		'optHemShape2
		'
		Me.optHemShape2.Location = New System.Drawing.Point(8, 24)
		Me.optHemShape2.Name = "optHemShape2"
		Me.optHemShape2.Properties.Caption = "Curved"
		Me.optHemShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optHemShape2.Properties.RadioGroupIndex = 1
		Me.optHemShape2.Size = New System.Drawing.Size(105, 20)
		Me.optHemShape2.TabIndex = 1
		Me.optHemShape2.TabStop = False
		Me.optHemShape2.Tag = "2"
		'
		'optHemShape1
		'
		Me.optHemShape1.EditValue = True
		Me.optHemShape1.Location = New System.Drawing.Point(8, 6)
		Me.optHemShape1.Name = "optHemShape1"
		Me.optHemShape1.Properties.Caption = "Straight"
		Me.optHemShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optHemShape1.Properties.RadioGroupIndex = 1
		Me.optHemShape1.Size = New System.Drawing.Size(105, 20)
		Me.optHemShape1.TabIndex = 0
		Me.optHemShape1.Tag = "1"
		'
		'optPStyle12
		'
		Me.optPStyle12.Location = New System.Drawing.Point(713, 406)
		Me.optPStyle12.Name = "optPStyle12"
		Me.optPStyle12.Properties.Caption = "pant"
		Me.optPStyle12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optPStyle12.Properties.RadioGroupIndex = 1
		Me.optPStyle12.Size = New System.Drawing.Size(105, 20)
		Me.optPStyle12.TabIndex = 17
		Me.optPStyle12.TabStop = False
		Me.optPStyle12.Tag = "12"
		Me.optPStyle12.Visible = False
		'
		'optPlacket1
		'
		Me.optPlacket1.Enabled = False
		Me.optPlacket1.Location = New System.Drawing.Point(643, 218)
		Me.optPlacket1.Name = "optPlacket1"
		Me.optPlacket1.Properties.Caption = "Tailored"
		Me.optPlacket1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optPlacket1.Properties.RadioGroupIndex = 1
		Me.optPlacket1.Size = New System.Drawing.Size(96, 20)
		Me.optPlacket1.TabIndex = 1
		Me.optPlacket1.TabStop = False
		Me.optPlacket1.Tag = "1"
		Me.optPlacket1.Visible = False
		'
		'GroupControl26
		'
		Me.GroupControl26.Appearance.BackColor = System.Drawing.Color.White
		Me.GroupControl26.Appearance.Options.UseBackColor = True
		Me.GroupControl26.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupControl26.AppearanceCaption.Options.UseFont = True
		Me.GroupControl26.Controls.Add(Me.XtraScrollableControl68)
		Me.GroupControl26.Location = New System.Drawing.Point(23, 160)
		Me.GroupControl26.Name = "GroupControl26"
		Me.GroupControl26.Size = New System.Drawing.Size(131, 104)
		Me.GroupControl26.TabIndex = 36
		Me.GroupControl26.Text = "Back Waist"
		Me.GroupControl26.Visible = False
		'
		'XtraScrollableControl68
		'
		Me.XtraScrollableControl68.Appearance.BackColor = System.Drawing.Color.White
		Me.XtraScrollableControl68.Appearance.Options.UseBackColor = True
		Me.XtraScrollableControl68.Controls.Add(Me.optBWaistStyle3)
		Me.XtraScrollableControl68.Controls.Add(Me.optBWaistStyle2)
		Me.XtraScrollableControl68.Controls.Add(Me.optBWaistStyle1)
		Me.XtraScrollableControl68.Dock = System.Windows.Forms.DockStyle.Fill
		Me.XtraScrollableControl68.Location = New System.Drawing.Point(2, 29)
		Me.XtraScrollableControl68.LookAndFeel.UseDefaultLookAndFeel = False
		Me.XtraScrollableControl68.Name = "XtraScrollableControl68"
		Me.XtraScrollableControl68.Size = New System.Drawing.Size(127, 73)
		Me.XtraScrollableControl68.TabIndex = 0
		'
		'optBWaistStyle3
		'
		Me.optBWaistStyle3.Enabled = False
		Me.optBWaistStyle3.Location = New System.Drawing.Point(7, 51)
		Me.optBWaistStyle3.Name = "optBWaistStyle3"
		Me.optBWaistStyle3.Properties.Caption = "Pointed Down"
		Me.optBWaistStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optBWaistStyle3.Properties.RadioGroupIndex = 1
		Me.optBWaistStyle3.Size = New System.Drawing.Size(111, 20)
		Me.optBWaistStyle3.TabIndex = 1
		Me.optBWaistStyle3.TabStop = False
		Me.optBWaistStyle3.Tag = "3"
		'
		'optBWaistStyle2
		'
		Me.optBWaistStyle2.Enabled = False
		Me.optBWaistStyle2.Location = New System.Drawing.Point(7, 30)
		Me.optBWaistStyle2.Name = "optBWaistStyle2"
		Me.optBWaistStyle2.Properties.Caption = "Pointed Up"
		Me.optBWaistStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optBWaistStyle2.Properties.RadioGroupIndex = 1
		Me.optBWaistStyle2.Size = New System.Drawing.Size(111, 20)
		Me.optBWaistStyle2.TabIndex = 1
		Me.optBWaistStyle2.TabStop = False
		Me.optBWaistStyle2.Tag = "2"
		'
		'optBWaistStyle1
		'
		Me.optBWaistStyle1.EditValue = True
		Me.optBWaistStyle1.Enabled = False
		Me.optBWaistStyle1.Location = New System.Drawing.Point(7, 9)
		Me.optBWaistStyle1.Name = "optBWaistStyle1"
		Me.optBWaistStyle1.Properties.Caption = "Straight"
		Me.optBWaistStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optBWaistStyle1.Properties.RadioGroupIndex = 1
		Me.optBWaistStyle1.Size = New System.Drawing.Size(79, 20)
		Me.optBWaistStyle1.TabIndex = 0
		Me.optBWaistStyle1.Tag = "1"
		'
		'LabelControl19
		'
		Me.LabelControl19.Location = New System.Drawing.Point(335, 46)
		Me.LabelControl19.Name = "LabelControl19"
		Me.LabelControl19.Size = New System.Drawing.Size(73, 16)
		Me.LabelControl19.TabIndex = 25
		Me.LabelControl19.Text = "Notch Angle:"
		Me.LabelControl19.Visible = False
		'
		'LabelControl18
		'
		Me.LabelControl18.Location = New System.Drawing.Point(335, 72)
		Me.LabelControl18.Name = "LabelControl18"
		Me.LabelControl18.Size = New System.Drawing.Size(72, 16)
		Me.LabelControl18.TabIndex = 26
		Me.LabelControl18.Text = "Lapel Width:"
		Me.LabelControl18.Visible = False
		'
		'LabelControl17
		'
		Me.LabelControl17.Location = New System.Drawing.Point(335, 98)
		Me.LabelControl17.Name = "LabelControl17"
		Me.LabelControl17.Size = New System.Drawing.Size(71, 16)
		Me.LabelControl17.TabIndex = 27
		Me.LabelControl17.Text = "Lapel Angle:"
		Me.LabelControl17.Visible = False
		'
		'LabelControl16
		'
		Me.LabelControl16.Location = New System.Drawing.Point(335, 123)
		Me.LabelControl16.Name = "LabelControl16"
		Me.LabelControl16.Size = New System.Drawing.Size(70, 16)
		Me.LabelControl16.TabIndex = 28
		Me.LabelControl16.Text = "Collar Point:"
		Me.LabelControl16.Visible = False
		'
		'cmbPeakDepth
		'
		Me.cmbPeakDepth.Location = New System.Drawing.Point(425, 145)
		Me.cmbPeakDepth.Name = "cmbPeakDepth"
		Me.cmbPeakDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbPeakDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.cmbPeakDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.cmbPeakDepth.Size = New System.Drawing.Size(63, 24)
		Me.cmbPeakDepth.TabIndex = 35
		Me.cmbPeakDepth.Visible = False
		'
		'LabelControl15
		'
		Me.LabelControl15.Location = New System.Drawing.Point(335, 148)
		Me.LabelControl15.Name = "LabelControl15"
		Me.LabelControl15.Size = New System.Drawing.Size(69, 16)
		Me.LabelControl15.TabIndex = 29
		Me.LabelControl15.Text = "Peak Depth:"
		Me.LabelControl15.Visible = False
		'
		'optFDarts3
		'
		Me.optFDarts3.Location = New System.Drawing.Point(786, 94)
		Me.optFDarts3.Name = "optFDarts3"
		Me.optFDarts3.Properties.Caption = "Waist"
		Me.optFDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optFDarts3.Properties.RadioGroupIndex = 1
		Me.optFDarts3.Size = New System.Drawing.Size(105, 20)
		Me.optFDarts3.TabIndex = 6
		Me.optFDarts3.TabStop = False
		Me.optFDarts3.Tag = "3"
		Me.optFDarts3.Visible = False
		'
		'cmbNotchPoint
		'
		Me.cmbNotchPoint.Location = New System.Drawing.Point(425, 120)
		Me.cmbNotchPoint.Name = "cmbNotchPoint"
		Me.cmbNotchPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbNotchPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.cmbNotchPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.cmbNotchPoint.Size = New System.Drawing.Size(63, 24)
		Me.cmbNotchPoint.TabIndex = 34
		Me.cmbNotchPoint.Visible = False
		'
		'cmbNotchAngle
		'
		Me.cmbNotchAngle.Location = New System.Drawing.Point(425, 43)
		Me.cmbNotchAngle.Name = "cmbNotchAngle"
		Me.cmbNotchAngle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbNotchAngle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.cmbNotchAngle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.cmbNotchAngle.Size = New System.Drawing.Size(63, 24)
		Me.cmbNotchAngle.TabIndex = 31
		Me.cmbNotchAngle.Visible = False
		'
		'cmbLapelWidth
		'
		Me.cmbLapelWidth.Location = New System.Drawing.Point(425, 69)
		Me.cmbLapelWidth.Name = "cmbLapelWidth"
		Me.cmbLapelWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbLapelWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.cmbLapelWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.cmbLapelWidth.Size = New System.Drawing.Size(63, 24)
		Me.cmbLapelWidth.TabIndex = 32
		Me.cmbLapelWidth.Visible = False
		'
		'cmbLapelAngle
		'
		Me.cmbLapelAngle.Location = New System.Drawing.Point(425, 95)
		Me.cmbLapelAngle.Name = "cmbLapelAngle"
		Me.cmbLapelAngle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbLapelAngle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.cmbLapelAngle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.cmbLapelAngle.Size = New System.Drawing.Size(63, 24)
		Me.cmbLapelAngle.TabIndex = 33
		Me.cmbLapelAngle.Visible = False
		'
		'GroupControl25
		'
		Me.GroupControl25.Appearance.BackColor = System.Drawing.Color.White
		Me.GroupControl25.Appearance.Options.UseBackColor = True
		Me.GroupControl25.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupControl25.AppearanceCaption.Options.UseFont = True
		Me.GroupControl25.Controls.Add(Me.XtraScrollableControl67)
		Me.GroupControl25.Location = New System.Drawing.Point(23, 42)
		Me.GroupControl25.Name = "GroupControl25"
		Me.GroupControl25.Size = New System.Drawing.Size(132, 104)
		Me.GroupControl25.TabIndex = 35
		Me.GroupControl25.Text = "Front Waist"
		Me.GroupControl25.Visible = False
		'
		'XtraScrollableControl67
		'
		Me.XtraScrollableControl67.Appearance.BackColor = System.Drawing.Color.White
		Me.XtraScrollableControl67.Appearance.Options.UseBackColor = True
		Me.XtraScrollableControl67.Controls.Add(Me.optFWaistStyle3)
		Me.XtraScrollableControl67.Controls.Add(Me.optFWaistStyle2)
		Me.XtraScrollableControl67.Controls.Add(Me.optFWaistStyle1)
		Me.XtraScrollableControl67.Dock = System.Windows.Forms.DockStyle.Fill
		Me.XtraScrollableControl67.Location = New System.Drawing.Point(2, 29)
		Me.XtraScrollableControl67.LookAndFeel.UseDefaultLookAndFeel = False
		Me.XtraScrollableControl67.Name = "XtraScrollableControl67"
		Me.XtraScrollableControl67.Size = New System.Drawing.Size(128, 73)
		Me.XtraScrollableControl67.TabIndex = 0
		'
		'optFWaistStyle3
		'
		Me.optFWaistStyle3.Enabled = False
		Me.optFWaistStyle3.Location = New System.Drawing.Point(7, 51)
		Me.optFWaistStyle3.Name = "optFWaistStyle3"
		Me.optFWaistStyle3.Properties.Caption = "Pointed Down"
		Me.optFWaistStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optFWaistStyle3.Properties.RadioGroupIndex = 1
		Me.optFWaistStyle3.Size = New System.Drawing.Size(111, 20)
		Me.optFWaistStyle3.TabIndex = 1
		Me.optFWaistStyle3.TabStop = False
		Me.optFWaistStyle3.Tag = "3"
		'
		'optFWaistStyle2
		'
		Me.optFWaistStyle2.Enabled = False
		Me.optFWaistStyle2.Location = New System.Drawing.Point(7, 30)
		Me.optFWaistStyle2.Name = "optFWaistStyle2"
		Me.optFWaistStyle2.Properties.Caption = "Pointed Up"
		Me.optFWaistStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optFWaistStyle2.Properties.RadioGroupIndex = 1
		Me.optFWaistStyle2.Size = New System.Drawing.Size(111, 20)
		Me.optFWaistStyle2.TabIndex = 1
		Me.optFWaistStyle2.TabStop = False
		Me.optFWaistStyle2.Tag = "2"
		'
		'optFWaistStyle1
		'
		Me.optFWaistStyle1.EditValue = True
		Me.optFWaistStyle1.Enabled = False
		Me.optFWaistStyle1.Location = New System.Drawing.Point(7, 9)
		Me.optFWaistStyle1.Name = "optFWaistStyle1"
		Me.optFWaistStyle1.Properties.Caption = "Straight"
		Me.optFWaistStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.optFWaistStyle1.Properties.RadioGroupIndex = 1
		Me.optFWaistStyle1.Size = New System.Drawing.Size(79, 20)
		Me.optFWaistStyle1.TabIndex = 0
		Me.optFWaistStyle1.Tag = "1"
		'
		'LabelControl62
		'
		Me.LabelControl62.Appearance.BackColor = System.Drawing.Color.Gainsboro
		Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl62.Appearance.Options.UseBackColor = True
		Me.LabelControl62.Appearance.Options.UseFont = True
		Me.LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.TableLayoutPanel1.SetColumnSpan(Me.LabelControl62, 2)
		Me.LabelControl62.Dock = System.Windows.Forms.DockStyle.Top
		Me.LabelControl62.Location = New System.Drawing.Point(3, 3)
		Me.LabelControl62.Name = "LabelControl62"
		Me.LabelControl62.Size = New System.Drawing.Size(2038, 2)
		Me.LabelControl62.TabIndex = 111
		'
		'ToolTipController1
		'
		Me.ToolTipController1.Appearance.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ToolTipController1.Appearance.Options.UseFont = True
		Me.ToolTipController1.ToolTipAnchor = DevExpress.Utils.ToolTipAnchor.Cursor
		Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.RightTop
		Me.ToolTipController1.ToolTipStyle = DevExpress.Utils.ToolTipStyle.Windows7
		Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
		'
		'barTools
		'
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("View", New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")), New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")), New DevExpress.XtraBars.BarManagerCategory("Garments", New System.Guid("42f1447c-ca47-423d-aa51-19581759212d"))})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tbZoomAll, Me.tbZoomWin, Me.tbFullScreen, Me.tbDecimal, Me.tbEase, Me.tbView, Me.tbHome, Me.tbCharts, Me.tbDefaults, Me.tbGuideSheet, Me.tbSloper, Me.tbSave, Me.tbPrint, Me.tbHelp, Me.tbCalc, Me.mnuGarments, Me.btnDresses, Me.btnJumpsuits, Me.btnPants, Me.btnSkirts, Me.btnAccessories, Me.btnFitGarments, Me.btnBlouses, Me.chkSort})
        Me.barTools.MaxItemId = 29
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnuGarments, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHome, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCharts, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDefaults, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbGuideSheet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSloper, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbView, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.chkSort, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCalc, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'mnuGarments
        '
        Me.mnuGarments.Caption = "Garments"
        Me.mnuGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.mnuGarments.Id = 18
        Me.mnuGarments.ImageOptions.Image = CType(resources.GetObject("mnuGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.mnuGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuGarments.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBlouses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDresses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJumpsuits), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPants), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSkirts), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAccessories)})
        Me.mnuGarments.Name = "mnuGarments"
        '
        'btnFitGarments
        '
        Me.btnFitGarments.Caption = "Fit Garments"
        Me.btnFitGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnFitGarments.Id = 26
        Me.btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFitGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnFitGarments.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFitGarments.Name = "btnFitGarments"
        Me.btnFitGarments.Tag = "1"
        '
        'btnBlouses
        '
        Me.btnBlouses.Caption = "Tops/Jackets/Sheaths"
        Me.btnBlouses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnBlouses.Id = 27
        Me.btnBlouses.ImageOptions.Image = CType(resources.GetObject("btnBlouses.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBlouses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnBlouses.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBlouses.Name = "btnBlouses"
        Me.btnBlouses.Tag = "2"
        '
        'btnDresses
        '
        Me.btnDresses.Caption = "Dresses"
        Me.btnDresses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnDresses.Id = 19
        Me.btnDresses.ImageOptions.Image = CType(resources.GetObject("btnDresses.ImageOptions.Image"), System.Drawing.Image)
	End Sub
End Class
