Partial Class frmPants
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        cmbCuffWidth.Properties.Appearance.Options.UseFont = True
        cmbCuffWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCuffWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCuffWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCuffWidth.Size = New System.Drawing.Size(63, 24)
        cmbCuffWidth.TabIndex = 81
        LabelControl53.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl53.Appearance.Options.UseFont = True
        LabelControl53.Location = New System.Drawing.Point(10, 19)
        LabelControl53.Name = "LabelControl53"
        LabelControl53.Size = New System.Drawing.Size(84, 18)
        LabelControl53.TabIndex = 80
        LabelControl53.Text = "Cuff Width:"
        cmbGodetWidth.Enabled = False
        cmbGodetWidth.Location = New System.Drawing.Point(117, 118)
        cmbGodetWidth.Name = "cmbGodetWidth"
        cmbGodetWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbGodetWidth.Properties.Appearance.Options.UseFont = True
        cmbGodetWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbGodetWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbGodetWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbGodetWidth.Size = New System.Drawing.Size(63, 24)
        cmbGodetWidth.TabIndex = 79
        cmbGodetHeight.Enabled = False
        cmbGodetHeight.Location = New System.Drawing.Point(117, 92)
        cmbGodetHeight.Name = "cmbGodetHeight"
        cmbGodetHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbGodetHeight.Properties.Appearance.Options.UseFont = True
        cmbGodetHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbGodetHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbGodetHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbGodetHeight.Size = New System.Drawing.Size(63, 24)
        cmbGodetHeight.TabIndex = 78
        cmbRuffleGathers.Enabled = False
        cmbRuffleGathers.Location = New System.Drawing.Point(117, 67)
        cmbRuffleGathers.Name = "cmbRuffleGathers"
        cmbRuffleGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbRuffleGathers.Properties.Appearance.Options.UseFont = True
        cmbRuffleGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbRuffleGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbRuffleGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbRuffleGathers.Size = New System.Drawing.Size(63, 24)
        cmbRuffleGathers.TabIndex = 77
        LabelControl51.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl51.Appearance.Options.UseFont = True
        LabelControl51.Location = New System.Drawing.Point(10, 122)
        LabelControl51.Name = "LabelControl51"
        LabelControl51.Size = New System.Drawing.Size(100, 18)
        LabelControl51.TabIndex = 76
        LabelControl51.Text = "Godet Width:"
        LabelControl52.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl52.Appearance.Options.UseFont = True
        LabelControl52.Location = New System.Drawing.Point(10, 96)
        LabelControl52.Name = "LabelControl52"
        LabelControl52.Size = New System.Drawing.Size(105, 18)
        LabelControl52.TabIndex = 75
        LabelControl52.Text = "Godet Height:"
        LabelControl54.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl54.Appearance.Options.UseFont = True
        LabelControl54.Location = New System.Drawing.Point(9, 71)
        LabelControl54.Name = "LabelControl54"
        LabelControl54.Size = New System.Drawing.Size(130, 18)
        LabelControl54.TabIndex = 74
        LabelControl54.Text = "Hemline Gathers:"
        LabelControl55.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl55.Appearance.Options.UseFont = True
        LabelControl55.Location = New System.Drawing.Point(9, 45)
        LabelControl55.Name = "LabelControl55"
        LabelControl55.Size = New System.Drawing.Size(113, 18)
        LabelControl55.TabIndex = 73
        LabelControl55.Text = "Hemline Width:"
        cmbFlounceWidth.Enabled = False
        cmbFlounceWidth.Location = New System.Drawing.Point(117, 41)
        cmbFlounceWidth.Name = "cmbFlounceWidth"
        cmbFlounceWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFlounceWidth.Properties.Appearance.Options.UseFont = True
        cmbFlounceWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFlounceWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFlounceWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFlounceWidth.Size = New System.Drawing.Size(63, 24)
        cmbFlounceWidth.TabIndex = 72
        picFront.ImeMode = System.Windows.Forms.ImeMode.NoControl
        picFront.Location = New System.Drawing.Point(100, 665)
        picFront.Name = "picFront"
        picFront.Size = New System.Drawing.Size(59, 26)
        picFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        picFront.TabIndex = 125
        picFront.TabStop = False
        picFront.Visible = False
        GroupControl15.Appearance.BackColor = System.Drawing.Color.White
        GroupControl15.Appearance.Options.UseBackColor = True
        GroupControl15.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl15.AppearanceCaption.Options.UseFont = True
        GroupControl15.Controls.Add(Me.XtraScrollableControl12)
        GroupControl15.Location = New System.Drawing.Point(464, 142)
        GroupControl15.Name = "GroupControl15"
        GroupControl15.Size = New System.Drawing.Size(209, 80)
        GroupControl15.TabIndex = 32
        GroupControl15.Text = "Stretch Type"
        XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl12.Appearance.Options.UseBackColor = True
        XtraScrollableControl12.Controls.Add(Me.cmbStretch)
        XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl12.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl12.Name = "XtraScrollableControl12"
        XtraScrollableControl12.Size = New System.Drawing.Size(205, 49)
        XtraScrollableControl12.TabIndex = 0
        cmbStretch.Location = New System.Drawing.Point(17, 9)
        cmbStretch.Name = "cmbStretch"
        cmbStretch.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbStretch.Properties.Appearance.Options.UseFont = True
        cmbStretch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbStretch.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbStretch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbStretch.Size = New System.Drawing.Size(168, 24)
        cmbStretch.TabIndex = 34
        picBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        picBack.Location = New System.Drawing.Point(100, 626)
        picBack.Name = "picBack"
        picBack.Size = New System.Drawing.Size(59, 32)
        picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        picBack.TabIndex = 126
        picBack.TabStop = False
        picBack.Visible = False
        GroupControl36.Appearance.BackColor = System.Drawing.Color.White
        GroupControl36.Appearance.Options.UseBackColor = True
        GroupControl36.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl36.AppearanceCaption.Options.UseFont = True
        GroupControl36.Controls.Add(Me.XtraScrollableControl35)
        GroupControl36.Location = New System.Drawing.Point(235, 609)
        GroupControl36.Name = "GroupControl36"
        GroupControl36.Size = New System.Drawing.Size(195, 97)
        GroupControl36.TabIndex = 31
        GroupControl36.Text = "Gore Length"
        GroupControl36.Visible = False
        XtraScrollableControl35.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl35.Appearance.Options.UseBackColor = True
        XtraScrollableControl35.Controls.Add(Me.cmbBLDartLength)
        XtraScrollableControl35.Controls.Add(Me.cmbFLDartLength)
        XtraScrollableControl35.Controls.Add(Me.LabelControl45)
        XtraScrollableControl35.Controls.Add(Me.LabelControl47)
        XtraScrollableControl35.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl35.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl35.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl35.Name = "XtraScrollableControl35"
        XtraScrollableControl35.Size = New System.Drawing.Size(191, 66)
        XtraScrollableControl35.TabIndex = 0
        cmbBLDartLength.Location = New System.Drawing.Point(114, 39)
        cmbBLDartLength.Name = "cmbBLDartLength"
        cmbBLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBLDartLength.Properties.Appearance.Options.UseFont = True
        cmbBLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBLDartLength.Size = New System.Drawing.Size(63, 24)
        cmbBLDartLength.TabIndex = 32
        cmbFLDartLength.Location = New System.Drawing.Point(114, 13)
        cmbFLDartLength.Name = "cmbFLDartLength"
        cmbFLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFLDartLength.Properties.Appearance.Options.UseFont = True
        cmbFLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFLDartLength.Size = New System.Drawing.Size(63, 24)
        cmbFLDartLength.TabIndex = 30
        LabelControl45.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl45.Appearance.Options.UseFont = True
        LabelControl45.Location = New System.Drawing.Point(10, 42)
        LabelControl45.Name = "LabelControl45"
        LabelControl45.Size = New System.Drawing.Size(43, 18)
        LabelControl45.TabIndex = 26
        LabelControl45.Text = "Back:"
        LabelControl47.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl47.Appearance.Options.UseFont = True
        LabelControl47.Location = New System.Drawing.Point(9, 16)
        LabelControl47.Name = "LabelControl47"
        LabelControl47.Size = New System.Drawing.Size(47, 18)
        LabelControl47.TabIndex = 24
        LabelControl47.Text = "Front:"
        picStylePicFront.Location = New System.Drawing.Point(18, 626)
        picStylePicFront.Name = "picStylePicFront"
        picStylePicFront.Size = New System.Drawing.Size(68, 32)
        picStylePicFront.TabIndex = 123
        picStylePicFront.TabStop = False
        picStylePicFront.Visible = False
        picStylePicBack.Location = New System.Drawing.Point(18, 664)
        picStylePicBack.Name = "picStylePicBack"
        picStylePicBack.Size = New System.Drawing.Size(70, 27)
        picStylePicBack.TabIndex = 124
        picStylePicBack.TabStop = False
        picStylePicBack.Visible = False
        GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        GroupControl4.Appearance.Options.UseBackColor = True
        GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl4.AppearanceCaption.Options.UseFont = True
        GroupControl4.Controls.Add(Me.XtraScrollableControl40)
        GroupControl4.Location = New System.Drawing.Point(464, 229)
        GroupControl4.Name = "GroupControl4"
        GroupControl4.Size = New System.Drawing.Size(211, 98)
        GroupControl4.TabIndex = 28
        GroupControl4.Text = "Gore Position"
        XtraScrollableControl40.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl40.Appearance.Options.UseBackColor = True
        XtraScrollableControl40.Controls.Add(Me.cmbBDartPosition)
        XtraScrollableControl40.Controls.Add(Me.cmbFDartPosition)
        XtraScrollableControl40.Controls.Add(Me.LabelControl63)
        XtraScrollableControl40.Controls.Add(Me.LabelControl75)
        XtraScrollableControl40.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl40.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl40.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl40.Name = "XtraScrollableControl40"
        XtraScrollableControl40.Size = New System.Drawing.Size(207, 67)
        XtraScrollableControl40.TabIndex = 0
        cmbBDartPosition.Enabled = False
        cmbBDartPosition.Location = New System.Drawing.Point(123, 34)
        cmbBDartPosition.Name = "cmbBDartPosition"
        cmbBDartPosition.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBDartPosition.Properties.Appearance.Options.UseFont = True
        cmbBDartPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBDartPosition.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBDartPosition.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBDartPosition.Size = New System.Drawing.Size(73, 24)
        cmbBDartPosition.TabIndex = 35
        cmbFDartPosition.Enabled = False
        cmbFDartPosition.Location = New System.Drawing.Point(123, 9)
        cmbFDartPosition.Name = "cmbFDartPosition"
        cmbFDartPosition.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFDartPosition.Properties.Appearance.Options.UseFont = True
        cmbFDartPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFDartPosition.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFDartPosition.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFDartPosition.Size = New System.Drawing.Size(73, 24)
        cmbFDartPosition.TabIndex = 34
        LabelControl63.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl63.Appearance.Options.UseFont = True
        LabelControl63.Location = New System.Drawing.Point(9, 37)
        LabelControl63.Name = "LabelControl63"
        LabelControl63.Size = New System.Drawing.Size(107, 18)
        LabelControl63.TabIndex = 29
        LabelControl63.Text = "1st Back Gore"
        LabelControl75.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl75.Appearance.Options.UseFont = True
        LabelControl75.Location = New System.Drawing.Point(9, 12)
        LabelControl75.Name = "LabelControl75"
        LabelControl75.Size = New System.Drawing.Size(111, 18)
        LabelControl75.TabIndex = 28
        LabelControl75.Text = "1st Front Gore"
        cmbPleatWidth.Enabled = False
        cmbPleatWidth.Location = New System.Drawing.Point(725, 162)
        cmbPleatWidth.Name = "cmbPleatWidth"
        cmbPleatWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPleatWidth.Properties.Appearance.Options.UseFont = True
        cmbPleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPleatWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPleatWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPleatWidth.Size = New System.Drawing.Size(63, 24)
        cmbPleatWidth.TabIndex = 83
        cmbPleatWidth.Visible = False
        GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        GroupControl3.Appearance.Options.UseBackColor = True
        GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl3.AppearanceCaption.Options.UseFont = True
        GroupControl3.Controls.Add(Me.XtraScrollableControl13)
        GroupControl3.Location = New System.Drawing.Point(235, 11)
        GroupControl3.Name = "GroupControl3"
        GroupControl3.Size = New System.Drawing.Size(211, 475)
        GroupControl3.TabIndex = 25
        GroupControl3.Text = "Settings"
        XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl13.Appearance.Options.UseBackColor = True
        XtraScrollableControl13.Controls.Add(Me.cmbZipperType)
        XtraScrollableControl13.Controls.Add(Me.LabelControl27)
        XtraScrollableControl13.Controls.Add(Me.LabelControl3)
        XtraScrollableControl13.Controls.Add(Me.LabelControl6)
        XtraScrollableControl13.Controls.Add(Me.LabelControl83)
        XtraScrollableControl13.Controls.Add(Me.cmbWaistband)
        XtraScrollableControl13.Controls.Add(Me.cmbHipDepth)
        XtraScrollableControl13.Controls.Add(Me.cmbHemCir)
        XtraScrollableControl13.Controls.Add(Me.LabelControl61)
        XtraScrollableControl13.Controls.Add(Me.LabelControl79)
        XtraScrollableControl13.Controls.Add(Me.LabelControl99)
        XtraScrollableControl13.Controls.Add(Me.LabelControl100)
        XtraScrollableControl13.Controls.Add(Me.cmbHipShape)
        XtraScrollableControl13.Controls.Add(Me.cmbPanelWidth)
        XtraScrollableControl13.Controls.Add(Me.cmbKneeDepth)
        XtraScrollableControl13.Controls.Add(Me.cmbFlare)
        XtraScrollableControl13.Controls.Add(Me.cmbLowWaist)
        XtraScrollableControl13.Controls.Add(Me.LabelControl42)
        XtraScrollableControl13.Controls.Add(Me.LabelControl59)
        XtraScrollableControl13.Controls.Add(Me.cmbLength)
        XtraScrollableControl13.Controls.Add(Me.cmbKneeWidth)
        XtraScrollableControl13.Controls.Add(Me.LabelControl72)
        XtraScrollableControl13.Controls.Add(Me.LabelControl98)
        XtraScrollableControl13.Controls.Add(Me.LabelControl96)
        XtraScrollableControl13.Controls.Add(Me.LabelControl74)
        XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl13.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl13.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl13.Name = "XtraScrollableControl13"
        XtraScrollableControl13.Size = New System.Drawing.Size(207, 444)
        XtraScrollableControl13.TabIndex = 0
        cmbZipperType.EditValue = "Centered"
        cmbZipperType.Location = New System.Drawing.Point(12, 400)
        cmbZipperType.Name = "cmbZipperType"
        cmbZipperType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbZipperType.Properties.Appearance.Options.UseFont = True
        cmbZipperType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbZipperType.Properties.Items.AddRange(New Object() {"Centered", "Lapped", "Invisible", "Separating"})
        cmbZipperType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbZipperType.Size = New System.Drawing.Size(183, 24)
        cmbZipperType.TabIndex = 150
        LabelControl27.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl27.Appearance.Options.UseFont = True
        LabelControl27.Location = New System.Drawing.Point(7, 374)
        LabelControl27.Name = "LabelControl27"
        LabelControl27.Size = New System.Drawing.Size(94, 18)
        LabelControl27.TabIndex = 149
        LabelControl27.Text = "Zipper Type:"
        LabelControl3.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl3.Appearance.Options.UseBackColor = True
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl3.Location = New System.Drawing.Point(27, 359)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New System.Drawing.Size(134, 2)
        LabelControl3.TabIndex = 112
        LabelControl6.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl6.Appearance.Options.UseBackColor = True
        LabelControl6.Appearance.Options.UseFont = True
        LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl6.Location = New System.Drawing.Point(27, 268)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New System.Drawing.Size(134, 2)
        LabelControl6.TabIndex = 112
        LabelControl83.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl83.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl83.Appearance.Options.UseBackColor = True
        LabelControl83.Appearance.Options.UseFont = True
        LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl83.Location = New System.Drawing.Point(27, 158)
        LabelControl83.Name = "LabelControl83"
        LabelControl83.Size = New System.Drawing.Size(134, 2)
        LabelControl83.TabIndex = 112
        cmbWaistband.Location = New System.Drawing.Point(123, 289)
        cmbWaistband.Name = "cmbWaistband"
        cmbWaistband.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbWaistband.Properties.Appearance.Options.UseFont = True
        cmbWaistband.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbWaistband.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbWaistband.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbWaistband.Size = New System.Drawing.Size(72, 24)
        cmbWaistband.TabIndex = 85
        cmbHipDepth.Location = New System.Drawing.Point(124, 64)
        cmbHipDepth.Name = "cmbHipDepth"
        cmbHipDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHipDepth.Properties.Appearance.Options.UseFont = True
        cmbHipDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipDepth.Size = New System.Drawing.Size(71, 24)
        cmbHipDepth.TabIndex = 37
        cmbHemCir.Location = New System.Drawing.Point(123, 205)
        cmbHemCir.Name = "cmbHemCir"
        cmbHemCir.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHemCir.Properties.Appearance.Options.UseFont = True
        cmbHemCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHemCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHemCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHemCir.Size = New System.Drawing.Size(72, 24)
        cmbHemCir.TabIndex = 43
        LabelControl61.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl61.Appearance.Options.UseFont = True
        LabelControl61.Location = New System.Drawing.Point(9, 291)
        LabelControl61.Name = "LabelControl61"
        LabelControl61.Size = New System.Drawing.Size(119, 18)
        LabelControl61.TabIndex = 84
        LabelControl61.Text = "Waistline Width:"
        LabelControl79.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl79.Appearance.Options.UseFont = True
        LabelControl79.Location = New System.Drawing.Point(8, 67)
        LabelControl79.Name = "LabelControl79"
        LabelControl79.Size = New System.Drawing.Size(79, 18)
        LabelControl79.TabIndex = 36
        LabelControl79.Text = "Hip Depth:"
        LabelControl99.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl99.Appearance.Options.UseFont = True
        LabelControl99.Location = New System.Drawing.Point(9, 208)
        LabelControl99.Name = "LabelControl99"
        LabelControl99.Size = New System.Drawing.Size(99, 18)
        LabelControl99.TabIndex = 40
        LabelControl99.Text = "Hem Circum:"
        LabelControl100.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl100.Appearance.Options.UseFont = True
        LabelControl100.Location = New System.Drawing.Point(9, 181)
        LabelControl100.Name = "LabelControl100"
        LabelControl100.Size = New System.Drawing.Size(117, 18)
        LabelControl100.TabIndex = 39
        LabelControl100.Text = "Inseam Length:"
        cmbHipShape.Location = New System.Drawing.Point(124, 38)
        cmbHipShape.Name = "cmbHipShape"
        cmbHipShape.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHipShape.Properties.Appearance.Options.UseFont = True
        cmbHipShape.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipShape.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipShape.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipShape.Size = New System.Drawing.Size(72, 24)
        cmbHipShape.TabIndex = 32
        cmbPanelWidth.Enabled = False
        cmbPanelWidth.Location = New System.Drawing.Point(123, 321)
        cmbPanelWidth.Name = "cmbPanelWidth"
        cmbPanelWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPanelWidth.Properties.Appearance.Options.UseFont = True
        cmbPanelWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPanelWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPanelWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPanelWidth.Size = New System.Drawing.Size(72, 24)
        cmbPanelWidth.TabIndex = 81
        cmbKneeDepth.Location = New System.Drawing.Point(124, 125)
        cmbKneeDepth.Name = "cmbKneeDepth"
        cmbKneeDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbKneeDepth.Properties.Appearance.Options.UseFont = True
        cmbKneeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbKneeDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbKneeDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbKneeDepth.Size = New System.Drawing.Size(72, 24)
        cmbKneeDepth.TabIndex = 45
        cmbFlare.Enabled = False
        cmbFlare.Location = New System.Drawing.Point(123, 231)
        cmbFlare.Name = "cmbFlare"
        cmbFlare.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFlare.Properties.Appearance.Options.UseFont = True
        cmbFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFlare.Size = New System.Drawing.Size(72, 24)
        cmbFlare.TabIndex = 71
        cmbLowWaist.Location = New System.Drawing.Point(124, 12)
        cmbLowWaist.Name = "cmbLowWaist"
        cmbLowWaist.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbLowWaist.Properties.Appearance.Options.UseFont = True
        cmbLowWaist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLowWaist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLowWaist.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLowWaist.Size = New System.Drawing.Size(72, 24)
        cmbLowWaist.TabIndex = 31
        LabelControl42.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl42.Appearance.Options.UseFont = True
        LabelControl42.Location = New System.Drawing.Point(8, 234)
        LabelControl42.Name = "LabelControl42"
        LabelControl42.Size = New System.Drawing.Size(112, 18)
        LabelControl42.TabIndex = 70
        LabelControl42.Text = "Pant Leg Flare:"
        LabelControl59.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl59.Appearance.Options.UseFont = True
        LabelControl59.Location = New System.Drawing.Point(8, 324)
        LabelControl59.Name = "LabelControl59"
        LabelControl59.Size = New System.Drawing.Size(93, 18)
        LabelControl59.TabIndex = 80
        LabelControl59.Text = "Panel Width:"
        cmbLength.Location = New System.Drawing.Point(123, 178)
        cmbLength.Name = "cmbLength"
        cmbLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbLength.Properties.Appearance.Options.UseFont = True
        cmbLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLength.Size = New System.Drawing.Size(72, 24)
        cmbLength.TabIndex = 38
        cmbKneeWidth.Location = New System.Drawing.Point(124, 99)
        cmbKneeWidth.Name = "cmbKneeWidth"
        cmbKneeWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbKneeWidth.Properties.Appearance.Options.UseFont = True
        cmbKneeWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbKneeWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbKneeWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbKneeWidth.Size = New System.Drawing.Size(72, 24)
        cmbKneeWidth.TabIndex = 44
        LabelControl72.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl72.Appearance.Options.UseFont = True
        LabelControl72.Location = New System.Drawing.Point(9, 41)
        LabelControl72.Name = "LabelControl72"
        LabelControl72.Size = New System.Drawing.Size(81, 18)
        LabelControl72.TabIndex = 26
        LabelControl72.Text = "Hip Shape:"
        LabelControl98.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl98.Appearance.Options.UseFont = True
        LabelControl98.Location = New System.Drawing.Point(10, 102)
        LabelControl98.Name = "LabelControl98"
        LabelControl98.Size = New System.Drawing.Size(91, 18)
        LabelControl98.TabIndex = 41
        LabelControl98.Text = "Knee Width:"
        LabelControl96.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl96.Appearance.Options.UseFont = True
        LabelControl96.Location = New System.Drawing.Point(10, 128)
        LabelControl96.Name = "LabelControl96"
        LabelControl96.Size = New System.Drawing.Size(86, 18)
        LabelControl96.TabIndex = 42
        LabelControl96.Text = "Knee Depth"
        LabelControl74.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl74.Appearance.Options.UseFont = True
        LabelControl74.Location = New System.Drawing.Point(8, 15)
        LabelControl74.Name = "LabelControl74"
        LabelControl74.Size = New System.Drawing.Size(86, 18)
        LabelControl74.TabIndex = 25
        LabelControl74.Text = "Pant Waist:"
        GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        GroupControl2.Appearance.Options.UseBackColor = True
        GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl2.AppearanceCaption.Options.UseFont = True
    End Sub
End Class
