Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJumpsuits))
        LabelControl120.Appearance.Options.UseFont = True
        LabelControl120.Location = New System.Drawing.Point(17, 182)
        LabelControl120.Name = "LabelControl120"
        LabelControl120.Size = New System.Drawing.Size(73, 18)
        LabelControl120.TabIndex = 43
        LabelControl120.Text = "Pocket 4:"
        cmbPocket6.Location = New System.Drawing.Point(17, 313)
        cmbPocket6.Name = "cmbPocket6"
        cmbPocket6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPocket6.Properties.Appearance.Options.UseFont = True
        cmbPocket6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPocket6.Properties.DropDownRows = 25
        cmbPocket6.Size = New System.Drawing.Size(126, 24)
        cmbPocket6.TabIndex = 48
        cmbPocket6.Tag = "6"
        cmbPocket4.Location = New System.Drawing.Point(17, 201)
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
        LabelControl121.Location = New System.Drawing.Point(17, 294)
        LabelControl121.Name = "LabelControl121"
        LabelControl121.Size = New System.Drawing.Size(52, 18)
        LabelControl121.TabIndex = 51
        LabelControl121.Text = "Flap 2:"
        cmbPktWidth5.Enabled = False
        cmbPktWidth5.Location = New System.Drawing.Point(247, 258)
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
        cmbPktHeight6.Location = New System.Drawing.Point(171, 313)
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
        cmbPktHeight5.Location = New System.Drawing.Point(171, 258)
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
        cmbPktWidth6.Location = New System.Drawing.Point(247, 313)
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
        LabelControl122.Location = New System.Drawing.Point(17, 239)
        LabelControl122.Name = "LabelControl122"
        LabelControl122.Size = New System.Drawing.Size(52, 18)
        LabelControl122.TabIndex = 47
        LabelControl122.Text = "Flap 1:"
        cmbPocket5.Location = New System.Drawing.Point(17, 258)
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
        GroupControl33.Location = New System.Drawing.Point(368, 11)
        GroupControl33.Name = "GroupControl33"
        GroupControl33.Size = New System.Drawing.Size(166, 452)
        GroupControl33.TabIndex = 16
        GroupControl33.Text = "Integrated Pocket"
        XtraScrollableControl32.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl32.Appearance.Options.UseBackColor = True
        XtraScrollableControl32.Controls.Add(optLPocket9)
        XtraScrollableControl32.Controls.Add(optLPocket8)
        XtraScrollableControl32.Controls.Add(optLPocket5)
        XtraScrollableControl32.Controls.Add(optLPocket10)
        XtraScrollableControl32.Controls.Add(optLPocket3)
        XtraScrollableControl32.Controls.Add(optLPocket7)
        XtraScrollableControl32.Controls.Add(optLPocket6)
        XtraScrollableControl32.Controls.Add(optLPocket2)
        XtraScrollableControl32.Controls.Add(optLPocket1)
        XtraScrollableControl32.Controls.Add(optLPocket0)
        XtraScrollableControl32.Controls.Add(cmbLPocketHeight)
        XtraScrollableControl32.Controls.Add(LabelControl28)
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
        XtraScrollableControl32.Size = New System.Drawing.Size(162, 421)
        XtraScrollableControl32.TabIndex = 0
        optLPocket9.Location = New System.Drawing.Point(12, 216)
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
        optLPocket5.Location = New System.Drawing.Point(12, 166)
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
        optLPocket10.Location = New System.Drawing.Point(12, 140)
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
        optLPocket7.Location = New System.Drawing.Point(12, 191)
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
        optLPocket6.Location = New System.Drawing.Point(12, 241)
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
        LabelControl28.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl28.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl28.Appearance.Options.UseBackColor = True
        LabelControl28.Appearance.Options.UseFont = True
        LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl28.Location = New System.Drawing.Point(15, 277)
        LabelControl28.Name = "LabelControl28"
        LabelControl28.Size = New System.Drawing.Size(117, 2)
        LabelControl28.TabIndex = 22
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
        LabelControl31.Location = New System.Drawing.Point(15, 318)
        LabelControl31.Name = "LabelControl31"
        LabelControl31.Size = New System.Drawing.Size(117, 2)
        LabelControl31.TabIndex = 27
        optLPocket4.Enabled = False
        optLPocket4.Location = New System.Drawing.Point(581, 334)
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
        tabPants.AutoScroll = True
        tabPants.Controls.Add(chkWildCut)
        tabPants.Controls.Add(optPStyle2)
        tabPants.Controls.Add(GroupControl3)
        tabPants.Controls.Add(GroupControl10)
        tabPants.Controls.Add(GroupControl39)
        tabPants.Controls.Add(GroupControl1)
        tabPants.Controls.Add(GroupControl12)
        tabPants.Controls.Add(grpLegCut1)
        tabPants.Controls.Add(GroupControl40)
        tabPants.Controls.Add(GroupControl2)
        tabPants.ImageOptions.Image = CType(resources.GetObject("tabPants.ImageOptions.Image"), System.Drawing.Image)
        tabPants.Name = "tabPants"
        tabPants.Size = New System.Drawing.Size(1213, 741)
        tabPants.Text = "Pants"
        chkWildCut.Location = New System.Drawing.Point(465, 589)
        chkWildCut.Name = "chkWildCut"
        chkWildCut.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkWildCut.Properties.Appearance.Options.UseFont = True
        chkWildCut.Properties.Caption = "Wild Cut"
        chkWildCut.Size = New System.Drawing.Size(90, 22)
        chkWildCut.TabIndex = 5
        chkWildCut.Visible = False
        optPStyle2.Location = New System.Drawing.Point(465, 564)
        optPStyle2.Name = "optPStyle2"
        optPStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPStyle2.Properties.Appearance.Options.UseFont = True
        optPStyle2.Properties.Caption = "Bike Pants"
        optPStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPStyle2.Properties.RadioGroupIndex = 1
        optPStyle2.Size = New System.Drawing.Size(105, 22)
        optPStyle2.TabIndex = 1
        optPStyle2.TabStop = False
        optPStyle2.Tag = "2"
        optPStyle2.Visible = False
        GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        GroupControl3.Appearance.Options.UseBackColor = True
        GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl3.AppearanceCaption.Options.UseFont = True
        GroupControl3.Controls.Add(XtraScrollableControl37)
        GroupControl3.Location = New System.Drawing.Point(9, 10)
        GroupControl3.Name = "GroupControl3"
        GroupControl3.Size = New System.Drawing.Size(142, 288)
        GroupControl3.TabIndex = 47
        GroupControl3.Text = "Style"
        XtraScrollableControl37.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl37.Appearance.Options.UseBackColor = True
        XtraScrollableControl37.Controls.Add(optPStyle11)
        XtraScrollableControl37.Controls.Add(optPStyle10)
        XtraScrollableControl37.Controls.Add(optPStyle8)
        XtraScrollableControl37.Controls.Add(optPStyle9)
        XtraScrollableControl37.Controls.Add(optPStyle7)
        XtraScrollableControl37.Controls.Add(optPStyle6)
        XtraScrollableControl37.Controls.Add(optPStyle5)
        XtraScrollableControl37.Controls.Add(optPStyle4)
        XtraScrollableControl37.Controls.Add(optPStyle1)
        XtraScrollableControl37.Controls.Add(optPStyle3)
        XtraScrollableControl37.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl37.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl37.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl37.Name = "XtraScrollableControl37"
        XtraScrollableControl37.Size = New System.Drawing.Size(138, 257)
        XtraScrollableControl37.TabIndex = 0
        optPStyle11.Enabled = False
        optPStyle11.Location = New System.Drawing.Point(10, 230)
        optPStyle11.Name = "optPStyle11"
        optPStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPStyle11.Properties.Appearance.Options.UseFont = True
        optPStyle11.Properties.Caption = "Ruched"
        optPStyle11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPStyle11.Properties.RadioGroupIndex = 1
        optPStyle11.Size = New System.Drawing.Size(105, 22)
        optPStyle11.TabIndex = 16
        optPStyle11.TabStop = False
        optPStyle11.Tag = "11"
        optPStyle10.Enabled = False
        optPStyle10.Location = New System.Drawing.Point(10, 205)
        optPStyle10.Name = "optPStyle10"
        optPStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPStyle10.Properties.Appearance.Options.UseFont = True
        optPStyle10.Properties.Caption = "12 Gore"
        optPStyle10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPStyle10.Properties.RadioGroupIndex = 1
        optPStyle10.Size = New System.Drawing.Size(105, 22)
        optPStyle10.TabIndex = 15
        optPStyle10.TabStop = False
        optPStyle10.Tag = "10"
        optPStyle8.Enabled = False
        optPStyle8.Location = New System.Drawing.Point(10, 155)
        optPStyle8.Name = "optPStyle8"
        optPStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPStyle8.Properties.Appearance.Options.UseFont = True
        optPStyle8.Properties.Caption = "Princess"
        optPStyle8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPStyle8.Properties.RadioGroupIndex = 1
        optPStyle8.Size = New System.Drawing.Size(105, 22)
        optPStyle8.TabIndex = 15
        optPStyle8.TabStop = False
        optPStyle8.Tag = "8"
        optPStyle9.Enabled = False
        optPStyle9.Location = New System.Drawing.Point(10, 180)
        optPStyle9.Name = "optPStyle9"
        optPStyle9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPStyle9.Properties.Appearance.Options.UseFont = True
        optPStyle9.Properties.Caption = "Side Panel"
        optPStyle9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPStyle9.Properties.RadioGroupIndex = 1
        optPStyle9.Size = New System.Drawing.Size(105, 22)
        optPStyle9.TabIndex = 12
        optPStyle9.TabStop = False
        optPStyle9.Tag = "9"
        optPStyle7.Location = New System.Drawing.Point(10, 130)
        optPStyle7.Name = "optPStyle7"
        optPStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPStyle7.Properties.Appearance.Options.UseFont = True
        optPStyle7.Properties.Caption = "Booty Shorts"
        optPStyle7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPStyle7.Properties.RadioGroupIndex = 1
        optPStyle7.Size = New System.Drawing.Size(105, 22)
        optPStyle7.TabIndex = 9
        optPStyle7.TabStop = False
        optPStyle7.Tag = "7"
        optPStyle6.Location = New System.Drawing.Point(10, 80)
        optPStyle6.Name = "optPStyle6"
        optPStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPStyle6.Properties.Appearance.Options.UseFont = True
        optPStyle6.Properties.Caption = "Tiered"
        optPStyle6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPStyle6.Properties.RadioGroupIndex = 1
        optPStyle6.Size = New System.Drawing.Size(105, 22)
        optPStyle6.TabIndex = 8
        optPStyle6.TabStop = False
        optPStyle6.Tag = "6"
        optPStyle5.Location = New System.Drawing.Point(10, 55)
        optPStyle5.Name = "optPStyle5"
        optPStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPStyle5.Properties.Appearance.Options.UseFont = True
        optPStyle5.Properties.Caption = "Chevron"
        optPStyle5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPStyle5.Properties.RadioGroupIndex = 1
        optPStyle5.Size = New System.Drawing.Size(105, 22)
        optPStyle5.TabIndex = 7
        optPStyle5.TabStop = False
        optPStyle5.Tag = "5"
        optPStyle4.Location = New System.Drawing.Point(10, 105)
        optPStyle4.Name = "optPStyle4"
        optPStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPStyle4.Properties.Appearance.Options.UseFont = True
        optPStyle4.Properties.Caption = "Briefs"
        optPStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPStyle4.Properties.RadioGroupIndex = 1
        optPStyle4.Size = New System.Drawing.Size(105, 22)
        optPStyle4.TabIndex = 6
        optPStyle4.TabStop = False
        optPStyle4.Tag = "4"
        optPStyle1.EditValue = True
        optPStyle1.Location = New System.Drawing.Point(10, 5)
        optPStyle1.Name = "optPStyle1"
        optPStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPStyle1.Properties.Appearance.Options.UseFont = True
        optPStyle1.Properties.Caption = "Classic"
        optPStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPStyle1.Properties.RadioGroupIndex = 1
        optPStyle1.Size = New System.Drawing.Size(105, 22)
        optPStyle1.TabIndex = 0
        optPStyle1.Tag = "1"
        optPStyle3.Location = New System.Drawing.Point(10, 30)
        optPStyle3.Name = "optPStyle3"
        optPStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPStyle3.Properties.Appearance.Options.UseFont = True
        optPStyle3.Properties.Caption = "Puzzle"
        optPStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPStyle3.Properties.RadioGroupIndex = 1
        optPStyle3.Size = New System.Drawing.Size(105, 22)
        optPStyle3.TabIndex = 2
        optPStyle3.TabStop = False
        optPStyle3.Tag = "3"
        GroupControl10.Appearance.BackColor = System.Drawing.Color.White
        GroupControl10.Appearance.Options.UseBackColor = True
        GroupControl10.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl10.AppearanceCaption.Options.UseFont = True
        GroupControl10.Controls.Add(XtraScrollableControl60)
        GroupControl10.Location = New System.Drawing.Point(162, 10)
        GroupControl10.Name = "GroupControl10"
        GroupControl10.Size = New System.Drawing.Size(126, 171)
        GroupControl10.TabIndex = 46
        GroupControl10.Text = "Crotch Cut"
        XtraScrollableControl60.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl60.Appearance.Options.UseBackColor = True
        XtraScrollableControl60.Controls.Add(chkPantGusset)
        XtraScrollableControl60.Controls.Add(LabelControl33)
        XtraScrollableControl60.Controls.Add(optCrotchCut3)
        XtraScrollableControl60.Controls.Add(optCrotchCut2)
        XtraScrollableControl60.Controls.Add(optCrotchCut1)
        XtraScrollableControl60.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl60.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl60.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl60.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl60.Name = "XtraScrollableControl60"
        XtraScrollableControl60.Size = New System.Drawing.Size(122, 140)
        XtraScrollableControl60.TabIndex = 0
        chkPantGusset.Location = New System.Drawing.Point(9, 108)
        chkPantGusset.Name = "chkPantGusset"
        chkPantGusset.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkPantGusset.Properties.Appearance.Options.UseFont = True
        chkPantGusset.Properties.Caption = "Crotch Gusset"
        chkPantGusset.Size = New System.Drawing.Size(102, 22)
        chkPantGusset.TabIndex = 21
        LabelControl33.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl33.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl33.Appearance.Options.UseBackColor = True
        LabelControl33.Appearance.Options.UseFont = True
        LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl33.Location = New System.Drawing.Point(11, 93)
        LabelControl33.Name = "LabelControl33"
        LabelControl33.Size = New System.Drawing.Size(100, 2)
        LabelControl33.TabIndex = 111
        optCrotchCut3.Location = New System.Drawing.Point(9, 61)
        optCrotchCut3.Name = "optCrotchCut3"
        optCrotchCut3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCrotchCut3.Properties.Appearance.Options.UseFont = True
        optCrotchCut3.Properties.Caption = "Jeans Cut"
        optCrotchCut3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCrotchCut3.Properties.RadioGroupIndex = 1
        optCrotchCut3.Size = New System.Drawing.Size(95, 22)
        optCrotchCut3.TabIndex = 2
        optCrotchCut3.TabStop = False
    End Sub

End Class
