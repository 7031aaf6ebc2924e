Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Public Class frmDocker
    Inherits XtraForm

#Region "Component Designer generated code - DO NOT EDIT THROUGH CODE EDITOR"
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.Label24.Size = New System.Drawing.Size(63, 13)
        Me.Label24.TabIndex = 168
        Me.Label24.Text = "Direction:"
        Me.lblSVUnits.AutoSize = True
        Me.lblSVUnits.BackColor = System.Drawing.Color.Transparent
        Me.lblSVUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSVUnits.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSVUnits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSVUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSVUnits.Location = New System.Drawing.Point(82, 36)
        Me.lblSVUnits.Name = "lblSVUnits"
        Me.lblSVUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSVUnits.Size = New System.Drawing.Size(23, 13)
        Me.lblSVUnits.TabIndex = 167
        Me.lblSVUnits.Text = "ins"
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(5, 10)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(61, 13)
        Me.Label25.TabIndex = 166
        Me.Label25.Text = "Distance:"
        Me.txtSV.CharacterOnly = False
        Me.txtSV.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSV.EnterKey = False
        Me.txtSV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSV.Location = New System.Drawing.Point(28, 33)
        Me.txtSV.Mandatory = False
        Me.txtSV.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSV.Name = "txtSV"
        Me.txtSV.NumericOnly = True
        Me.txtSV.ReplaceApostrophe = False
        Me.txtSV.ReplaceChar = False
        Me.txtSV.SelectAllText = False
        Me.txtSV.Size = New System.Drawing.Size(48, 21)
        Me.txtSV.TabIndex = 165
        Me.txtSV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl13.Appearance.Options.UseBackColor = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Location = New System.Drawing.Point(11, 173)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(140, 2)
        Me.LabelControl13.TabIndex = 110
        Me.fraSF.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSF.Appearance.Options.UseBackColor = True
        Me.fraSF.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSF.AppearanceCaption.Options.UseFont = True
        Me.fraSF.Controls.Add(Me.XtraScrollableControl18)
        Me.fraSF.Location = New System.Drawing.Point(669, 5)
        Me.fraSF.Name = "fraSF"
        Me.fraSF.Size = New System.Drawing.Size(215, 361)
        Me.fraSF.TabIndex = 189
        Me.fraSF.Text = "Selection Filter"
        Me.fraSF.Visible = False
        Me.XtraScrollableControl18.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl18.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl18.Controls.Add(Me.cmdSFReset)
        Me.XtraScrollableControl18.Controls.Add(Me.cmdSFApply)
        Me.XtraScrollableControl18.Controls.Add(Me.cboSFStyle)
        Me.XtraScrollableControl18.Controls.Add(Me.cboSFObject)
        Me.XtraScrollableControl18.Controls.Add(Me.cboSFType)
        Me.XtraScrollableControl18.Controls.Add(Me.chbtnSFWidth4)
        Me.XtraScrollableControl18.Controls.Add(Me.chbtnSFWidth3)
        Me.XtraScrollableControl18.Controls.Add(Me.chbtnSFWidth2)
        Me.XtraScrollableControl18.Controls.Add(Me.chbtnSFWidth1)
        Me.XtraScrollableControl18.Controls.Add(Me.chbtnSFWidth0)
        Me.XtraScrollableControl18.Controls.Add(Me._Label3_3)
        Me.XtraScrollableControl18.Controls.Add(Me.Label65)
        Me.XtraScrollableControl18.Controls.Add(Me.Label64)
        Me.XtraScrollableControl18.Controls.Add(Me.Label63)
        Me.XtraScrollableControl18.Controls.Add(Me.LabelControl22)
        Me.XtraScrollableControl18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl18.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl18.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl18.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl18.Name = "XtraScrollableControl18"
        Me.XtraScrollableControl18.Size = New System.Drawing.Size(211, 337)
        Me.XtraScrollableControl18.TabIndex = 0
        Me.cmdSFReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSFReset.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSFReset.Appearance.Options.UseBackColor = True
        Me.cmdSFReset.Appearance.Options.UseFont = True
        Me.cmdSFReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSFReset.ImageOptions.Image = CType(resources.GetObject("cmdSFReset.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSFReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSFReset.Location = New System.Drawing.Point(111, 286)
        Me.cmdSFReset.Name = "cmdSFReset"
        Me.cmdSFReset.Size = New System.Drawing.Size(85, 40)
        Me.cmdSFReset.TabIndex = 397
        Me.cmdSFReset.Text = "Reset"
        Me.cmdSFApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSFApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSFApply.Appearance.Options.UseBackColor = True
        Me.cmdSFApply.Appearance.Options.UseFont = True
        Me.cmdSFApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSFApply.ImageOptions.Image = CType(resources.GetObject("cmdSFApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSFApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSFApply.Location = New System.Drawing.Point(20, 286)
        Me.cmdSFApply.Name = "cmdSFApply"
        Me.cmdSFApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdSFApply.TabIndex = 396
        Me.cmdSFApply.Text = "Apply"
        Me.cboSFStyle.Location = New System.Drawing.Point(11, 156)
        Me.cboSFStyle.Name = "cboSFStyle"
        Me.cboSFStyle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSFStyle.Size = New System.Drawing.Size(185, 20)
        Me.cboSFStyle.TabIndex = 310
        Me.cboSFObject.Location = New System.Drawing.Point(11, 36)
        Me.cboSFObject.Name = "cboSFObject"
        Me.cboSFObject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSFObject.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("All Objects", CType(8, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Line", CType(0, Object), 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Arc", CType(1, Object), 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Circle", CType(2, Object), 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Rectangle", CType(3, Object), 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Parabola", CType(4, Object), 4), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Point", CType(5, Object), 5), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Symbol", CType(6, Object), 6), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Text", CType(7, Object), 7)})
        Me.cboSFObject.Properties.SmallImages = Me.imglstObjects
        Me.cboSFObject.Size = New System.Drawing.Size(185, 20)
        Me.cboSFObject.TabIndex = 265
        Me.imglstObjects.ImageStream = CType(resources.GetObject("imglstObjects.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstObjects.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstObjects.Images.SetKeyName(0, "ArcWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(1, "CircleWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(2, "LineWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(3, "RectangleWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(4, "CurveWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(5, "PointWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(6, "SymbolsWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(7, "Text.gif")
        Me.cboSFType.Location = New System.Drawing.Point(11, 92)
        Me.cboSFType.Name = "cboSFType"
        Me.cboSFType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSFType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Sew Lines", CType(0, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Cut Lines", CType(1, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Internal Lines", CType(2, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Internal Cut Outs", CType(3, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Dart Legs", CType(4, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Grainlines", CType(5, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Fold Lines", CType(6, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Castle Notch", CType(7, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Slit Notch", CType(8, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("T Notch", CType(9, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("U Notch", CType(10, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("V Notch", CType(11, Object), -1)})
        Me.cboSFType.Properties.SmallImages = Me.imgOMColorList
        Me.cboSFType.Size = New System.Drawing.Size(185, 20)
        Me.cboSFType.TabIndex = 264
        Me.chbtnSFWidth4.GroupIndex = 5
        Me.chbtnSFWidth4.ImageOptions.Image = CType(resources.GetObject("chbtnSFWidth4.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnSFWidth4.Location = New System.Drawing.Point(164, 212)
        Me.chbtnSFWidth4.Name = "chbtnSFWidth4"
        Me.chbtnSFWidth4.Size = New System.Drawing.Size(32, 32)
        Me.chbtnSFWidth4.TabIndex = 258
        Me.chbtnSFWidth4.TabStop = False
        Me.chbtnSFWidth4.Tag = "4"
        Me.chbtnSFWidth3.GroupIndex = 5
        Me.chbtnSFWidth3.ImageOptions.Image = CType(resources.GetObject("chbtnSFWidth3.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnSFWidth3.Location = New System.Drawing.Point(126, 212)
        Me.chbtnSFWidth3.Name = "chbtnSFWidth3"
        Me.chbtnSFWidth3.Size = New System.Drawing.Size(32, 32)
        Me.chbtnSFWidth3.TabIndex = 257
        Me.chbtnSFWidth3.TabStop = False
        Me.chbtnSFWidth3.Tag = "3"
        Me.chbtnSFWidth2.GroupIndex = 5
        Me.chbtnSFWidth2.ImageOptions.Image = CType(resources.GetObject("chbtnSFWidth2.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnSFWidth2.Location = New System.Drawing.Point(88, 212)
        Me.chbtnSFWidth2.Name = "chbtnSFWidth2"
        Me.chbtnSFWidth2.Size = New System.Drawing.Size(32, 32)
        Me.chbtnSFWidth2.TabIndex = 256
        Me.chbtnSFWidth2.TabStop = False
        Me.chbtnSFWidth2.Tag = "2"
        Me.chbtnSFWidth1.GroupIndex = 5
        Me.chbtnSFWidth1.ImageOptions.Image = CType(resources.GetObject("chbtnSFWidth1.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnSFWidth1.Location = New System.Drawing.Point(50, 212)
        Me.chbtnSFWidth1.Name = "chbtnSFWidth1"
        Me.chbtnSFWidth1.Size = New System.Drawing.Size(32, 32)
        Me.chbtnSFWidth1.TabIndex = 255
        Me.chbtnSFWidth1.TabStop = False
        Me.chbtnSFWidth1.Tag = "1"
        Me.chbtnSFWidth0.GroupIndex = 5
        Me.chbtnSFWidth0.ImageOptions.Image = CType(resources.GetObject("chbtnSFWidth0.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnSFWidth0.Location = New System.Drawing.Point(12, 212)
        Me.chbtnSFWidth0.Name = "chbtnSFWidth0"
        Me.chbtnSFWidth0.Size = New System.Drawing.Size(32, 32)
        Me.chbtnSFWidth0.TabIndex = 254
        Me.chbtnSFWidth0.TabStop = False
        Me.chbtnSFWidth0.Tag = "0"
        Me._Label3_3.AutoSize = True
        Me._Label3_3.BackColor = System.Drawing.Color.Transparent
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label3_3.Location = New System.Drawing.Point(8, 190)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(85, 13)
        Me._Label3_3.TabIndex = 245
        Me._Label3_3.Text = "Object Width:"
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label65.Location = New System.Drawing.Point(9, 125)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(82, 13)
        Me.Label65.TabIndex = 244
        Me.Label65.Text = "Object Style:"
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label64.Location = New System.Drawing.Point(11, 66)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(80, 13)
        Me.Label64.TabIndex = 243
        Me.Label64.Text = "Object Type:"
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label63.Location = New System.Drawing.Point(11, 12)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(49, 13)
        Me.Label63.TabIndex = 242
        Me.Label63.Text = "Object:"
        Me.LabelControl22.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl22.Appearance.Options.UseBackColor = True
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl22.Location = New System.Drawing.Point(26, 267)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(160, 2)
        Me.LabelControl22.TabIndex = 110
        Me.imglstStyle.ImageStream = CType(resources.GetObject("imglstStyle.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstStyle.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstStyle.Images.SetKeyName(0, "LineStyle0.png")
        Me.imglstStyle.Images.SetKeyName(1, "LineStyle1.png")
        Me.imglstStyle.Images.SetKeyName(2, "LineStyle2.png")
        Me.imglstStyle.Images.SetKeyName(3, "LineStyle3.png")
        Me.imglstStyle.Images.SetKeyName(4, "LineStyle4.png")
        Me.imglstStyle.Images.SetKeyName(5, "LineType47.gif")
        Me.fraSK.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSK.Appearance.Options.UseBackColor = True
        Me.fraSK.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSK.AppearanceCaption.Options.UseFont = True
        Me.fraSK.Controls.Add(Me.XtraScrollableControl6)
        Me.fraSK.Location = New System.Drawing.Point(6, 969)
        Me.fraSK.Name = "fraSK"
        Me.fraSK.Size = New System.Drawing.Size(159, 164)
        Me.fraSK.TabIndex = 195
        Me.fraSK.Text = "Specification"
        Me.fraSK.Visible = False
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.cmdSKApply)
        Me.XtraScrollableControl6.Controls.Add(Me.Label22)
        Me.XtraScrollableControl6.Controls.Add(Me.Label23)
        Me.XtraScrollableControl6.Controls.Add(Me.txtSKTextHeight)
        Me.XtraScrollableControl6.Controls.Add(Me.txtSK)
        Me.XtraScrollableControl6.Controls.Add(Me.LabelControl8)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl6.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(155, 140)
        Me.XtraScrollableControl6.TabIndex = 0
        Me.cmdSKApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSKApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSKApply.Appearance.Options.UseBackColor = True
        Me.cmdSKApply.Appearance.Options.UseFont = True
        Me.cmdSKApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSKApply.ImageOptions.Image = CType(resources.GetObject("cmdSKApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSKApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSKApply.Location = New System.Drawing.Point(34, 88)
        Me.cmdSKApply.Name = "cmdSKApply"
        Me.cmdSKApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdSKApply.TabIndex = 396
        Me.cmdSKApply.Text = "Apply"
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(4, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(76, 13)
        Me.Label22.TabIndex = 114
        Me.Label22.Text = "Text Height:"
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(4, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 13)
        Me.Label23.TabIndex = 113
        Me.Label23.Text = "Measurement:"
        Me.txtSKTextHeight.CharacterOnly = False
        Me.txtSKTextHeight.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSKTextHeight.EnterKey = False
        Me.txtSKTextHeight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSKTextHeight.Location = New System.Drawing.Point(96, 37)
        Me.txtSKTextHeight.Mandatory = False
        Me.txtSKTextHeight.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSKTextHeight.Name = "txtSKTextHeight"
        Me.txtSKTextHeight.NumericOnly = True
        Me.txtSKTextHeight.ReplaceApostrophe = False
        Me.txtSKTextHeight.ReplaceChar = False
        Me.txtSKTextHeight.SelectAllText = False
        Me.txtSKTextHeight.Size = New System.Drawing.Size(46, 21)
        Me.txtSKTextHeight.TabIndex = 111
        Me.txtSKTextHeight.Text = "0.5"
        Me.txtSKTextHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSK.CharacterOnly = False
        Me.txtSK.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSK.EnterKey = False
        Me.txtSK.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSK.Location = New System.Drawing.Point(96, 11)
        Me.txtSK.Mandatory = False
        Me.txtSK.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSK.Name = "txtSK"
        Me.txtSK.NumericOnly = True
        Me.txtSK.ReplaceApostrophe = False
        Me.txtSK.ReplaceChar = False
        Me.txtSK.SelectAllText = False
        Me.txtSK.Size = New System.Drawing.Size(46, 21)
        Me.txtSK.TabIndex = 112
        Me.txtSK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(18, 76)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl8.TabIndex = 110
        Me.fraFI.Appearance.BackColor = System.Drawing.Color.White
        Me.fraFI.Appearance.Options.UseBackColor = True
        Me.fraFI.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraFI.AppearanceCaption.Options.UseFont = True
        Me.fraFI.Controls.Add(Me.XtraScrollableControl22)
        Me.fraFI.Location = New System.Drawing.Point(1467, 729)
        Me.fraFI.Name = "fraFI"
        Me.fraFI.Size = New System.Drawing.Size(158, 144)
        Me.fraFI.TabIndex = 170
        Me.fraFI.Text = "Fill Symbol"
        Me.fraFI.Visible = False
        Me.XtraScrollableControl22.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl22.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl22.Controls.Add(Me.cmdFIApply)
        Me.XtraScrollableControl22.Controls.Add(Me.cboFIColorEdit)
        Me.XtraScrollableControl22.Controls.Add(Me.LabelControl15)
        Me.XtraScrollableControl22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl22.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl22.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl22.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl22.Name = "XtraScrollableControl22"
        Me.XtraScrollableControl22.Size = New System.Drawing.Size(154, 120)
        Me.XtraScrollableControl22.TabIndex = 0
        Me.cmdFIApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdFIApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFIApply.Appearance.Options.UseBackColor = True
        Me.cmdFIApply.Appearance.Options.UseFont = True
        Me.cmdFIApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdFIApply.ImageOptions.Image = CType(resources.GetObject("cmdFIApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdFIApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdFIApply.Location = New System.Drawing.Point(35, 65)
        Me.cmdFIApply.Name = "cmdFIApply"
        Me.cmdFIApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdFIApply.TabIndex = 396
        Me.cmdFIApply.Text = "Apply"
        Me.cboFIColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboFIColorEdit.Location = New System.Drawing.Point(10, 17)
        Me.cboFIColorEdit.Name = "cboFIColorEdit"
        Me.cboFIColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFIColorEdit.Properties.ShowSystemColors = False
        Me.cboFIColorEdit.Size = New System.Drawing.Size(129, 20)
        Me.cboFIColorEdit.TabIndex = 291
        Me.LabelControl15.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl15.Appearance.Options.UseBackColor = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Location = New System.Drawing.Point(19, 52)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl15.TabIndex = 110
        Me.fraPR.Appearance.BackColor = System.Drawing.Color.White
        Me.fraPR.Appearance.Options.UseBackColor = True
        Me.fraPR.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraPR.AppearanceCaption.Options.UseFont = True
        Me.fraPR.Controls.Add(Me.XtraScrollableControl32)
        Me.fraPR.Location = New System.Drawing.Point(1105, 325)
        Me.fraPR.Name = "fraPR"
        Me.fraPR.Size = New System.Drawing.Size(220, 344)
        Me.fraPR.TabIndex = 170
        Me.fraPR.Text = "Object Settings"
        Me.fraPR.Visible = False
        Me.XtraScrollableControl32.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl32.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl32.Controls.Add(Me.cmdPRApply)
        Me.XtraScrollableControl32.Controls.Add(Me.cboStyle)
        Me.XtraScrollableControl32.Controls.Add(Me.Label62)
        Me.XtraScrollableControl32.Controls.Add(Me.cboColorEdit)
        Me.XtraScrollableControl32.Controls.Add(Me.Label67)
        Me.XtraScrollableControl32.Controls.Add(Me.chbtnWidth4)
        Me.XtraScrollableControl32.Controls.Add(Me.chbtnWidth3)
        Me.XtraScrollableControl32.Controls.Add(Me.chbtnWidth2)
        Me.XtraScrollableControl32.Controls.Add(Me.chbtnWidth1)
        Me.XtraScrollableControl32.Controls.Add(Me.chbtnWidth0)
        Me.XtraScrollableControl32.Controls.Add(Me.Label69)
        Me.XtraScrollableControl32.Controls.Add(Me.chkPRDefaults)
        Me.XtraScrollableControl32.Controls.Add(Me.LabelControl35)
        Me.XtraScrollableControl32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl32.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl32.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl32.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl32.Name = "XtraScrollableControl32"
        Me.XtraScrollableControl32.Size = New System.Drawing.Size(216, 320)
        Me.XtraScrollableControl32.TabIndex = 0
        Me.cmdPRApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdPRApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPRApply.Appearance.Options.UseBackColor = True
        Me.cmdPRApply.Appearance.Options.UseFont = True
        Me.cmdPRApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdPRApply.ImageOptions.Image = CType(resources.GetObject("cmdPRApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdPRApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdPRApply.Location = New System.Drawing.Point(67, 223)
        Me.cmdPRApply.Name = "cmdPRApply"
        Me.cmdPRApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdPRApply.TabIndex = 396
        Me.cmdPRApply.Text = "Apply"
        Me.cboStyle.Location = New System.Drawing.Point(18, 95)
        Me.cboStyle.Name = "cboStyle"
        Me.cboStyle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboStyle.Size = New System.Drawing.Size(177, 20)
        Me.cboStyle.TabIndex = 309
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(15, 17)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(84, 13)
        Me.Label62.TabIndex = 307
        Me.Label62.Text = "Object Color:"
        Me.cboColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboColorEdit.Location = New System.Drawing.Point(18, 37)
        Me.cboColorEdit.Name = "cboColorEdit"
        Me.cboColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColorEdit.Properties.ShowSystemColors = False
        Me.cboColorEdit.Size = New System.Drawing.Size(177, 20)
        Me.cboColorEdit.TabIndex = 305
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label67.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label67.Location = New System.Drawing.Point(15, 71)
        Me.Label67.Name = "Label67"
        Me.Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label67.Size = New System.Drawing.Size(82, 13)
        Me.Label67.TabIndex = 303
        Me.Label67.Text = "Object Style:"
        Me.chbtnWidth4.GroupIndex = 1
        Me.chbtnWidth4.ImageOptions.Image = CType(resources.GetObject("chbtnWidth4.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnWidth4.Location = New System.Drawing.Point(171, 155)
        Me.chbtnWidth4.Name = "chbtnWidth4"
        Me.chbtnWidth4.Size = New System.Drawing.Size(32, 32)
        Me.chbtnWidth4.TabIndex = 302
        Me.chbtnWidth4.TabStop = False
        Me.chbtnWidth4.Tag = "4"
        Me.chbtnWidth3.GroupIndex = 1
        Me.chbtnWidth3.ImageOptions.Image = CType(resources.GetObject("chbtnWidth3.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnWidth3.Location = New System.Drawing.Point(134, 155)
        Me.chbtnWidth3.Name = "chbtnWidth3"
        Me.chbtnWidth3.Size = New System.Drawing.Size(32, 32)
        Me.chbtnWidth3.TabIndex = 301
        Me.chbtnWidth3.TabStop = False
        Me.chbtnWidth3.Tag = "3"
        Me.chbtnWidth2.GroupIndex = 1
        Me.chbtnWidth2.ImageOptions.Image = CType(resources.GetObject("chbtnWidth2.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnWidth2.Location = New System.Drawing.Point(96, 155)
        Me.chbtnWidth2.Name = "chbtnWidth2"
        Me.chbtnWidth2.Size = New System.Drawing.Size(32, 32)
        Me.chbtnWidth2.TabIndex = 300
        Me.chbtnWidth2.TabStop = False
        Me.chbtnWidth2.Tag = "2"
        Me.chbtnWidth1.GroupIndex = 1
        Me.chbtnWidth1.ImageOptions.Image = CType(resources.GetObject("chbtnWidth1.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnWidth1.Location = New System.Drawing.Point(58, 155)
        Me.chbtnWidth1.Name = "chbtnWidth1"
        Me.chbtnWidth1.Size = New System.Drawing.Size(32, 32)
        Me.chbtnWidth1.TabIndex = 299
        Me.chbtnWidth1.TabStop = False
        Me.chbtnWidth1.Tag = "1"
        Me.chbtnWidth0.GroupIndex = 1
        Me.chbtnWidth0.ImageOptions.Image = CType(resources.GetObject("chbtnWidth0.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnWidth0.Location = New System.Drawing.Point(20, 155)
        Me.chbtnWidth0.Name = "chbtnWidth0"
        Me.chbtnWidth0.Size = New System.Drawing.Size(32, 32)
        Me.chbtnWidth0.TabIndex = 298
        Me.chbtnWidth0.TabStop = False
        Me.chbtnWidth0.Tag = "0"
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label69.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(15, 128)
        Me.Label69.Name = "Label69"
        Me.Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label69.Size = New System.Drawing.Size(85, 13)
        Me.Label69.TabIndex = 297
        Me.Label69.Text = "Object Width:"
        Me.chkPRDefaults.Location = New System.Drawing.Point(16, 283)
        Me.chkPRDefaults.Name = "chkPRDefaults"
        Me.chkPRDefaults.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPRDefaults.Properties.Appearance.Options.UseFont = True
        Me.chkPRDefaults.Properties.Caption = "Set as default"
        Me.chkPRDefaults.Size = New System.Drawing.Size(142, 20)
        Me.chkPRDefaults.TabIndex = 296
        Me.LabelControl35.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl35.Appearance.Options.UseBackColor = True
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl35.Location = New System.Drawing.Point(35, 211)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(150, 2)
        Me.LabelControl35.TabIndex = 295
        Me.lstSymbolFiles.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSymbolFiles.FormattingEnabled = True
        Me.lstSymbolFiles.Location = New System.Drawing.Point(1437, 3)
        Me.lstSymbolFiles.Name = "lstSymbolFiles"
        Me.lstSymbolFiles.Size = New System.Drawing.Size(111, 56)
        Me.lstSymbolFiles.TabIndex = 196
        Me.fraSymSelect.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSymSelect.Appearance.Options.UseBackColor = True
        Me.fraSymSelect.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSymSelect.AppearanceCaption.Options.UseFont = True
        Me.fraSymSelect.Controls.Add(Me.XtraScrollableControl42)
        Me.fraSymSelect.Location = New System.Drawing.Point(1437, 71)
        Me.fraSymSelect.Name = "fraSymSelect"
        Me.fraSymSelect.Size = New System.Drawing.Size(142, 167)
        Me.fraSymSelect.TabIndex = 197
        Me.fraSymSelect.Text = "Select Symbol"
        Me.fraSymSelect.Visible = False
        Me.XtraScrollableControl42.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl42.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl42.Controls.Add(Me.cmdSymSelect)
        Me.XtraScrollableControl42.Controls.Add(Me.Label8)
        Me.XtraScrollableControl42.Controls.Add(Me.txtSymSelect)
        Me.XtraScrollableControl42.Controls.Add(Me.LabelControl44)
        Me.XtraScrollableControl42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl42.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl42.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl42.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl42.Name = "XtraScrollableControl42"
        Me.XtraScrollableControl42.Size = New System.Drawing.Size(138, 143)
        Me.XtraScrollableControl42.TabIndex = 0
        Me.cmdSymSelect.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSymSelect.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSymSelect.Appearance.Options.UseBackColor = True
        Me.cmdSymSelect.Appearance.Options.UseFont = True
        Me.cmdSymSelect.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSymSelect.ImageOptions.Image = CType(resources.GetObject("cmdSymSelect.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSymSelect.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSymSelect.Location = New System.Drawing.Point(28, 97)
        Me.cmdSymSelect.Name = "cmdSymSelect"
        Me.cmdSymSelect.Size = New System.Drawing.Size(85, 40)
        Me.cmdSymSelect.TabIndex = 395
        Me.cmdSymSelect.Text = "Apply"
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(5, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "Symbol Name"
        Me.txtSymSelect.AcceptsReturn = True
        Me.txtSymSelect.CharacterOnly = False
        Me.txtSymSelect.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSymSelect.EnterKey = False
        Me.txtSymSelect.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSymSelect.Location = New System.Drawing.Point(7, 41)
        Me.txtSymSelect.Mandatory = False
        Me.txtSymSelect.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSymSelect.Name = "txtSymSelect"
        Me.txtSymSelect.NumericOnly = False
        Me.txtSymSelect.ReplaceApostrophe = False
        Me.txtSymSelect.ReplaceChar = True
        Me.txtSymSelect.SelectAllText = False
        Me.txtSymSelect.Size = New System.Drawing.Size(121, 21)
        Me.txtSymSelect.TabIndex = 111
        Me.txtSymSelect.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LabelControl44.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl44.Appearance.Options.UseBackColor = True
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl44.Location = New System.Drawing.Point(9, 81)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl44.TabIndex = 110
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1620, 1019)
        Me.Controls.Add(Me.fraGR)
        Me.Controls.Add(Me.fraCH)
        Me.Controls.Add(Me.fraPR)
        Me.Controls.Add(Me.fraPS)
        Me.Controls.Add(Me.fraDT)
        Me.Controls.Add(Me.fraSymSelect)
        Me.Controls.Add(Me.lstSymbolFiles)
        Me.Controls.Add(Me.fraSE)
        Me.Controls.Add(Me.fraSK)
        Me.Controls.Add(Me.fraMT)
        Me.Controls.Add(Me.fraSY)
        Me.Controls.Add(Me.fraSV)
        Me.Controls.Add(Me.fraSF)
        Me.Controls.Add(Me.fraRU)
        Me.Controls.Add(Me.fraNT)
        Me.Controls.Add(Me.fraSymCreate)
        Me.Controls.Add(Me.fraSL)
        Me.Controls.Add(Me.fraSS)
        Me.Controls.Add(Me.fraRN)
        Me.Controls.Add(Me.fraOM)
        Me.Controls.Add(Me.fraRC)
        Me.Controls.Add(Me.fraFD)
        Me.Controls.Add(Me.fraRA)
        Me.Controls.Add(Me.fraOF)
        Me.Controls.Add(Me.fraDC)
        Me.Controls.Add(Me.fraCO)
        Me.Controls.Add(Me.fraFI)
        Me.Controls.Add(Me.fraSG)
        Me.Controls.Add(Me.fraLP)
        Me.Controls.Add(Me.fraMA)
        Me.Controls.Add(Me.fraTEChange)
        Me.Controls.Add(Me.fraSQ)
        Me.Controls.Add(Me.fraMS)
        Me.Controls.Add(Me.fraSZ)
        Me.Controls.Add(Me.fraMD)
        Me.Controls.Add(Me.fraMX)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.ShowIcon = False
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(500, 500)
        Me.Name = "frmDocker"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pattern Editor"
        CType(Me.fraOF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraOF.ResumeLayout(False)
        Me.XtraScrollableControl34.ResumeLayout(False)
        Me.XtraScrollableControl34.PerformLayout()
        CType(Me.chkOF4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraDC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraDC.ResumeLayout(False)
        Me.XtraScrollableControl35.ResumeLayout(False)
        Me.XtraScrollableControl35.PerformLayout()
        CType(Me.fraCO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraCO.ResumeLayout(False)

    End Sub
#End Region

End Class
