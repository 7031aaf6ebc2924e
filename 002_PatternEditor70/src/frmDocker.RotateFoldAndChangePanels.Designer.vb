Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows Form Designer generated code "
#Disable Warning IDE1006
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.cmdNTRotate.ImageOptions.Image = CType(resources.GetObject("cmdNTRotate.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdNTRotate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdNTRotate.Location = New System.Drawing.Point(25, 268)
        Me.cmdNTRotate.Name = "cmdNTRotate"
        Me.cmdNTRotate.Size = New System.Drawing.Size(85, 40)
        Me.cmdNTRotate.TabIndex = 397
        Me.cmdNTRotate.Text = "Rotate"
        '
        'cmdNTApply
        '
        Me.cmdNTApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdNTApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNTApply.Appearance.Options.UseBackColor = True
        Me.cmdNTApply.Appearance.Options.UseFont = True
        Me.cmdNTApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdNTApply.ImageOptions.Image = CType(resources.GetObject("cmdNTApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdNTApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdNTApply.Location = New System.Drawing.Point(25, 222)
        Me.cmdNTApply.Name = "cmdNTApply"
        Me.cmdNTApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdNTApply.TabIndex = 396
        Me.cmdNTApply.Text = "Apply"
        '
        'PictureBox44
        '
        Me.PictureBox44.BackgroundImage = CType(resources.GetObject("PictureBox44.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox44.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox44.Location = New System.Drawing.Point(109, 94)
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox44.TabIndex = 269
        Me.PictureBox44.TabStop = False
        '
        'PictureBox43
        '
        Me.PictureBox43.BackgroundImage = CType(resources.GetObject("PictureBox43.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox43.Location = New System.Drawing.Point(109, 73)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox43.TabIndex = 268
        Me.PictureBox43.TabStop = False
        '
        'PictureBox42
        '
        Me.PictureBox42.BackgroundImage = CType(resources.GetObject("PictureBox42.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox42.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox42.Location = New System.Drawing.Point(109, 51)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox42.TabIndex = 267
        Me.PictureBox42.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox6.Location = New System.Drawing.Point(109, 29)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.TabIndex = 266
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox7.Location = New System.Drawing.Point(109, 7)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox7.TabIndex = 265
        Me.PictureBox7.TabStop = False
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.BackColor = System.Drawing.Color.Transparent
        Me.Label211.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label211.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label211.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label211.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label211.Location = New System.Drawing.Point(10, 133)
        Me.Label211.Name = "Label211"
        Me.Label211.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label211.Size = New System.Drawing.Size(46, 13)
        Me.Label211.TabIndex = 263
        Me.Label211.Text = "Depth:"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label110.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(10, 161)
        Me.Label110.Name = "Label110"
        Me.Label110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label110.Size = New System.Drawing.Size(44, 13)
        Me.Label110.TabIndex = 262
        Me.Label110.Text = "Width:"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Label121.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label121.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label121.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label121.Location = New System.Drawing.Point(10, 189)
        Me.Label121.Name = "Label121"
        Me.Label121.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label121.Size = New System.Drawing.Size(61, 13)
        Me.Label121.TabIndex = 261
        Me.Label121.Text = "Distance:"
        '
        'txtNTDepth
        '
        Me.txtNTDepth.CharacterOnly = False
        Me.txtNTDepth.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNTDepth.EnterKey = False
        Me.txtNTDepth.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNTDepth.Location = New System.Drawing.Point(79, 133)
        Me.txtNTDepth.Mandatory = False
        Me.txtNTDepth.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNTDepth.Name = "txtNTDepth"
        Me.txtNTDepth.NumericOnly = True
        Me.txtNTDepth.ReplaceApostrophe = False
        Me.txtNTDepth.ReplaceChar = False
        Me.txtNTDepth.SelectAllText = False
        Me.txtNTDepth.Size = New System.Drawing.Size(44, 21)
        Me.txtNTDepth.TabIndex = 258
        Me.txtNTDepth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNTWidth
        '
        Me.txtNTWidth.CharacterOnly = False
        Me.txtNTWidth.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNTWidth.EnterKey = False
        Me.txtNTWidth.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNTWidth.Location = New System.Drawing.Point(79, 157)
        Me.txtNTWidth.Mandatory = False
        Me.txtNTWidth.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNTWidth.Name = "txtNTWidth"
        Me.txtNTWidth.NumericOnly = True
        Me.txtNTWidth.ReplaceApostrophe = False
        Me.txtNTWidth.ReplaceChar = False
        Me.txtNTWidth.SelectAllText = False
        Me.txtNTWidth.Size = New System.Drawing.Size(44, 21)
        Me.txtNTWidth.TabIndex = 259
        Me.txtNTWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNTDist
        '
        Me.txtNTDist.CharacterOnly = False
        Me.txtNTDist.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNTDist.EnterKey = False
        Me.txtNTDist.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNTDist.Location = New System.Drawing.Point(79, 183)
        Me.txtNTDist.Mandatory = False
        Me.txtNTDist.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNTDist.Name = "txtNTDist"
        Me.txtNTDist.NumericOnly = True
        Me.txtNTDist.ReplaceApostrophe = False
        Me.txtNTDist.ReplaceChar = False
        Me.txtNTDist.SelectAllText = False
        Me.txtNTDist.Size = New System.Drawing.Size(44, 21)
        Me.txtNTDist.TabIndex = 260
        Me.txtNTDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(10, 121)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl4.TabIndex = 116
        '
        'optNT4
        '
        Me.optNT4.Location = New System.Drawing.Point(8, 92)
        Me.optNT4.Name = "optNT4"
        Me.optNT4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT4.Properties.Appearance.Options.UseFont = True
        Me.optNT4.Properties.Caption = "Castle Notch"
        Me.optNT4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optNT4.Properties.RadioGroupIndex = 1
        Me.optNT4.Size = New System.Drawing.Size(95, 20)
        Me.optNT4.TabIndex = 115
        Me.optNT4.TabStop = False
        Me.optNT4.Tag = "4"
        '
        'optNT3
        '
        Me.optNT3.Location = New System.Drawing.Point(8, 71)
        Me.optNT3.Name = "optNT3"
        Me.optNT3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT3.Properties.Appearance.Options.UseFont = True
        Me.optNT3.Properties.Caption = "V Notch"
        Me.optNT3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optNT3.Properties.RadioGroupIndex = 1
        Me.optNT3.Size = New System.Drawing.Size(76, 20)
        Me.optNT3.TabIndex = 114
        Me.optNT3.TabStop = False
        Me.optNT3.Tag = "3"
        '
        'optNT2
        '
        Me.optNT2.Location = New System.Drawing.Point(8, 50)
        Me.optNT2.Name = "optNT2"
        Me.optNT2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT2.Properties.Appearance.Options.UseFont = True
        Me.optNT2.Properties.Caption = "U Notch"
        Me.optNT2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optNT2.Properties.RadioGroupIndex = 1
        Me.optNT2.Size = New System.Drawing.Size(76, 20)
        Me.optNT2.TabIndex = 113
        Me.optNT2.TabStop = False
        Me.optNT2.Tag = "2"
        '
        'optNT1
        '
        Me.optNT1.Location = New System.Drawing.Point(8, 28)
        Me.optNT1.Name = "optNT1"
        Me.optNT1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT1.Properties.Appearance.Options.UseFont = True
        Me.optNT1.Properties.Caption = "T Notch"
        Me.optNT1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optNT1.Properties.RadioGroupIndex = 1
        Me.optNT1.Size = New System.Drawing.Size(65, 20)
        Me.optNT1.TabIndex = 112
        Me.optNT1.TabStop = False
        Me.optNT1.Tag = "1"
        '
        'optNT0
        '
        Me.optNT0.Location = New System.Drawing.Point(8, 5)
        Me.optNT0.Name = "optNT0"
        Me.optNT0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT0.Properties.Appearance.Options.UseFont = True
        Me.optNT0.Properties.Caption = "Slit Notch"
        Me.optNT0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optNT0.Properties.RadioGroupIndex = 1
        Me.optNT0.Size = New System.Drawing.Size(76, 20)
        Me.optNT0.TabIndex = 111
        Me.optNT0.TabStop = False
        Me.optNT0.Tag = "0"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(10, 214)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl3.TabIndex = 110
        '
        'fraRC
        '
        Me.fraRC.Appearance.BackColor = System.Drawing.Color.White
        Me.fraRC.Appearance.Options.UseBackColor = True
        Me.fraRC.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraRC.AppearanceCaption.Options.UseFont = True
        Me.fraRC.Controls.Add(Me.XtraScrollableControl14)
        Me.fraRC.Location = New System.Drawing.Point(311, 4)
        Me.fraRC.Name = "fraRC"
        Me.fraRC.Size = New System.Drawing.Size(152, 168)
        Me.fraRC.TabIndex = 176
        Me.fraRC.Text = "Radial Copy"
        '
        'XtraScrollableControl14
        '
        Me.XtraScrollableControl14.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl14.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl14.Controls.Add(Me.cmdRCApply)
        Me.XtraScrollableControl14.Controls.Add(Me.Label60)
        Me.XtraScrollableControl14.Controls.Add(Me.Label59)
        Me.XtraScrollableControl14.Controls.Add(Me.txtRCDeg)
        Me.XtraScrollableControl14.Controls.Add(Me.txtRCCopies)
        Me.XtraScrollableControl14.Controls.Add(Me.LabelControl17)
        Me.XtraScrollableControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl14.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl14.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl14.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl14.Name = "XtraScrollableControl14"
        Me.XtraScrollableControl14.Size = New System.Drawing.Size(148, 144)
        Me.XtraScrollableControl14.TabIndex = 0
        '
        'cmdRCApply
        '
        Me.cmdRCApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdRCApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRCApply.Appearance.Options.UseBackColor = True
        Me.cmdRCApply.Appearance.Options.UseFont = True
        Me.cmdRCApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdRCApply.ImageOptions.Image = CType(resources.GetObject("cmdRCApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdRCApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdRCApply.Location = New System.Drawing.Point(30, 94)
        Me.cmdRCApply.Name = "cmdRCApply"
        Me.cmdRCApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdRCApply.TabIndex = 396
        Me.cmdRCApply.Text = "Apply"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label60.Location = New System.Drawing.Point(8, 48)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(81, 13)
        Me.Label60.TabIndex = 114
        Me.Label60.Text = "Num Copies:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label59.Location = New System.Drawing.Point(8, 16)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(77, 13)
        Me.Label59.TabIndex = 113
        Me.Label59.Text = "Span Angle:"
        '
        'txtRCDeg
        '
        Me.txtRCDeg.CharacterOnly = False
        Me.txtRCDeg.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRCDeg.EnterKey = False
        Me.txtRCDeg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRCDeg.Location = New System.Drawing.Point(95, 13)
        Me.txtRCDeg.Mandatory = False
        Me.txtRCDeg.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRCDeg.Name = "txtRCDeg"
        Me.txtRCDeg.NumericOnly = True
        Me.txtRCDeg.ReplaceApostrophe = False
        Me.txtRCDeg.ReplaceChar = False
        Me.txtRCDeg.SelectAllText = False
        Me.txtRCDeg.Size = New System.Drawing.Size(40, 21)
        Me.txtRCDeg.TabIndex = 112
        Me.txtRCDeg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRCCopies
        '
        Me.txtRCCopies.CharacterOnly = False
        Me.txtRCCopies.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRCCopies.EnterKey = False
        Me.txtRCCopies.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRCCopies.Location = New System.Drawing.Point(95, 42)
        Me.txtRCCopies.Mandatory = False
        Me.txtRCCopies.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRCCopies.Name = "txtRCCopies"
        Me.txtRCCopies.NumericOnly = True
        Me.txtRCCopies.ReplaceApostrophe = False
        Me.txtRCCopies.ReplaceChar = False
        Me.txtRCCopies.SelectAllText = False
        Me.txtRCCopies.Size = New System.Drawing.Size(40, 21)
        Me.txtRCCopies.TabIndex = 111
        Me.txtRCCopies.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl17.Appearance.Options.UseBackColor = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(14, 78)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl17.TabIndex = 110
        '
        'fraCH
        '
        Me.fraCH.Appearance.BackColor = System.Drawing.Color.White
        Me.fraCH.Appearance.Options.UseBackColor = True
        Me.fraCH.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraCH.AppearanceCaption.Options.UseFont = True
        Me.fraCH.Controls.Add(Me.XtraScrollableControl12)
        Me.fraCH.Location = New System.Drawing.Point(1105, 624)
        Me.fraCH.Name = "fraCH"
        Me.fraCH.Size = New System.Drawing.Size(350, 316)
        Me.fraCH.TabIndex = 174
        Me.fraCH.Text = "Change Object Properties"
        Me.fraCH.Visible = False
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl12.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl12.Controls.Add(Me.btnCHApply)
        Me.XtraScrollableControl12.Controls.Add(Me.cboCHStyle)
        Me.XtraScrollableControl12.Controls.Add(Me.cboCHColorEdit)
        Me.XtraScrollableControl12.Controls.Add(Me.Label49)
        Me.XtraScrollableControl12.Controls.Add(Me.chkCHWidth)
        Me.XtraScrollableControl12.Controls.Add(Me.chkCHStyle)
        Me.XtraScrollableControl12.Controls.Add(Me.chkCHColor)
        Me.XtraScrollableControl12.Controls.Add(Me.chbtnCHWidth4)
        Me.XtraScrollableControl12.Controls.Add(Me.chbtnCHWidth3)
        Me.XtraScrollableControl12.Controls.Add(Me.chbtnCHWidth2)
        Me.XtraScrollableControl12.Controls.Add(Me.chbtnCHWidth1)
        Me.XtraScrollableControl12.Controls.Add(Me.chbtnCHWidth0)
        Me.XtraScrollableControl12.Controls.Add(Me.Label18)
        Me.XtraScrollableControl12.Controls.Add(Me.Label7)
        Me.XtraScrollableControl12.Controls.Add(Me.LabelControl25)
        Me.XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl12.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(346, 292)
        Me.XtraScrollableControl12.TabIndex = 0
        '
        'btnCHApply
        '
        Me.btnCHApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnCHApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCHApply.Appearance.Options.UseBackColor = True
        Me.btnCHApply.Appearance.Options.UseFont = True
        Me.btnCHApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnCHApply.ImageOptions.Image = CType(resources.GetObject("btnCHApply.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCHApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCHApply.Location = New System.Drawing.Point(142, 237)
        Me.btnCHApply.Name = "btnCHApply"
        Me.btnCHApply.Size = New System.Drawing.Size(85, 40)
        Me.btnCHApply.TabIndex = 396
        Me.btnCHApply.Text = "Apply"
        '
        'cboCHStyle
        '
        Me.cboCHStyle.Enabled = False
        Me.cboCHStyle.Location = New System.Drawing.Point(21, 107)
        Me.cboCHStyle.Name = "cboCHStyle"
        Me.cboCHStyle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCHStyle.Size = New System.Drawing.Size(183, 20)
        Me.cboCHStyle.TabIndex = 310
        '
        'cboCHColorEdit
        '
        Me.cboCHColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboCHColorEdit.Enabled = False
        Me.cboCHColorEdit.Location = New System.Drawing.Point(21, 49)
        Me.cboCHColorEdit.Name = "cboCHColorEdit"
        Me.cboCHColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCHColorEdit.Size = New System.Drawing.Size(183, 20)
        Me.cboCHColorEdit.TabIndex = 291
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(20, 20)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(84, 13)
        Me.Label49.TabIndex = 289
        Me.Label49.Text = "Object Color:"
        '
        'chkCHWidth
        '
        Me.chkCHWidth.Location = New System.Drawing.Point(223, 170)
        Me.chkCHWidth.Name = "chkCHWidth"
        Me.chkCHWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCHWidth.Properties.Appearance.Options.UseFont = True
        Me.chkCHWidth.Properties.Caption = "Change Width"
        Me.chkCHWidth.Size = New System.Drawing.Size(106, 20)
        Me.chkCHWidth.TabIndex = 284
        '
        'chkCHStyle
        '
        Me.chkCHStyle.Location = New System.Drawing.Point(223, 106)
        Me.chkCHStyle.Name = "chkCHStyle"
        Me.chkCHStyle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCHStyle.Properties.Appearance.Options.UseFont = True
        Me.chkCHStyle.Properties.Caption = "Change Style"
        Me.chkCHStyle.Size = New System.Drawing.Size(101, 20)
        Me.chkCHStyle.TabIndex = 283
        '
        'chkCHColor
        '
        Me.chkCHColor.Location = New System.Drawing.Point(223, 48)
        Me.chkCHColor.Name = "chkCHColor"
        Me.chkCHColor.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCHColor.Properties.Appearance.Options.UseFont = True
        Me.chkCHColor.Properties.Caption = "Change Color"
        Me.chkCHColor.Size = New System.Drawing.Size(103, 20)
        Me.chkCHColor.TabIndex = 282
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(22, 140)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(85, 13)
        Me.Label18.TabIndex = 271
        Me.Label18.Text = "Object Width:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(21, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 270
        Me.Label7.Text = "Object Style:"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Location = New System.Drawing.Point(32, 220)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(275, 2)
        Me.LabelControl25.TabIndex = 269
        '
        'fraFD
        '
        Me.fraFD.Appearance.BackColor = System.Drawing.Color.White
        Me.fraFD.Appearance.Options.UseBackColor = True
        Me.fraFD.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraFD.AppearanceCaption.Options.UseFont = True
        Me.fraFD.Controls.Add(Me.XtraScrollableControl13)
        Me.fraFD.Location = New System.Drawing.Point(158, 171)
        Me.fraFD.Name = "fraFD"
        Me.fraFD.Size = New System.Drawing.Size(142, 322)
        Me.fraFD.TabIndex = 182
        Me.fraFD.Text = "Fold Out"
        Me.fraFD.Visible = False
        '
        'XtraScrollableControl13
        '
        Me.XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl13.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl13.Controls.Add(Me.cmdFDApply)
        Me.XtraScrollableControl13.Controls.Add(Me.Label82)
        Me.XtraScrollableControl13.Controls.Add(Me.Label42)
        Me.XtraScrollableControl13.Controls.Add(Me.Label41)
        Me.XtraScrollableControl13.Controls.Add(Me.Label30)
        Me.XtraScrollableControl13.Controls.Add(Me.optFD2)
        Me.XtraScrollableControl13.Controls.Add(Me.optFD1)
        Me.XtraScrollableControl13.Controls.Add(Me.optFD3)
        Me.XtraScrollableControl13.Controls.Add(Me.optFD0)
        Me.XtraScrollableControl13.Controls.Add(Me.Label99)
        Me.XtraScrollableControl13.Controls.Add(Me.lblFDUnits)
        Me.XtraScrollableControl13.Controls.Add(Me.txtFD)
        Me.XtraScrollableControl13.Controls.Add(Me.LabelControl16)
        Me.XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl13.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl13.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        Me.XtraScrollableControl13.Size = New System.Drawing.Size(138, 298)
        Me.XtraScrollableControl13.TabIndex = 0
        '
        'cmdFDApply
        '
        Me.cmdFDApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdFDApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFDApply.Appearance.Options.UseBackColor = True
        Me.cmdFDApply.Appearance.Options.UseFont = True
        Me.cmdFDApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdFDApply.ImageOptions.Image = CType(resources.GetObject("cmdFDApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdFDApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdFDApply.Location = New System.Drawing.Point(26, 241)
        Me.cmdFDApply.Name = "cmdFDApply"
        Me.cmdFDApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdFDApply.TabIndex = 396
        Me.cmdFDApply.Text = "Apply"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(65, 189)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(55, 13)
        Me.Label82.TabIndex = 285
        Me.Label82.Text = "Fold Left"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(65, 154)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(63, 13)
        Me.Label42.TabIndex = 284
        Me.Label42.Text = "Fold Right"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(67, 114)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(66, 13)
        Me.Label41.TabIndex = 283
        Me.Label41.Text = "Fold Down"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(67, 75)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(49, 13)
        Me.Label30.TabIndex = 282
        Me.Label30.Text = "Fold Up"
        '
        'optFD2
        '
        Me.optFD2.GroupIndex = 8
        Me.optFD2.ImageOptions.Image = CType(resources.GetObject("optFD2.ImageOptions.Image"), System.Drawing.Image)
        Me.optFD2.Location = New System.Drawing.Point(22, 142)
        Me.optFD2.Name = "optFD2"
        Me.optFD2.Size = New System.Drawing.Size(32, 32)
        Me.optFD2.TabIndex = 281
        Me.optFD2.TabStop = False
        Me.optFD2.Tag = "2"
        '
        'optFD1
        '
        Me.optFD1.GroupIndex = 8
        Me.optFD1.ImageOptions.Image = CType(resources.GetObject("optFD1.ImageOptions.Image"), System.Drawing.Image)
        Me.optFD1.Location = New System.Drawing.Point(22, 104)
        Me.optFD1.Name = "optFD1"
        Me.optFD1.Size = New System.Drawing.Size(32, 32)
        Me.optFD1.TabIndex = 280
        Me.optFD1.TabStop = False
        Me.optFD1.Tag = "1"
        '
        'optFD3
        '
        Me.optFD3.GroupIndex = 8
        Me.optFD3.ImageOptions.Image = CType(resources.GetObject("optFD3.ImageOptions.Image"), System.Drawing.Image)
        Me.optFD3.Location = New System.Drawing.Point(22, 180)
        Me.optFD3.Name = "optFD3"
        Me.optFD3.Size = New System.Drawing.Size(32, 32)
        Me.optFD3.TabIndex = 279
        Me.optFD3.TabStop = False
        Me.optFD3.Tag = "3"
        '
        'optFD0
        '
        Me.optFD0.GroupIndex = 8
        Me.optFD0.ImageOptions.Image = CType(resources.GetObject("optFD0.ImageOptions.Image"), System.Drawing.Image)
        Me.optFD0.Location = New System.Drawing.Point(22, 66)
        Me.optFD0.Name = "optFD0"
        Me.optFD0.Size = New System.Drawing.Size(32, 32)
        Me.optFD0.TabIndex = 278
        Me.optFD0.TabStop = False
        Me.optFD0.Tag = "0"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(11, 9)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(56, 13)
        Me.Label99.TabIndex = 277
        Me.Label99.Text = "Distance"
        '
        'lblFDUnits
        '
        Me.lblFDUnits.AutoSize = True
        Me.lblFDUnits.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFDUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFDUnits.Location = New System.Drawing.Point(85, 32)
        Me.lblFDUnits.Name = "lblFDUnits"
        Me.lblFDUnits.Size = New System.Drawing.Size(23, 13)
        Me.lblFDUnits.TabIndex = 276
        Me.lblFDUnits.Text = "ins"
        '
        'txtFD
        '
        Me.txtFD.CharacterOnly = False
        Me.txtFD.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFD.EnterKey = False
        Me.txtFD.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFD.Location = New System.Drawing.Point(39, 30)
        Me.txtFD.Mandatory = False
        Me.txtFD.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFD.Name = "txtFD"
        Me.txtFD.NumericOnly = True
        Me.txtFD.ReplaceApostrophe = False
        Me.txtFD.ReplaceChar = False
        Me.txtFD.SelectAllText = False
        Me.txtFD.Size = New System.Drawing.Size(40, 21)
        Me.txtFD.TabIndex = 275
        Me.txtFD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl16.Appearance.Options.UseBackColor = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Location = New System.Drawing.Point(10, 230)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl16.TabIndex = 110
        '
        'fraRA
        '
        Me.fraRA.Appearance.BackColor = System.Drawing.Color.White
        Me.fraRA.Appearance.Options.UseBackColor = True
        Me.fraRA.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraRA.AppearanceCaption.Options.UseFont = True
        Me.fraRA.Controls.Add(Me.XtraScrollableControl28)
        Me.fraRA.Location = New System.Drawing.Point(8, 388)
        Me.fraRA.Name = "fraRA"
        Me.fraRA.Size = New System.Drawing.Size(142, 364)
        Me.fraRA.TabIndex = 185
        Me.fraRA.Text = "Rotate by Angle"
        Me.fraRA.Visible = False
        '
        'XtraScrollableControl28
        '
        Me.XtraScrollableControl28.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl28.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl28.Controls.Add(Me.cmdRAApply)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA6)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA5)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA3)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA4)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA2)
        Me.XtraScrollableControl28.Controls.Add(Me.txtRA)
        Me.XtraScrollableControl28.Controls.Add(Me.Label4)
        Me.XtraScrollableControl28.Controls.Add(Me.Label3)
        Me.XtraScrollableControl28.Controls.Add(Me.PictureBox51)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA1)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA0)
        Me.XtraScrollableControl28.Controls.Add(Me.LabelControl31)
        Me.XtraScrollableControl28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl28.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl28.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl28.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl28.Name = "XtraScrollableControl28"
        Me.XtraScrollableControl28.Size = New System.Drawing.Size(138, 340)
        Me.XtraScrollableControl28.TabIndex = 0
        '
        'cmdRAApply
        '
        Me.cmdRAApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdRAApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRAApply.Appearance.Options.UseBackColor = True
        Me.cmdRAApply.Appearance.Options.UseFont = True
        Me.cmdRAApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdRAApply.ImageOptions.Image = CType(resources.GetObject("cmdRAApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdRAApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdRAApply.Location = New System.Drawing.Point(29, 293)
        Me.cmdRAApply.Name = "cmdRAApply"
        Me.cmdRAApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdRAApply.TabIndex = 396
        Me.cmdRAApply.Text = "Apply"
        '
        'optRA6
        '
        Me.optRA6.Location = New System.Drawing.Point(18, 204)
        Me.optRA6.Name = "optRA6"
        Me.optRA6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA6.Properties.Appearance.Options.UseFont = True
        Me.optRA6.Properties.Caption = "-45 degrees"
        Me.optRA6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRA6.Properties.RadioGroupIndex = 1
        Me.optRA6.Size = New System.Drawing.Size(106, 20)
        Me.optRA6.TabIndex = 121
        Me.optRA6.TabStop = False
        Me.optRA6.Tag = "6"
        '
        'optRA5
        '
        Me.optRA5.Location = New System.Drawing.Point(18, 184)
        Me.optRA5.Name = "optRA5"
        Me.optRA5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA5.Properties.Appearance.Options.UseFont = True
        Me.optRA5.Properties.Caption = "-90 degrees"
        Me.optRA5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRA5.Properties.RadioGroupIndex = 1
        Me.optRA5.Size = New System.Drawing.Size(106, 20)
        Me.optRA5.TabIndex = 120
        Me.optRA5.TabStop = False
        Me.optRA5.Tag = "5"
        '
        'optRA3
        '
        Me.optRA3.Location = New System.Drawing.Point(18, 145)
        Me.optRA3.Name = "optRA3"
        Me.optRA3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA3.Properties.Appearance.Options.UseFont = True
        Me.optRA3.Properties.Caption = "180 degrees"
        Me.optRA3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRA3.Properties.RadioGroupIndex = 1
        Me.optRA3.Size = New System.Drawing.Size(89, 20)
        Me.optRA3.TabIndex = 119
        Me.optRA3.TabStop = False
        Me.optRA3.Tag = "3"
        '
        'optRA4
        '
        Me.optRA4.Location = New System.Drawing.Point(18, 164)
        Me.optRA4.Name = "optRA4"
        Me.optRA4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA4.Properties.Appearance.Options.UseFont = True
        Me.optRA4.Properties.Caption = "-135 degrees"
        Me.optRA4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRA4.Properties.RadioGroupIndex = 1
        Me.optRA4.Size = New System.Drawing.Size(106, 20)
        Me.optRA4.TabIndex = 118
        Me.optRA4.TabStop = False
        Me.optRA4.Tag = "4"
        '
        'optRA2
        '
        Me.optRA2.Location = New System.Drawing.Point(18, 125)
        Me.optRA2.Name = "optRA2"
        Me.optRA2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA2.Properties.Appearance.Options.UseFont = True
        Me.optRA2.Properties.Caption = "135 degrees"
        Me.optRA2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRA2.Properties.RadioGroupIndex = 1
        Me.optRA2.Size = New System.Drawing.Size(89, 20)
        Me.optRA2.TabIndex = 117
        Me.optRA2.TabStop = False
        Me.optRA2.Tag = "2"
        '
        'txtRA
        '
        Me.txtRA.CharacterOnly = False
        Me.txtRA.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRA.EnterKey = False
        Me.txtRA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRA.Location = New System.Drawing.Point(25, 250)
        Me.txtRA.Mandatory = False
        Me.txtRA.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRA.Name = "txtRA"
        Me.txtRA.NumericOnly = True
        Me.txtRA.ReplaceApostrophe = False
        Me.txtRA.ReplaceChar = False
        Me.txtRA.SelectAllText = False
        Me.txtRA.Size = New System.Drawing.Size(46, 21)
        Me.txtRA.TabIndex = 116
        Me.txtRA.Text = "0"
        Me.txtRA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(47, 228)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 115
        Me.Label4.Text = "OR"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(77, 253)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 114
        Me.Label3.Text = "Deg."
        '
        'PictureBox51
        '
        Me.PictureBox51.Image = CType(resources.GetObject("PictureBox51.Image"), System.Drawing.Image)
        Me.PictureBox51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox51.Location = New System.Drawing.Point(25, 9)
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.Size = New System.Drawing.Size(85, 62)
        Me.PictureBox51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox51.TabIndex = 113
        Me.PictureBox51.TabStop = False
        '
        'optRA1
        '
        Me.optRA1.Location = New System.Drawing.Point(18, 104)
        Me.optRA1.Name = "optRA1"
        Me.optRA1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA1.Properties.Appearance.Options.UseFont = True
        Me.optRA1.Properties.Caption = "90 degrees"
        Me.optRA1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRA1.Properties.RadioGroupIndex = 1
    End Sub
#Enable Warning IDE1006
#End Region

End Class
