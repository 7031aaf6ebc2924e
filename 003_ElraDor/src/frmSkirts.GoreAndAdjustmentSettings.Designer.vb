Partial Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSkirts))
        LabelControl60.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl60.Appearance.Options.UseFont = True
        LabelControl60.Location = New Point(14, 188)
        LabelControl60.Name = "LabelControl60"
        LabelControl60.Size = New Size(90, 18)
        LabelControl60.TabIndex = 88
        LabelControl60.Text = "Pleat Width:"
        LabelControl109.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl109.Appearance.Options.UseFont = True
        LabelControl109.Location = New Point(10, 263)
        LabelControl109.Name = "LabelControl109"
        LabelControl109.Size = New Size(98, 18)
        LabelControl109.TabIndex = 50
        LabelControl109.Text = "Train Length:"
        LabelControl16.Appearance.BackColor = Color.Gainsboro
        LabelControl16.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl16.Appearance.Options.UseBackColor = True
        LabelControl16.Appearance.Options.UseFont = True
        LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl16.Location = New Point(10, 170)
        LabelControl16.Name = "LabelControl16"
        LabelControl16.Size = New Size(175, 2)
        LabelControl16.TabIndex = 45
        LabelControl5.Appearance.BackColor = Color.Gainsboro
        LabelControl5.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl5.Appearance.Options.UseBackColor = True
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl5.Location = New Point(10, 245)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New Size(175, 2)
        LabelControl5.TabIndex = 45
        cmbKickPleat.Enabled = False
        cmbKickPleat.Location = New Point(129, 211)
        cmbKickPleat.Name = "cmbKickPleat"
        cmbKickPleat.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbKickPleat.Properties.Appearance.Options.UseFont = True
        cmbKickPleat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbKickPleat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbKickPleat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbKickPleat.Size = New Size(64, 24)
        cmbKickPleat.TabIndex = 103
        LabelControl15.Appearance.BackColor = Color.Gainsboro
        LabelControl15.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl15.Appearance.Options.UseBackColor = True
        LabelControl15.Appearance.Options.UseFont = True
        LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl15.Location = New Point(8, 90)
        LabelControl15.Name = "LabelControl15"
        LabelControl15.Size = New Size(175, 2)
        LabelControl15.TabIndex = 45
        LabelControl9.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.Location = New Point(15, 214)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New Size(95, 18)
        LabelControl9.TabIndex = 102
        LabelControl9.Text = "Pleat Height:"
        cmbFHemDepth.Enabled = False
        cmbFHemDepth.Location = New Point(129, 58)
        cmbFHemDepth.Name = "cmbFHemDepth"
        cmbFHemDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbFHemDepth.Properties.Appearance.Options.UseFont = True
        cmbFHemDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFHemDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFHemDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFHemDepth.Size = New Size(63, 24)
        cmbFHemDepth.TabIndex = 43
        LabelControl71.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl71.Appearance.Options.UseFont = True
        LabelControl71.Location = New Point(9, 61)
        LabelControl71.Name = "LabelControl71"
        LabelControl71.Size = New Size(142, 18)
        LabelControl71.TabIndex = 41
        LabelControl71.Text = "Hem Shape Depth:"
        cmbGodetWidth.Enabled = False
        cmbGodetWidth.Location = New Point(129, 133)
        cmbGodetWidth.Name = "cmbGodetWidth"
        cmbGodetWidth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbGodetWidth.Properties.Appearance.Options.UseFont = True
        cmbGodetWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbGodetWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbGodetWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbGodetWidth.Size = New Size(63, 24)
        cmbGodetWidth.TabIndex = 33
        cmbGodetHeight.Enabled = False
        cmbGodetHeight.Location = New Point(129, 105)
        cmbGodetHeight.Name = "cmbGodetHeight"
        cmbGodetHeight.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbGodetHeight.Properties.Appearance.Options.UseFont = True
        cmbGodetHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbGodetHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbGodetHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbGodetHeight.Size = New Size(63, 24)
        cmbGodetHeight.TabIndex = 32
        cmbRuffleGathers.Enabled = False
        cmbRuffleGathers.Location = New Point(129, 32)
        cmbRuffleGathers.Name = "cmbRuffleGathers"
        cmbRuffleGathers.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbRuffleGathers.Properties.Appearance.Options.UseFont = True
        cmbRuffleGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbRuffleGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbRuffleGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbRuffleGathers.Size = New Size(63, 24)
        cmbRuffleGathers.TabIndex = 30
        LabelControl51.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl51.Appearance.Options.UseFont = True
        LabelControl51.Location = New Point(9, 136)
        LabelControl51.Name = "LabelControl51"
        LabelControl51.Size = New Size(100, 18)
        LabelControl51.TabIndex = 27
        LabelControl51.Text = "Godet Width:"
        LabelControl52.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl52.Appearance.Options.UseFont = True
        LabelControl52.Location = New Point(9, 108)
        LabelControl52.Name = "LabelControl52"
        LabelControl52.Size = New Size(105, 18)
        LabelControl52.TabIndex = 26
        LabelControl52.Text = "Godet Height:"
        LabelControl54.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl54.Appearance.Options.UseFont = True
        LabelControl54.Location = New Point(8, 35)
        LabelControl54.Name = "LabelControl54"
        LabelControl54.Size = New Size(130, 18)
        LabelControl54.TabIndex = 24
        LabelControl54.Text = "Hemline Gathers:"
        LabelControl55.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl55.Appearance.Options.UseFont = True
        LabelControl55.Location = New Point(8, 9)
        LabelControl55.Name = "LabelControl55"
        LabelControl55.Size = New Size(113, 18)
        LabelControl55.TabIndex = 23
        LabelControl55.Text = "Hemline Width:"
        cmbRuffleWidth.Enabled = False
        cmbRuffleWidth.Location = New Point(129, 6)
        cmbRuffleWidth.Name = "cmbRuffleWidth"
        cmbRuffleWidth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbRuffleWidth.Properties.Appearance.Options.UseFont = True
        cmbRuffleWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbRuffleWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbRuffleWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbRuffleWidth.Size = New Size(63, 24)
        cmbRuffleWidth.TabIndex = 22
        cmbBHemDepth.Enabled = False
        cmbBHemDepth.Location = New Point(133, 274)
        cmbBHemDepth.Name = "cmbBHemDepth"
        cmbBHemDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBHemDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBHemDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBHemDepth.Size = New Size(63, 24)
        cmbBHemDepth.TabIndex = 44
        cmbBHemDepth.Visible = False
        LabelControl72.Location = New Point(13, 277)
        LabelControl72.Name = "LabelControl72"
        LabelControl72.Size = New Size(98, 16)
        LabelControl72.TabIndex = 42
        LabelControl72.Text = "Back Hem Depth:"
        LabelControl72.Visible = False
        optHem3.Location = New Point(655, 436)
        optHem3.Name = "optHem3"
        optHem3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optHem3.Properties.Appearance.Options.UseFont = True
        optHem3.Properties.Caption = "Graduated"
        optHem3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optHem3.Properties.RadioGroupIndex = 1
        optHem3.Size = New Size(103, 22)
        optHem3.TabIndex = 2
        optHem3.TabStop = False
        optHem3.Tag = "3"
        optHem3.Visible = False
        optHem4.Location = New Point(654, 461)
        optHem4.Name = "optHem4"
        optHem4.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optHem4.Properties.Appearance.Options.UseFont = True
        optHem4.Properties.Caption = "Scallops"
        optHem4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optHem4.Properties.RadioGroupIndex = 1
        optHem4.Size = New Size(84, 22)
        optHem4.TabIndex = 6
        optHem4.TabStop = False
        optHem4.Tag = "4"
        optHem4.Visible = False
        optHem5.Location = New Point(744, 461)
        optHem5.Name = "optHem5"
        optHem5.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optHem5.Properties.Appearance.Options.UseFont = True
        optHem5.Properties.Caption = "Points"
        optHem5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optHem5.Properties.RadioGroupIndex = 1
        optHem5.Size = New Size(84, 22)
        optHem5.TabIndex = 7
        optHem5.TabStop = False
        optHem5.Tag = "5"
        optHem5.Visible = False
        XtraTabPage7.AutoScroll = True
        XtraTabPage7.Controls.Add(picFront)
        XtraTabPage7.Controls.Add(GroupControl15)
        XtraTabPage7.Controls.Add(picBack)
        XtraTabPage7.Controls.Add(picStylePicFront)
        XtraTabPage7.Controls.Add(picStylePicBack)
        XtraTabPage7.Controls.Add(GroupControl36)
        XtraTabPage7.Controls.Add(GroupControl7)
        XtraTabPage7.Controls.Add(GroupControl2)
        XtraTabPage7.Controls.Add(GroupControl47)
        XtraTabPage7.Controls.Add(GroupControl44)
        XtraTabPage7.Controls.Add(GroupControl43)
        XtraTabPage7.Controls.Add(GroupControl46)
        XtraTabPage7.Controls.Add(cmbButton)
        XtraTabPage7.ImageOptions.Image = CType(resources.GetObject("XtraTabPage7.ImageOptions.Image"), Image)
        XtraTabPage7.Name = "XtraTabPage7"
        XtraTabPage7.Size = New Size(865, 702)
        XtraTabPage7.Text = "Settings"
        picFront.ImeMode = ImeMode.NoControl
        picFront.Location = New Point(584, 502)
        picFront.Name = "picFront"
        picFront.Size = New Size(80, 40)
        picFront.SizeMode = PictureBoxSizeMode.Zoom
        picFront.TabIndex = 121
        picFront.TabStop = False
        picFront.Visible = False
        GroupControl15.Appearance.BackColor = Color.White
        GroupControl15.Appearance.Options.UseBackColor = True
        GroupControl15.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl15.AppearanceCaption.Options.UseFont = True
        GroupControl15.Controls.Add(XtraScrollableControl19)
        GroupControl15.Location = New Point(419, 271)
        GroupControl15.Name = "GroupControl15"
        GroupControl15.Size = New Size(207, 80)
        GroupControl15.TabIndex = 34
        GroupControl15.Text = "Stretch Type"
        XtraScrollableControl19.Appearance.BackColor = Color.White
        XtraScrollableControl19.Appearance.Options.UseBackColor = True
        XtraScrollableControl19.Controls.Add(cmbStretch)
        XtraScrollableControl19.Dock = DockStyle.Fill
        XtraScrollableControl19.Location = New Point(2, 29)
        XtraScrollableControl19.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl19.Name = "XtraScrollableControl19"
        XtraScrollableControl19.Size = New Size(203, 49)
        XtraScrollableControl19.TabIndex = 0
        cmbStretch.Location = New Point(17, 17)
        cmbStretch.Name = "cmbStretch"
        cmbStretch.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbStretch.Properties.Appearance.Options.UseFont = True
        cmbStretch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbStretch.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbStretch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbStretch.Size = New Size(152, 24)
        cmbStretch.TabIndex = 34
        picBack.ImeMode = ImeMode.NoControl
        picBack.Location = New Point(675, 550)
        picBack.Name = "picBack"
        picBack.Size = New Size(82, 40)
        picBack.SizeMode = PictureBoxSizeMode.Zoom
        picBack.TabIndex = 122
        picBack.TabStop = False
        picBack.Visible = False
        picStylePicFront.Location = New Point(675, 500)
        picStylePicFront.Name = "picStylePicFront"
        picStylePicFront.Size = New Size(82, 44)
        picStylePicFront.TabIndex = 119
        picStylePicFront.TabStop = False
        picStylePicFront.Visible = False
        picStylePicBack.Location = New Point(584, 548)
        picStylePicBack.Name = "picStylePicBack"
        picStylePicBack.Size = New Size(80, 44)
        picStylePicBack.TabIndex = 120
        picStylePicBack.TabStop = False
        picStylePicBack.Visible = False
        GroupControl36.Appearance.BackColor = Color.White
        GroupControl36.Appearance.Options.UseBackColor = True
        GroupControl36.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl36.AppearanceCaption.Options.UseFont = True
        GroupControl36.Controls.Add(XtraScrollableControl35)
        GroupControl36.Location = New Point(21, 244)
        GroupControl36.Name = "GroupControl36"
        GroupControl36.Size = New Size(185, 88)
        GroupControl36.TabIndex = 33
        GroupControl36.Text = "Gore Length"
        XtraScrollableControl35.Appearance.BackColor = Color.White
        XtraScrollableControl35.Appearance.Options.UseBackColor = True
        XtraScrollableControl35.Controls.Add(cmbBLDartLength)
        XtraScrollableControl35.Controls.Add(cmbFLDartLength)
        XtraScrollableControl35.Controls.Add(LabelControl45)
        XtraScrollableControl35.Controls.Add(LabelControl47)
        XtraScrollableControl35.Dock = DockStyle.Fill
        XtraScrollableControl35.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl35.Location = New Point(2, 29)
        XtraScrollableControl35.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl35.Name = "XtraScrollableControl35"
        XtraScrollableControl35.Size = New Size(181, 57)
        XtraScrollableControl35.TabIndex = 0
        cmbBLDartLength.Enabled = False
        cmbBLDartLength.Location = New Point(104, 33)
        cmbBLDartLength.Name = "cmbBLDartLength"
        cmbBLDartLength.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbBLDartLength.Properties.Appearance.Options.UseFont = True
        cmbBLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBLDartLength.Size = New Size(63, 24)
        cmbBLDartLength.TabIndex = 32
        cmbFLDartLength.Enabled = False
        cmbFLDartLength.Location = New Point(104, 7)
        cmbFLDartLength.Name = "cmbFLDartLength"
        cmbFLDartLength.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbFLDartLength.Properties.Appearance.Options.UseFont = True
        cmbFLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFLDartLength.Size = New Size(63, 24)
        cmbFLDartLength.TabIndex = 30
        LabelControl45.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl45.Appearance.Options.UseFont = True
        LabelControl45.Location = New Point(10, 36)
        LabelControl45.Name = "LabelControl45"
        LabelControl45.Size = New Size(43, 18)
        LabelControl45.TabIndex = 26
        LabelControl45.Text = "Back:"
        LabelControl47.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl47.Appearance.Options.UseFont = True
        LabelControl47.Location = New Point(9, 10)
        LabelControl47.Name = "LabelControl47"
        LabelControl47.Size = New Size(47, 18)
        LabelControl47.TabIndex = 24
        LabelControl47.Text = "Front:"
        GroupControl7.Appearance.BackColor = Color.White
        GroupControl7.Appearance.Options.UseBackColor = True
        GroupControl7.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl7.AppearanceCaption.Options.UseFont = True
        GroupControl7.Controls.Add(XtraScrollableControl18)
        GroupControl7.Location = New Point(21, 343)
        GroupControl7.Name = "GroupControl7"
        GroupControl7.Size = New Size(185, 95)
        GroupControl7.TabIndex = 32
        GroupControl7.Text = "Gore Position"
        XtraScrollableControl18.Appearance.BackColor = Color.White
        XtraScrollableControl18.Appearance.Options.UseBackColor = True
        XtraScrollableControl18.Controls.Add(cmbBDartPosition)
        XtraScrollableControl18.Controls.Add(cmbFDartPosition)
        XtraScrollableControl18.Controls.Add(LabelControl7)
        XtraScrollableControl18.Controls.Add(LabelControl75)
        XtraScrollableControl18.Dock = DockStyle.Fill
        XtraScrollableControl18.Location = New Point(2, 29)
        XtraScrollableControl18.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl18.Name = "XtraScrollableControl18"
        XtraScrollableControl18.Size = New Size(181, 64)
        XtraScrollableControl18.TabIndex = 0
        cmbBDartPosition.Enabled = False
        cmbBDartPosition.Location = New Point(104, 37)
        cmbBDartPosition.Name = "cmbBDartPosition"
        cmbBDartPosition.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbBDartPosition.Properties.Appearance.Options.UseFont = True
        cmbBDartPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBDartPosition.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBDartPosition.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBDartPosition.Size = New Size(63, 24)
        cmbBDartPosition.TabIndex = 35
        cmbFDartPosition.Enabled = False
        cmbFDartPosition.Location = New Point(104, 12)
        cmbFDartPosition.Name = "cmbFDartPosition"
        cmbFDartPosition.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbFDartPosition.Properties.Appearance.Options.UseFont = True
        cmbFDartPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFDartPosition.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFDartPosition.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFDartPosition.Size = New Size(63, 24)
        cmbFDartPosition.TabIndex = 34
        LabelControl7.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Location = New Point(9, 37)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New Size(114, 18)
        LabelControl7.TabIndex = 29
        LabelControl7.Text = "1st Back Gore:"
        LabelControl75.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl75.Appearance.Options.UseFont = True
        LabelControl75.Location = New Point(9, 12)
        LabelControl75.Name = "LabelControl75"
        LabelControl75.Size = New Size(118, 18)
        LabelControl75.TabIndex = 28
        LabelControl75.Text = "1st Front Gore:"
        GroupControl2.Appearance.BackColor = Color.White
        GroupControl2.Appearance.Options.UseBackColor = True
        GroupControl2.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl2.AppearanceCaption.Options.UseFont = True
        GroupControl2.Controls.Add(XtraScrollableControl49)
        GroupControl2.Location = New Point(419, 16)
        GroupControl2.Name = "GroupControl2"
        GroupControl2.Size = New Size(207, 242)
        GroupControl2.TabIndex = 20
        GroupControl2.Text = "Adjustments"
        XtraScrollableControl49.Appearance.BackColor = Color.White
        XtraScrollableControl49.Appearance.Options.UseBackColor = True
        XtraScrollableControl49.Controls.Add(LabelControl14)
        XtraScrollableControl49.Controls.Add(LabelControl13)
        XtraScrollableControl49.Controls.Add(cmbHipDepth)
        XtraScrollableControl49.Controls.Add(LabelControl79)
        XtraScrollableControl49.Controls.Add(cmbSsDrop)
        XtraScrollableControl49.Controls.Add(cmbLowWaist)
        XtraScrollableControl49.Controls.Add(cmbCbDrop)
        XtraScrollableControl49.Controls.Add(cmbCfDrop)
        XtraScrollableControl49.Controls.Add(LabelControl74)
        XtraScrollableControl49.Controls.Add(LabelControl80)
        XtraScrollableControl49.Controls.Add(LabelControl86)
        XtraScrollableControl49.Controls.Add(LabelControl87)
        XtraScrollableControl49.Controls.Add(LabelControl88)
        XtraScrollableControl49.Controls.Add(cmbSsMove)
        XtraScrollableControl49.Dock = DockStyle.Fill
        XtraScrollableControl49.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl49.Location = New Point(2, 29)
        XtraScrollableControl49.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl49.Name = "XtraScrollableControl49"
        XtraScrollableControl49.Size = New Size(203, 211)
        XtraScrollableControl49.TabIndex = 0
        LabelControl14.Appearance.BackColor = Color.Gainsboro
        LabelControl14.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl14.Appearance.Options.UseBackColor = True
        LabelControl14.Appearance.Options.UseFont = True
        LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl14.Location = New Point(28, 138)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New Size(134, 2)
        LabelControl14.TabIndex = 113
        LabelControl13.Appearance.BackColor = Color.Gainsboro
        LabelControl13.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl13.Appearance.Options.UseBackColor = True
        LabelControl13.Appearance.Options.UseFont = True
        LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl13.Location = New Point(28, 38)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New Size(134, 2)
        LabelControl13.TabIndex = 112
        cmbHipDepth.Location = New Point(118, 177)
        cmbHipDepth.Name = "cmbHipDepth"
        cmbHipDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbHipDepth.Properties.Appearance.Options.UseFont = True
        cmbHipDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipDepth.Size = New Size(63, 24)
        cmbHipDepth.TabIndex = 37
        LabelControl79.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl79.Appearance.Options.UseFont = True
        LabelControl79.Location = New Point(10, 180)
        LabelControl79.Name = "LabelControl79"
        LabelControl79.Size = New Size(79, 18)
        LabelControl79.TabIndex = 36
        LabelControl79.Text = "Hip Depth:"
        cmbSsDrop.Location = New Point(119, 104)
        cmbSsDrop.Name = "cmbSsDrop"
        cmbSsDrop.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSsDrop.Properties.Appearance.Options.UseFont = True
        cmbSsDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSsDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSsDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSsDrop.Size = New Size(63, 24)
        cmbSsDrop.TabIndex = 32
        cmbLowWaist.Location = New Point(119, 150)
        cmbLowWaist.Name = "cmbLowWaist"
        cmbLowWaist.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbLowWaist.Properties.Appearance.Options.UseFont = True
        cmbLowWaist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLowWaist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLowWaist.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLowWaist.Size = New Size(63, 24)
        cmbLowWaist.TabIndex = 31
        cmbCbDrop.Location = New Point(119, 78)
        cmbCbDrop.Name = "cmbCbDrop"
        cmbCbDrop.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCbDrop.Properties.Appearance.Options.UseFont = True
        cmbCbDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCbDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCbDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCbDrop.Size = New Size(63, 24)
        cmbCbDrop.TabIndex = 31
        cmbCfDrop.Location = New Point(119, 53)
        cmbCfDrop.Name = "cmbCfDrop"
        cmbCfDrop.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCfDrop.Properties.Appearance.Options.UseFont = True
        cmbCfDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCfDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCfDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCfDrop.Size = New Size(63, 24)
        cmbCfDrop.TabIndex = 30
        LabelControl74.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl74.Appearance.Options.UseFont = True
        LabelControl74.Location = New Point(10, 153)
        LabelControl74.Name = "LabelControl74"
        LabelControl74.Size = New Size(87, 18)
        LabelControl74.TabIndex = 25
        LabelControl74.Text = "Skirt Waist:"
        LabelControl80.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl80.Appearance.Options.UseFont = True
        LabelControl80.Location = New Point(10, 107)
        LabelControl80.Name = "LabelControl80"
        LabelControl80.Size = New Size(127, 18)
        LabelControl80.TabIndex = 26
        LabelControl80.Text = "Side/Waist Drop:"
        LabelControl86.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl86.Appearance.Options.UseFont = True
        LabelControl86.Location = New Point(10, 81)
        LabelControl86.Name = "LabelControl86"
        LabelControl86.Size = New Size(116, 18)
        LabelControl86.TabIndex = 25
        LabelControl86.Text = "Cb/Waist Drop:"
        LabelControl87.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl87.Appearance.Options.UseFont = True
        LabelControl87.Location = New Point(10, 56)
        LabelControl87.Name = "LabelControl87"
        LabelControl87.Size = New Size(112, 18)
        LabelControl87.TabIndex = 24
        LabelControl87.Text = "Cf/Waist Drop:"
        LabelControl88.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl88.Appearance.Options.UseFont = True
        LabelControl88.Location = New Point(10, 9)
        LabelControl88.Name = "LabelControl88"
        LabelControl88.Size = New Size(125, 18)
        LabelControl88.TabIndex = 23
        LabelControl88.Text = "Sideseam Move:"
        cmbSsMove.Location = New Point(118, 6)
        cmbSsMove.Name = "cmbSsMove"
        cmbSsMove.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSsMove.Properties.Appearance.Options.UseFont = True
        cmbSsMove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSsMove.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSsMove.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSsMove.Size = New Size(63, 24)
        cmbSsMove.TabIndex = 22
        GroupControl47.Appearance.BackColor = Color.White
        GroupControl47.Appearance.Options.UseBackColor = True
        GroupControl47.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl47.AppearanceCaption.Options.UseFont = True
        GroupControl47.Controls.Add(XtraScrollableControl46)
        GroupControl47.Location = New Point(419, 368)
        GroupControl47.Name = "GroupControl47"
        GroupControl47.Size = New Size(207, 70)
        GroupControl47.TabIndex = 14
        GroupControl47.Text = "Yoke Depth"
        XtraScrollableControl46.Appearance.BackColor = Color.White
        XtraScrollableControl46.Appearance.Options.UseBackColor = True
        XtraScrollableControl46.Controls.Add(LabelControl56)
    End Sub

End Class
