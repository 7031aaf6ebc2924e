Partial Class frmPants
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPants))
        cmbPocket6.Name = "cmbPocket6"
        cmbPocket6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPocket6.Properties.Appearance.Options.UseFont = True
        cmbPocket6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPocket6.Properties.DropDownRows = 25
        cmbPocket6.Size = New System.Drawing.Size(126, 24)
        cmbPocket6.TabIndex = 48
        cmbPocket6.Tag = "6"
        cmbPocket4.Location = New System.Drawing.Point(18, 188)
        cmbPocket4.Name = "cmbPocket4"
        cmbPocket4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPocket4.Properties.Appearance.Options.UseFont = True
        cmbPocket4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPocket4.Properties.DropDownRows = 25
        cmbPocket4.Size = New System.Drawing.Size(126, 24)
        cmbPocket4.TabIndex = 40
        cmbPocket4.Tag = "4"
        LabelControl121.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl121.Appearance.Options.UseFont = True
        LabelControl121.Location = New System.Drawing.Point(18, 272)
        LabelControl121.Name = "LabelControl121"
        LabelControl121.Size = New System.Drawing.Size(52, 18)
        LabelControl121.TabIndex = 51
        LabelControl121.Text = "Flap 2:"
        cmbPktWidth5.Enabled = False
        cmbPktWidth5.Location = New System.Drawing.Point(248, 238)
        cmbPktWidth5.Name = "cmbPktWidth5"
        cmbPktWidth5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPktWidth5.Properties.Appearance.Options.UseFont = True
        cmbPktWidth5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktWidth5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPktWidth5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktWidth5.Size = New System.Drawing.Size(63, 24)
        cmbPktWidth5.TabIndex = 46
        cmbPktWidth5.Tag = "5"
        cmbPktHeight6.Enabled = False
        cmbPktHeight6.Location = New System.Drawing.Point(172, 291)
        cmbPktHeight6.Name = "cmbPktHeight6"
        cmbPktHeight6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPktHeight6.Properties.Appearance.Options.UseFont = True
        cmbPktHeight6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktHeight6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPktHeight6.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktHeight6.Size = New System.Drawing.Size(63, 24)
        cmbPktHeight6.TabIndex = 49
        cmbPktHeight6.Tag = "6"
        cmbPktHeight5.Enabled = False
        cmbPktHeight5.Location = New System.Drawing.Point(172, 238)
        cmbPktHeight5.Name = "cmbPktHeight5"
        cmbPktHeight5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPktHeight5.Properties.Appearance.Options.UseFont = True
        cmbPktHeight5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktHeight5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPktHeight5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktHeight5.Size = New System.Drawing.Size(63, 24)
        cmbPktHeight5.TabIndex = 45
        cmbPktHeight5.Tag = "5"
        cmbPktWidth6.Enabled = False
        cmbPktWidth6.Location = New System.Drawing.Point(248, 291)
        cmbPktWidth6.Name = "cmbPktWidth6"
        cmbPktWidth6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPktWidth6.Properties.Appearance.Options.UseFont = True
        cmbPktWidth6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktWidth6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPktWidth6.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktWidth6.Size = New System.Drawing.Size(63, 24)
        cmbPktWidth6.TabIndex = 50
        cmbPktWidth6.Tag = "6"
        LabelControl122.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl122.Appearance.Options.UseFont = True
        LabelControl122.Location = New System.Drawing.Point(18, 219)
        LabelControl122.Name = "LabelControl122"
        LabelControl122.Size = New System.Drawing.Size(52, 18)
        LabelControl122.TabIndex = 47
        LabelControl122.Text = "Flap 1:"
        cmbPocket5.Location = New System.Drawing.Point(18, 238)
        cmbPocket5.Name = "cmbPocket5"
        cmbPocket5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPocket5.Properties.Appearance.Options.UseFont = True
        cmbPocket5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPocket5.Properties.DropDownRows = 25
        cmbPocket5.Size = New System.Drawing.Size(126, 24)
        cmbPocket5.TabIndex = 44
        cmbPocket5.Tag = "5"
        GroupControl33.Appearance.BackColor = System.Drawing.Color.White
        GroupControl33.Appearance.Options.UseBackColor = True
        GroupControl33.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl33.AppearanceCaption.Options.UseFont = True
        GroupControl33.Controls.Add(XtraScrollableControl32)
        GroupControl33.Location = New System.Drawing.Point(385, 12)
        GroupControl33.Name = "GroupControl33"
        GroupControl33.Size = New System.Drawing.Size(156, 452)
        GroupControl33.TabIndex = 7
        GroupControl33.Text = "Integrated Pocket"
        XtraScrollableControl32.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl32.Appearance.Options.UseBackColor = True
        XtraScrollableControl32.Controls.Add(optLPocket9)
        XtraScrollableControl32.Controls.Add(optLPocket8)
        XtraScrollableControl32.Controls.Add(optLPocket3)
        XtraScrollableControl32.Controls.Add(optLPocket2)
        XtraScrollableControl32.Controls.Add(optLPocket5)
        XtraScrollableControl32.Controls.Add(optLPocket1)
        XtraScrollableControl32.Controls.Add(optLPocket0)
        XtraScrollableControl32.Controls.Add(optLPocket7)
        XtraScrollableControl32.Controls.Add(cmbLPocketHeight)
        XtraScrollableControl32.Controls.Add(optLPocket6)
        XtraScrollableControl32.Controls.Add(LabelControl28)
        XtraScrollableControl32.Controls.Add(optLPocket10)
        XtraScrollableControl32.Controls.Add(LabelControl32)
        XtraScrollableControl32.Controls.Add(cmbPktBag)
        XtraScrollableControl32.Controls.Add(LabelControl25)
        XtraScrollableControl32.Controls.Add(LabelControl29)
        XtraScrollableControl32.Controls.Add(LabelControl30)
        XtraScrollableControl32.Controls.Add(cmbPktDepth)
        XtraScrollableControl32.Controls.Add(cmbPktOpen)
        XtraScrollableControl32.Controls.Add(LabelControl31)
        XtraScrollableControl32.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl32.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl32.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl32.Name = "XtraScrollableControl32"
        XtraScrollableControl32.Size = New System.Drawing.Size(152, 421)
        XtraScrollableControl32.TabIndex = 0
        optLPocket9.Location = New System.Drawing.Point(13, 216)
        optLPocket9.Name = "optLPocket9"
        optLPocket9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket9.Properties.Appearance.Options.UseFont = True
        optLPocket9.Properties.Caption = "Jeans"
        optLPocket9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLPocket9.Properties.RadioGroupIndex = 1
        optLPocket9.Size = New System.Drawing.Size(75, 22)
        optLPocket9.TabIndex = 54
        optLPocket9.TabStop = False
        optLPocket9.Tag = "9"
        optLPocket8.Location = New System.Drawing.Point(13, 90)
        optLPocket8.Name = "optLPocket8"
        optLPocket8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket8.Properties.Appearance.Options.UseFont = True
        optLPocket8.Properties.Caption = "Slash"
        optLPocket8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLPocket8.Properties.RadioGroupIndex = 1
        optLPocket8.Size = New System.Drawing.Size(75, 22)
        optLPocket8.TabIndex = 55
        optLPocket8.TabStop = False
        optLPocket8.Tag = "8"
        optLPocket3.Location = New System.Drawing.Point(13, 115)
        optLPocket3.Name = "optLPocket3"
        optLPocket3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket3.Properties.Appearance.Options.UseFont = True
        optLPocket3.Properties.Caption = "Inseam"
        optLPocket3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLPocket3.Properties.RadioGroupIndex = 1
        optLPocket3.Size = New System.Drawing.Size(105, 22)
        optLPocket3.TabIndex = 52
        optLPocket3.TabStop = False
        optLPocket3.Tag = "3"
        optLPocket2.Location = New System.Drawing.Point(13, 65)
        optLPocket2.Name = "optLPocket2"
        optLPocket2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket2.Properties.Appearance.Options.UseFont = True
        optLPocket2.Properties.Caption = "Welt"
        optLPocket2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLPocket2.Properties.RadioGroupIndex = 1
        optLPocket2.Size = New System.Drawing.Size(87, 22)
        optLPocket2.TabIndex = 48
        optLPocket2.TabStop = False
        optLPocket2.Tag = "2"
        optLPocket5.Location = New System.Drawing.Point(13, 166)
        optLPocket5.Name = "optLPocket5"
        optLPocket5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket5.Properties.Appearance.Options.UseFont = True
        optLPocket5.Properties.Caption = "Trouser"
        optLPocket5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLPocket5.Properties.RadioGroupIndex = 1
        optLPocket5.Size = New System.Drawing.Size(105, 22)
        optLPocket5.TabIndex = 53
        optLPocket5.TabStop = False
        optLPocket5.Tag = "5"
        optLPocket1.Location = New System.Drawing.Point(13, 40)
        optLPocket1.Name = "optLPocket1"
        optLPocket1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket1.Properties.Appearance.Options.UseFont = True
        optLPocket1.Properties.Caption = "Zip Pouch"
        optLPocket1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLPocket1.Properties.RadioGroupIndex = 1
        optLPocket1.Size = New System.Drawing.Size(105, 22)
        optLPocket1.TabIndex = 47
        optLPocket1.TabStop = False
        optLPocket1.Tag = "1"
        optLPocket0.EditValue = True
        optLPocket0.Location = New System.Drawing.Point(13, 15)
        optLPocket0.Name = "optLPocket0"
        optLPocket0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket0.Properties.Appearance.Options.UseFont = True
        optLPocket0.Properties.Caption = "No Pocket"
        optLPocket0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLPocket0.Properties.RadioGroupIndex = 1
        optLPocket0.Size = New System.Drawing.Size(105, 22)
        optLPocket0.TabIndex = 46
        optLPocket0.Tag = "0"
        optLPocket7.Location = New System.Drawing.Point(13, 191)
        optLPocket7.Name = "optLPocket7"
        optLPocket7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket7.Properties.Appearance.Options.UseFont = True
        optLPocket7.Properties.Caption = "Scoop"
        optLPocket7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLPocket7.Properties.RadioGroupIndex = 1
        optLPocket7.Size = New System.Drawing.Size(105, 22)
        optLPocket7.TabIndex = 51
        optLPocket7.TabStop = False
        optLPocket7.Tag = "7"
        cmbLPocketHeight.Enabled = False
        cmbLPocketHeight.Location = New System.Drawing.Point(86, 288)
        cmbLPocketHeight.Name = "cmbLPocketHeight"
        cmbLPocketHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbLPocketHeight.Properties.Appearance.Options.UseFont = True
        cmbLPocketHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLPocketHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLPocketHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLPocketHeight.Size = New System.Drawing.Size(56, 24)
        cmbLPocketHeight.TabIndex = 23
        optLPocket6.Location = New System.Drawing.Point(13, 241)
        optLPocket6.Name = "optLPocket6"
        optLPocket6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket6.Properties.Appearance.Options.UseFont = True
        optLPocket6.Properties.Caption = "Western"
        optLPocket6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLPocket6.Properties.RadioGroupIndex = 1
        optLPocket6.Size = New System.Drawing.Size(105, 22)
        optLPocket6.TabIndex = 50
        optLPocket6.TabStop = False
        optLPocket6.Tag = "6"
        LabelControl28.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl28.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl28.Appearance.Options.UseBackColor = True
        LabelControl28.Appearance.Options.UseFont = True
        LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl28.Location = New System.Drawing.Point(15, 277)
        LabelControl28.Name = "LabelControl28"
        LabelControl28.Size = New System.Drawing.Size(117, 2)
        LabelControl28.TabIndex = 22
        optLPocket10.Location = New System.Drawing.Point(13, 140)
        optLPocket10.Name = "optLPocket10"
        optLPocket10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket10.Properties.Appearance.Options.UseFont = True
        optLPocket10.Properties.Caption = "Front Hip"
        optLPocket10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLPocket10.Properties.RadioGroupIndex = 1
        optLPocket10.Size = New System.Drawing.Size(105, 22)
        optLPocket10.TabIndex = 49
        optLPocket10.TabStop = False
        optLPocket10.Tag = "10"
        LabelControl32.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl32.Appearance.Options.UseFont = True
        LabelControl32.Location = New System.Drawing.Point(12, 390)
        LabelControl32.Name = "LabelControl32"
        LabelControl32.Size = New System.Drawing.Size(84, 18)
        LabelControl32.TabIndex = 33
        LabelControl32.Text = "Bag Depth:"
        cmbPktBag.Enabled = False
        cmbPktBag.Location = New System.Drawing.Point(86, 387)
        cmbPktBag.Name = "cmbPktBag"
        cmbPktBag.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPktBag.Properties.Appearance.Options.UseFont = True
        cmbPktBag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktBag.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPktBag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktBag.Size = New System.Drawing.Size(56, 24)
        cmbPktBag.TabIndex = 32
        LabelControl25.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl25.Appearance.Options.UseFont = True
        LabelControl25.Location = New System.Drawing.Point(12, 291)
        LabelControl25.Name = "LabelControl25"
        LabelControl25.Size = New System.Drawing.Size(54, 18)
        LabelControl25.TabIndex = 26
        LabelControl25.Text = "Height:"
        LabelControl29.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl29.Appearance.Options.UseFont = True
        LabelControl29.Location = New System.Drawing.Point(12, 338)
        LabelControl29.Name = "LabelControl29"
        LabelControl29.Size = New System.Drawing.Size(67, 18)
        LabelControl29.TabIndex = 31
        LabelControl29.Text = "Opening:"
        LabelControl30.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl30.Appearance.Options.UseFont = True
        LabelControl30.Location = New System.Drawing.Point(12, 364)
        LabelControl30.Name = "LabelControl30"
        LabelControl30.Size = New System.Drawing.Size(51, 18)
        LabelControl30.TabIndex = 30
        LabelControl30.Text = "Depth:"
        cmbPktDepth.Enabled = False
        cmbPktDepth.Location = New System.Drawing.Point(86, 361)
        cmbPktDepth.Name = "cmbPktDepth"
        cmbPktDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPktDepth.Properties.Appearance.Options.UseFont = True
        cmbPktDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPktDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktDepth.Size = New System.Drawing.Size(56, 24)
        cmbPktDepth.TabIndex = 29
        cmbPktOpen.Enabled = False
        cmbPktOpen.Location = New System.Drawing.Point(86, 335)
        cmbPktOpen.Name = "cmbPktOpen"
        cmbPktOpen.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPktOpen.Properties.Appearance.Options.UseFont = True
        cmbPktOpen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktOpen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPktOpen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktOpen.Size = New System.Drawing.Size(56, 24)
        cmbPktOpen.TabIndex = 28
        LabelControl31.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl31.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl31.Appearance.Options.UseBackColor = True
        LabelControl31.Appearance.Options.UseFont = True
        LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl31.Location = New System.Drawing.Point(15, 324)
        LabelControl31.Name = "LabelControl31"
        LabelControl31.Size = New System.Drawing.Size(117, 2)
        LabelControl31.TabIndex = 27
        optLPocket4.Location = New System.Drawing.Point(586, 537)
        optLPocket4.Name = "optLPocket4"
        optLPocket4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket4.Properties.Appearance.Options.UseFont = True
        optLPocket4.Properties.Caption = "Control"
        optLPocket4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLPocket4.Properties.RadioGroupIndex = 1
        optLPocket4.Size = New System.Drawing.Size(87, 22)
        optLPocket4.TabIndex = 7
        optLPocket4.TabStop = False
        optLPocket4.Tag = "4"
        optLPocket4.Visible = False
        XtraTabPage7.AutoScroll = True
        XtraTabPage7.Controls.Add(optClosure5)
        XtraTabPage7.Controls.Add(optClosure3)
        XtraTabPage7.Controls.Add(optClosure4)
        XtraTabPage7.Controls.Add(optWaist4)
        XtraTabPage7.Controls.Add(GroupControl24)
        XtraTabPage7.Controls.Add(GroupControl38)
        XtraTabPage7.Controls.Add(picFront)
        XtraTabPage7.Controls.Add(GroupControl15)
        XtraTabPage7.Controls.Add(picBack)
        XtraTabPage7.Controls.Add(GroupControl36)
        XtraTabPage7.Controls.Add(picStylePicFront)
        XtraTabPage7.Controls.Add(picStylePicBack)
        XtraTabPage7.Controls.Add(GroupControl4)
        XtraTabPage7.Controls.Add(cmbPleatWidth)
        XtraTabPage7.Controls.Add(GroupControl3)
        XtraTabPage7.Controls.Add(GroupControl2)
        XtraTabPage7.Controls.Add(GroupControl47)
        XtraTabPage7.Controls.Add(GroupControl44)
        XtraTabPage7.Controls.Add(GroupControl43)
        XtraTabPage7.ImageOptions.Image = CType(resources.GetObject("XtraTabPage7.ImageOptions.Image"), System.Drawing.Image)
        XtraTabPage7.Name = "XtraTabPage7"
        XtraTabPage7.Size = New System.Drawing.Size(845, 709)
        XtraTabPage7.Text = "Settings"
        optClosure5.Location = New System.Drawing.Point(714, 108)
        optClosure5.Name = "optClosure5"
        optClosure5.Properties.Caption = "Button Placket"
        optClosure5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure5.Properties.RadioGroupIndex = 1
        optClosure5.Size = New System.Drawing.Size(97, 20)
        optClosure5.TabIndex = 139
        optClosure5.TabStop = False
        optClosure5.Tag = "5"
        optClosure5.Visible = False
        optClosure3.Location = New System.Drawing.Point(708, 55)
        optClosure3.Name = "optClosure3"
        optClosure3.Properties.Caption = "Single Breasted"
        optClosure3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure3.Properties.RadioGroupIndex = 1
        optClosure3.Size = New System.Drawing.Size(97, 20)
        optClosure3.TabIndex = 140
        optClosure3.TabStop = False
        optClosure3.Tag = "3"
        optClosure3.Visible = False
        optClosure4.Location = New System.Drawing.Point(708, 83)
        optClosure4.Name = "optClosure4"
        optClosure4.Properties.Caption = "Double Breasted"
        optClosure4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure4.Properties.RadioGroupIndex = 1
        optClosure4.Size = New System.Drawing.Size(97, 20)
        optClosure4.TabIndex = 141
        optClosure4.TabStop = False
        optClosure4.Tag = "4"
        optClosure4.Visible = False
        optWaist4.Location = New System.Drawing.Point(708, 30)
        optWaist4.Name = "optWaist4"
        optWaist4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWaist4.Properties.Appearance.Options.UseFont = True
        optWaist4.Properties.Caption = "Yoked"
        optWaist4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWaist4.Properties.RadioGroupIndex = 1
        optWaist4.Size = New System.Drawing.Size(80, 22)
        optWaist4.TabIndex = 142
        optWaist4.TabStop = False
        optWaist4.Tag = "4"
        optWaist4.Visible = False
        GroupControl24.Appearance.BackColor = System.Drawing.Color.White
        GroupControl24.Appearance.Options.UseBackColor = True
        GroupControl24.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl24.AppearanceCaption.Options.UseFont = True
        GroupControl24.Controls.Add(XtraScrollableControl24)
        GroupControl24.Location = New System.Drawing.Point(464, 11)
        GroupControl24.Name = "GroupControl24"
        GroupControl24.Size = New System.Drawing.Size(209, 120)
        GroupControl24.TabIndex = 138
        GroupControl24.Text = "Crotch Shape"
        XtraScrollableControl24.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl24.Appearance.Options.UseBackColor = True
        XtraScrollableControl24.Controls.Add(seBPantLeftRight)
        XtraScrollableControl24.Controls.Add(seFPantLeftRight)
        XtraScrollableControl24.Controls.Add(LabelControl12)
        XtraScrollableControl24.Controls.Add(btnBPantReset)
        XtraScrollableControl24.Controls.Add(btnFPantReset)
        XtraScrollableControl24.Controls.Add(LabelControl13)
        XtraScrollableControl24.Controls.Add(LabelControl14)
        XtraScrollableControl24.Controls.Add(LabelControl15)
        XtraScrollableControl24.Controls.Add(seBPantUpDown)
        XtraScrollableControl24.Controls.Add(seFPantUpDown)
        XtraScrollableControl24.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl24.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl24.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl24.Name = "XtraScrollableControl24"
        XtraScrollableControl24.Size = New System.Drawing.Size(205, 89)
        XtraScrollableControl24.TabIndex = 0
        seBPantLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seBPantLeftRight.Location = New System.Drawing.Point(109, 59)
        seBPantLeftRight.Name = "seBPantLeftRight"
        seBPantLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seBPantLeftRight.Properties.Appearance.Options.UseFont = True
        seBPantLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seBPantLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seBPantLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        seBPantLeftRight.Size = New System.Drawing.Size(65, 24)
        seBPantLeftRight.TabIndex = 132
        seFPantLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seFPantLeftRight.Location = New System.Drawing.Point(109, 31)
        seFPantLeftRight.Name = "seFPantLeftRight"
        seFPantLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seFPantLeftRight.Properties.Appearance.Options.UseFont = True
        seFPantLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seFPantLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seFPantLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        seFPantLeftRight.Size = New System.Drawing.Size(65, 24)
        seFPantLeftRight.TabIndex = 132
        LabelControl12.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl12.Appearance.Options.UseFont = True
        LabelControl12.Location = New System.Drawing.Point(112, 11)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New System.Drawing.Size(72, 18)
        LabelControl12.TabIndex = 31
        LabelControl12.Text = "Left/Right"
        btnBPantReset.Appearance.BackColor = System.Drawing.Color.Transparent
        btnBPantReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnBPantReset.Appearance.Options.UseBackColor = True
        btnBPantReset.Appearance.Options.UseFont = True
        btnBPantReset.AutoSize = True
        btnBPantReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        btnBPantReset.ImageOptions.Image = CType(resources.GetObject("btnBPantReset.ImageOptions.Image"), System.Drawing.Image)
        btnBPantReset.Location = New System.Drawing.Point(177, 57)
        btnBPantReset.Name = "btnBPantReset"
        btnBPantReset.Size = New System.Drawing.Size(26, 22)
        btnBPantReset.TabIndex = 47
        btnFPantReset.Appearance.BackColor = System.Drawing.Color.Transparent
        btnFPantReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnFPantReset.Appearance.Options.UseBackColor = True
        btnFPantReset.Appearance.Options.UseFont = True
        btnFPantReset.AutoSize = True
        btnFPantReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        btnFPantReset.ImageOptions.Image = CType(resources.GetObject("btnFPantReset.ImageOptions.Image"), System.Drawing.Image)
        btnFPantReset.Location = New System.Drawing.Point(177, 29)
        btnFPantReset.Name = "btnFPantReset"
        btnFPantReset.Size = New System.Drawing.Size(26, 22)
        btnFPantReset.TabIndex = 47
        LabelControl13.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl13.Appearance.Options.UseFont = True
        LabelControl13.Location = New System.Drawing.Point(48, 11)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New System.Drawing.Size(70, 18)
        LabelControl13.TabIndex = 31
        LabelControl13.Text = "Up/Down"
        LabelControl14.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl14.Appearance.Options.UseFont = True
        LabelControl14.Location = New System.Drawing.Point(7, 36)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New System.Drawing.Size(47, 18)
        LabelControl14.TabIndex = 31
        LabelControl14.Text = "Front:"
        LabelControl15.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl15.Appearance.Options.UseFont = True
        LabelControl15.Location = New System.Drawing.Point(7, 61)
        LabelControl15.Name = "LabelControl15"
        LabelControl15.Size = New System.Drawing.Size(43, 18)
        LabelControl15.TabIndex = 30
        LabelControl15.Text = "Back:"
        seBPantUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seBPantUpDown.Location = New System.Drawing.Point(48, 59)
        seBPantUpDown.Name = "seBPantUpDown"
        seBPantUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seBPantUpDown.Properties.Appearance.Options.UseFont = True
        seBPantUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seBPantUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seBPantUpDown.Size = New System.Drawing.Size(55, 24)
        seBPantUpDown.TabIndex = 132
        seFPantUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seFPantUpDown.Location = New System.Drawing.Point(48, 31)
        seFPantUpDown.Name = "seFPantUpDown"
        seFPantUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seFPantUpDown.Properties.Appearance.Options.UseFont = True
        seFPantUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seFPantUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seFPantUpDown.Size = New System.Drawing.Size(55, 24)
        seFPantUpDown.TabIndex = 132
        GroupControl38.Appearance.BackColor = System.Drawing.Color.White
        GroupControl38.Appearance.Options.UseBackColor = True
        GroupControl38.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl38.AppearanceCaption.Options.UseFont = True
        GroupControl38.Controls.Add(XtraScrollableControl37)
        GroupControl38.Location = New System.Drawing.Point(464, 338)
        GroupControl38.Name = "GroupControl38"
        GroupControl38.Size = New System.Drawing.Size(209, 182)
        GroupControl38.TabIndex = 30
        GroupControl38.Text = "Hemline Settings"
        XtraScrollableControl37.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl37.Appearance.Options.UseBackColor = True
        XtraScrollableControl37.Controls.Add(cmbCuffWidth)
        XtraScrollableControl37.Controls.Add(LabelControl53)
        XtraScrollableControl37.Controls.Add(cmbGodetWidth)
        XtraScrollableControl37.Controls.Add(cmbGodetHeight)
        XtraScrollableControl37.Controls.Add(cmbRuffleGathers)
        XtraScrollableControl37.Controls.Add(LabelControl51)
        XtraScrollableControl37.Controls.Add(LabelControl52)
        XtraScrollableControl37.Controls.Add(LabelControl54)
        XtraScrollableControl37.Controls.Add(LabelControl55)
        XtraScrollableControl37.Controls.Add(cmbFlounceWidth)
        XtraScrollableControl37.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl37.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl37.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl37.Name = "XtraScrollableControl37"
        XtraScrollableControl37.Size = New System.Drawing.Size(205, 151)
        XtraScrollableControl37.TabIndex = 0
        cmbCuffWidth.Enabled = False
        cmbCuffWidth.Location = New System.Drawing.Point(117, 15)
        cmbCuffWidth.Name = "cmbCuffWidth"
        cmbCuffWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
