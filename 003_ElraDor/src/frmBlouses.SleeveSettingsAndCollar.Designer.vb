Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlouses))
        XtraScrollableControl14.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl14.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl14.Name = "XtraScrollableControl14"
        XtraScrollableControl14.Size = New System.Drawing.Size(98, 196)
        XtraScrollableControl14.TabIndex = 0
        chkSleeveGusset.Location = New System.Drawing.Point(10, 177)
        chkSleeveGusset.Name = "chkSleeveGusset"
        chkSleeveGusset.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkSleeveGusset.Properties.Appearance.Options.UseFont = True
        chkSleeveGusset.Properties.Caption = "Gusset"
        chkSleeveGusset.Size = New System.Drawing.Size(70, 22)
        chkSleeveGusset.TabIndex = 18
        LabelControl104.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl104.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl104.Appearance.Options.UseBackColor = True
        LabelControl104.Appearance.Options.UseFont = True
        LabelControl104.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl104.Location = New System.Drawing.Point(5, 166)
        LabelControl104.Name = "LabelControl104"
        LabelControl104.Size = New System.Drawing.Size(87, 2)
        LabelControl104.TabIndex = 19
        optUnderarmSeam6.Enabled = False
        optUnderarmSeam6.Location = New System.Drawing.Point(10, 134)
        optUnderarmSeam6.Name = "optUnderarmSeam6"
        optUnderarmSeam6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam6.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam6.Properties.Caption = "Flared"
        optUnderarmSeam6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optUnderarmSeam6.Properties.RadioGroupIndex = 1
        optUnderarmSeam6.Size = New System.Drawing.Size(82, 22)
        optUnderarmSeam6.TabIndex = 8
        optUnderarmSeam6.TabStop = False
        optUnderarmSeam6.Tag = "6"
        optUnderarmSeam5.Enabled = False
        optUnderarmSeam5.Location = New System.Drawing.Point(10, 109)
        optUnderarmSeam5.Name = "optUnderarmSeam5"
        optUnderarmSeam5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam5.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam5.Properties.Caption = "Elbow Dart"
        optUnderarmSeam5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optUnderarmSeam5.Properties.RadioGroupIndex = 1
        optUnderarmSeam5.Size = New System.Drawing.Size(82, 22)
        optUnderarmSeam5.TabIndex = 7
        optUnderarmSeam5.TabStop = False
        optUnderarmSeam5.Tag = "5"
        optUnderarmSeam4.Enabled = False
        optUnderarmSeam4.Location = New System.Drawing.Point(10, 84)
        optUnderarmSeam4.Name = "optUnderarmSeam4"
        optUnderarmSeam4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam4.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam4.Properties.Caption = "Wrist Dart"
        optUnderarmSeam4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optUnderarmSeam4.Properties.RadioGroupIndex = 1
        optUnderarmSeam4.Size = New System.Drawing.Size(82, 22)
        optUnderarmSeam4.TabIndex = 6
        optUnderarmSeam4.TabStop = False
        optUnderarmSeam4.Tag = "4"
        optUnderarmSeam3.Enabled = False
        optUnderarmSeam3.Location = New System.Drawing.Point(10, 59)
        optUnderarmSeam3.Name = "optUnderarmSeam3"
        optUnderarmSeam3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam3.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam3.Properties.Caption = "Curved"
        optUnderarmSeam3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optUnderarmSeam3.Properties.RadioGroupIndex = 1
        optUnderarmSeam3.Size = New System.Drawing.Size(82, 22)
        optUnderarmSeam3.TabIndex = 2
        optUnderarmSeam3.TabStop = False
        optUnderarmSeam3.Tag = "3"
        optUnderarmSeam2.Enabled = False
        optUnderarmSeam2.Location = New System.Drawing.Point(10, 34)
        optUnderarmSeam2.Name = "optUnderarmSeam2"
        optUnderarmSeam2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam2.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam2.Properties.Caption = "Straight"
        optUnderarmSeam2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optUnderarmSeam2.Properties.RadioGroupIndex = 1
        optUnderarmSeam2.Size = New System.Drawing.Size(82, 22)
        optUnderarmSeam2.TabIndex = 1
        optUnderarmSeam2.TabStop = False
        optUnderarmSeam2.Tag = "2"
        optUnderarmSeam1.EditValue = True
        optUnderarmSeam1.Enabled = False
        optUnderarmSeam1.Location = New System.Drawing.Point(10, 9)
        optUnderarmSeam1.Name = "optUnderarmSeam1"
        optUnderarmSeam1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam1.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam1.Properties.Caption = "Tapered"
        optUnderarmSeam1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optUnderarmSeam1.Properties.RadioGroupIndex = 1
        optUnderarmSeam1.Size = New System.Drawing.Size(82, 22)
        optUnderarmSeam1.TabIndex = 0
        optUnderarmSeam1.Tag = "1"
        grpSlvSettings.Appearance.BackColor = System.Drawing.Color.White
        grpSlvSettings.Appearance.Options.UseBackColor = True
        grpSlvSettings.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvSettings.AppearanceCaption.Options.UseFont = True
        grpSlvSettings.Controls.Add(Me.XtraScrollableControl24)
        grpSlvSettings.Location = New System.Drawing.Point(574, 8)
        grpSlvSettings.Name = "grpSlvSettings"
        grpSlvSettings.Size = New System.Drawing.Size(190, 285)
        grpSlvSettings.TabIndex = 10
        grpSlvSettings.Text = "Settings"
        XtraScrollableControl24.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl24.Appearance.Options.UseBackColor = True
        XtraScrollableControl24.Controls.Add(cmbSleevePleatWidth)
        XtraScrollableControl24.Controls.Add(cmbSleeveFlare)
        XtraScrollableControl24.Controls.Add(cmbSleeveElbow)
        XtraScrollableControl24.Controls.Add(cmbSleeveElbowDepth)
        XtraScrollableControl24.Controls.Add(cmbSleeveHemWidth)
        XtraScrollableControl24.Controls.Add(LabelControl3)
        XtraScrollableControl24.Controls.Add(cmbSleeveHemCir)
        XtraScrollableControl24.Controls.Add(LabelControl10)
        XtraScrollableControl24.Controls.Add(LabelControl34)
        XtraScrollableControl24.Controls.Add(LabelControl9)
        XtraScrollableControl24.Controls.Add(LabelControl8)
        XtraScrollableControl24.Controls.Add(cmbSleeveCuffWidth)
        XtraScrollableControl24.Controls.Add(LabelControl7)
        XtraScrollableControl24.Controls.Add(cmbSleeveCuffLength)
        XtraScrollableControl24.Controls.Add(LabelControl35)
        XtraScrollableControl24.Controls.Add(LabelControl6)
        XtraScrollableControl24.Controls.Add(LabelControl5)
        XtraScrollableControl24.Controls.Add(LabelControl4)
        XtraScrollableControl24.Controls.Add(cmbSleeveLength)
        XtraScrollableControl24.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl24.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl24.Name = "XtraScrollableControl24"
        XtraScrollableControl24.Size = New System.Drawing.Size(186, 254)
        XtraScrollableControl24.TabIndex = 0
        cmbSleevePleatWidth.Enabled = False
        cmbSleevePleatWidth.Location = New System.Drawing.Point(103, 160)
        cmbSleevePleatWidth.Name = "cmbSleevePleatWidth"
        cmbSleevePleatWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleevePleatWidth.Properties.Appearance.Options.UseFont = True
        cmbSleevePleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleevePleatWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleevePleatWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleevePleatWidth.Size = New System.Drawing.Size(68, 24)
        cmbSleevePleatWidth.TabIndex = 35
        cmbSleeveFlare.Enabled = False
        cmbSleeveFlare.Location = New System.Drawing.Point(103, 134)
        cmbSleeveFlare.Name = "cmbSleeveFlare"
        cmbSleeveFlare.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveFlare.Properties.Appearance.Options.UseFont = True
        cmbSleeveFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveFlare.Size = New System.Drawing.Size(68, 24)
        cmbSleeveFlare.TabIndex = 34
        cmbSleeveElbow.Enabled = False
        cmbSleeveElbow.Location = New System.Drawing.Point(103, 110)
        cmbSleeveElbow.Name = "cmbSleeveElbow"
        cmbSleeveElbow.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveElbow.Properties.Appearance.Options.UseFont = True
        cmbSleeveElbow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveElbow.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveElbow.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveElbow.Size = New System.Drawing.Size(68, 24)
        cmbSleeveElbow.TabIndex = 33
        cmbSleeveElbowDepth.Enabled = False
        cmbSleeveElbowDepth.Location = New System.Drawing.Point(103, 85)
        cmbSleeveElbowDepth.Name = "cmbSleeveElbowDepth"
        cmbSleeveElbowDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveElbowDepth.Properties.Appearance.Options.UseFont = True
        cmbSleeveElbowDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveElbowDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveElbowDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveElbowDepth.Size = New System.Drawing.Size(68, 24)
        cmbSleeveElbowDepth.TabIndex = 32
        cmbSleeveHemWidth.Enabled = False
        cmbSleeveHemWidth.Location = New System.Drawing.Point(103, 59)
        cmbSleeveHemWidth.Name = "cmbSleeveHemWidth"
        cmbSleeveHemWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveHemWidth.Properties.Appearance.Options.UseFont = True
        cmbSleeveHemWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveHemWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveHemWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveHemWidth.Size = New System.Drawing.Size(68, 24)
        cmbSleeveHemWidth.TabIndex = 31
        LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.Location = New System.Drawing.Point(11, 205)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New System.Drawing.Size(92, 18)
        LabelControl3.TabIndex = 21
        LabelControl3.Text = "Cuff Length:"
        cmbSleeveHemCir.Enabled = False
        cmbSleeveHemCir.Location = New System.Drawing.Point(103, 35)
        cmbSleeveHemCir.Name = "cmbSleeveHemCir"
        cmbSleeveHemCir.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveHemCir.Properties.Appearance.Options.UseFont = True
        cmbSleeveHemCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveHemCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveHemCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveHemCir.Size = New System.Drawing.Size(68, 24)
        cmbSleeveHemCir.TabIndex = 30
        LabelControl10.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl10.Appearance.Options.UseFont = True
        LabelControl10.Location = New System.Drawing.Point(8, 163)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New System.Drawing.Size(90, 18)
        LabelControl10.TabIndex = 29
        LabelControl10.Text = "Pleat Width:"
        LabelControl34.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl34.Appearance.Options.UseFont = True
        LabelControl34.Location = New System.Drawing.Point(11, 230)
        LabelControl34.Name = "LabelControl34"
        LabelControl34.Size = New System.Drawing.Size(84, 18)
        LabelControl34.TabIndex = 20
        LabelControl34.Text = "Cuff Width:"
        LabelControl9.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.Location = New System.Drawing.Point(8, 137)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New System.Drawing.Size(90, 18)
        LabelControl9.TabIndex = 28
        LabelControl9.Text = "Sleeve Flare"
        LabelControl8.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.Location = New System.Drawing.Point(8, 113)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(108, 18)
        LabelControl8.TabIndex = 27
        LabelControl8.Text = "Elbow Circum:"
        cmbSleeveCuffWidth.Enabled = False
        cmbSleeveCuffWidth.Location = New System.Drawing.Point(103, 227)
        cmbSleeveCuffWidth.Name = "cmbSleeveCuffWidth"
        cmbSleeveCuffWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveCuffWidth.Properties.Appearance.Options.UseFont = True
        cmbSleeveCuffWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveCuffWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveCuffWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveCuffWidth.Size = New System.Drawing.Size(68, 24)
        cmbSleeveCuffWidth.TabIndex = 19
        LabelControl7.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Location = New System.Drawing.Point(8, 88)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New System.Drawing.Size(100, 18)
        LabelControl7.TabIndex = 26
        LabelControl7.Text = "Elbow Depth:"
        cmbSleeveCuffLength.Enabled = False
        cmbSleeveCuffLength.Location = New System.Drawing.Point(103, 202)
        cmbSleeveCuffLength.Name = "cmbSleeveCuffLength"
        cmbSleeveCuffLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveCuffLength.Properties.Appearance.Options.UseFont = True
        cmbSleeveCuffLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveCuffLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveCuffLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveCuffLength.Size = New System.Drawing.Size(68, 24)
        cmbSleeveCuffLength.TabIndex = 18
        LabelControl35.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl35.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl35.Appearance.Options.UseBackColor = True
        LabelControl35.Appearance.Options.UseFont = True
        LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl35.Location = New System.Drawing.Point(10, 192)
        LabelControl35.Name = "LabelControl35"
        LabelControl35.Size = New System.Drawing.Size(160, 2)
        LabelControl35.TabIndex = 17
        LabelControl6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl6.Appearance.Options.UseFont = True
        LabelControl6.Location = New System.Drawing.Point(8, 62)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New System.Drawing.Size(86, 18)
        LabelControl6.TabIndex = 25
        LabelControl6.Text = "Hem Allow:"
        LabelControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.Location = New System.Drawing.Point(7, 38)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New System.Drawing.Size(99, 18)
        LabelControl5.TabIndex = 24
        LabelControl5.Text = "Hem Circum:"
        LabelControl4.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl4.Appearance.Options.UseFont = True
        LabelControl4.Location = New System.Drawing.Point(7, 14)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New System.Drawing.Size(111, 18)
        LabelControl4.TabIndex = 23
        LabelControl4.Text = "Sleeve Length:"
        cmbSleeveLength.Enabled = False
        cmbSleeveLength.Location = New System.Drawing.Point(103, 11)
        cmbSleeveLength.Name = "cmbSleeveLength"
        cmbSleeveLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveLength.Properties.Appearance.Options.UseFont = True
        cmbSleeveLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveLength.Size = New System.Drawing.Size(68, 24)
        cmbSleeveLength.TabIndex = 22
        tabCollar.AutoScroll = True
        tabCollar.Controls.Add(Me.GroupControl27)
        tabCollar.Controls.Add(Me.GroupControl18)
        tabCollar.Controls.Add(Me.grpCollarStyle)
        tabCollar.Controls.Add(Me.grpCollarRoll)
        tabCollar.Controls.Add(Me.grpCollarShawlNotch)
        tabCollar.ImageOptions.Image = CType(resources.GetObject("tabCollar.ImageOptions.Image"), System.Drawing.Image)
        tabCollar.Name = "tabCollar"
        tabCollar.Size = New System.Drawing.Size(1131, 733)
        tabCollar.Text = "Collar"
        GroupControl27.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        GroupControl27.Appearance.Options.UseFont = True
        GroupControl27.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl27.AppearanceCaption.Options.UseFont = True
        GroupControl27.Controls.Add(Me.lstCollarStyles)
        GroupControl27.Location = New System.Drawing.Point(22, 17)
        GroupControl27.Name = "GroupControl27"
        GroupControl27.Size = New System.Drawing.Size(165, 546)
        GroupControl27.TabIndex = 364
        GroupControl27.Text = "Collar Style"
        lstCollarStyles.Appearance.BackColor = System.Drawing.Color.White
        lstCollarStyles.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lstCollarStyles.Appearance.Options.UseBackColor = True
        lstCollarStyles.Appearance.Options.UseFont = True
        lstCollarStyles.AppearanceHighlight.BackColor = System.Drawing.Color.Transparent
        lstCollarStyles.AppearanceHighlight.Font = New System.Drawing.Font("Verdana", 8.25!)
        lstCollarStyles.AppearanceHighlight.Options.UseBackColor = True
        lstCollarStyles.AppearanceHighlight.Options.UseFont = True
        lstCollarStyles.AppearanceSelected.BackColor = System.Drawing.Color.Transparent
        lstCollarStyles.AppearanceSelected.Font = New System.Drawing.Font("Verdana", 8.25!)
        lstCollarStyles.AppearanceSelected.Options.UseBackColor = True
        lstCollarStyles.AppearanceSelected.Options.UseFont = True
        lstCollarStyles.Dock = System.Windows.Forms.DockStyle.Fill
        lstCollarStyles.ImageList = Me.imgStyles
        lstCollarStyles.Location = New System.Drawing.Point(2, 29)
        lstCollarStyles.Name = "lstCollarStyles"
        lstCollarStyles.Size = New System.Drawing.Size(161, 515)
        lstCollarStyles.TabIndex = 361
        GroupControl18.Appearance.BackColor = System.Drawing.Color.White
        GroupControl18.Appearance.Options.UseBackColor = True
        GroupControl18.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl18.AppearanceCaption.Options.UseFont = True
        GroupControl18.Controls.Add(Me.XtraScrollableControl6)
        GroupControl18.Location = New System.Drawing.Point(204, 17)
        GroupControl18.Name = "GroupControl18"
        GroupControl18.Size = New System.Drawing.Size(135, 134)
        GroupControl18.TabIndex = 40
        GroupControl18.Text = "Style Line"
        XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl6.Appearance.Options.UseBackColor = True
        XtraScrollableControl6.Controls.Add(Me.optCollarLine2)
        XtraScrollableControl6.Controls.Add(Me.optCollarLine3)
        XtraScrollableControl6.Controls.Add(Me.optCollarLine1)
        XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl6.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl6.Name = "XtraScrollableControl6"
        XtraScrollableControl6.Size = New System.Drawing.Size(131, 103)
        XtraScrollableControl6.TabIndex = 0
        optCollarLine2.Location = New System.Drawing.Point(10, 36)
        optCollarLine2.Name = "optCollarLine2"
        optCollarLine2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollarLine2.Properties.Appearance.Options.UseFont = True
        optCollarLine2.Properties.Caption = "Curved"
        optCollarLine2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollarLine2.Properties.RadioGroupIndex = 1
        optCollarLine2.Size = New System.Drawing.Size(105, 22)
        optCollarLine2.TabIndex = 0
        optCollarLine2.TabStop = False
        optCollarLine2.Tag = "2"
        optCollarLine3.Location = New System.Drawing.Point(10, 66)
        optCollarLine3.Name = "optCollarLine3"
        optCollarLine3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollarLine3.Properties.Appearance.Options.UseFont = True
        optCollarLine3.Properties.Caption = "Scalloped"
        optCollarLine3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollarLine3.Properties.RadioGroupIndex = 1
        optCollarLine3.Size = New System.Drawing.Size(105, 22)
        optCollarLine3.TabIndex = 1
        optCollarLine3.TabStop = False
        optCollarLine3.Tag = "3"
        optCollarLine1.EditValue = True
        optCollarLine1.Location = New System.Drawing.Point(10, 6)
        optCollarLine1.Name = "optCollarLine1"
        optCollarLine1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollarLine1.Properties.Appearance.Options.UseFont = True
        optCollarLine1.Properties.Caption = "Straight"
        optCollarLine1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollarLine1.Properties.RadioGroupIndex = 1
        optCollarLine1.Size = New System.Drawing.Size(105, 22)
        optCollarLine1.TabIndex = 22
        optCollarLine1.Tag = "1"
        grpCollarStyle.Appearance.BackColor = System.Drawing.Color.White
        grpCollarStyle.Appearance.Options.UseBackColor = True
        grpCollarStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpCollarStyle.AppearanceCaption.Options.UseFont = True
        grpCollarStyle.Controls.Add(Me.XtraScrollableControl31)
        grpCollarStyle.Location = New System.Drawing.Point(355, 17)
        grpCollarStyle.Name = "grpCollarStyle"
        grpCollarStyle.Size = New System.Drawing.Size(117, 435)
        grpCollarStyle.TabIndex = 13
        grpCollarStyle.Text = "Settings"
        XtraScrollableControl31.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl31.Appearance.Options.UseBackColor = True
        XtraScrollableControl31.Controls.Add(Me.Label3)
        XtraScrollableControl31.Controls.Add(cmbCollarBandHeight)
        XtraScrollableControl31.Controls.Add(Me.Label2)
        XtraScrollableControl31.Controls.Add(cmbCollarBandWidth)
        XtraScrollableControl31.Controls.Add(chkCollarBand)
        XtraScrollableControl31.Controls.Add(Me.Label1)
        XtraScrollableControl31.Controls.Add(cmbCollar)
        XtraScrollableControl31.Controls.Add(LabelControl41)
        XtraScrollableControl31.Controls.Add(LabelControl26)
        XtraScrollableControl31.Controls.Add(LabelControl22)
        XtraScrollableControl31.Controls.Add(LabelControl23)
        XtraScrollableControl31.Controls.Add(cmbCollarSpread)
        XtraScrollableControl31.Controls.Add(cmbCollarPoints)
        XtraScrollableControl31.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl31.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl31.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl31.Name = "XtraScrollableControl31"
        XtraScrollableControl31.Size = New System.Drawing.Size(113, 404)
        XtraScrollableControl31.TabIndex = 0
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.Location = New System.Drawing.Point(17, 345)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(107, 18)
        Label3.TabIndex = 48
        Label3.Text = "Height at CF:"
        cmbCollarBandHeight.Enabled = False
        cmbCollarBandHeight.Location = New System.Drawing.Point(20, 372)
        cmbCollarBandHeight.Name = "cmbCollarBandHeight"
        cmbCollarBandHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollarBandHeight.Properties.Appearance.Options.UseFont = True
        cmbCollarBandHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarBandHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollarBandHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbCollarBandHeight.Size = New System.Drawing.Size(68, 24)
        cmbCollarBandHeight.TabIndex = 47
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.Location = New System.Drawing.Point(17, 283)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(103, 18)
        Label2.TabIndex = 28
        Label2.Text = "Width at CB:"
        cmbCollarBandWidth.Enabled = False
        cmbCollarBandWidth.Location = New System.Drawing.Point(20, 310)
        cmbCollarBandWidth.Name = "cmbCollarBandWidth"
        cmbCollarBandWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollarBandWidth.Properties.Appearance.Options.UseFont = True
        cmbCollarBandWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarBandWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollarBandWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbCollarBandWidth.Size = New System.Drawing.Size(68, 24)
        cmbCollarBandWidth.TabIndex = 27
        chkCollarBand.Enabled = False
        chkCollarBand.Location = New System.Drawing.Point(13, 245)
        chkCollarBand.Name = "chkCollarBand"
        chkCollarBand.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkCollarBand.Properties.Appearance.Options.UseFont = True
        chkCollarBand.Properties.Caption = "Collar Band"
        chkCollarBand.Size = New System.Drawing.Size(97, 22)
        chkCollarBand.TabIndex = 26
        Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New System.Drawing.Point(8, 147)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(102, 36)
        Label1.TabIndex = 25
        Label1.Text = "Collar Width at Center Back:"
        cmbCollar.Enabled = False
        cmbCollar.Location = New System.Drawing.Point(20, 191)
        cmbCollar.Name = "cmbCollar"
        cmbCollar.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollar.Properties.Appearance.Options.UseFont = True
        cmbCollar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbCollar.Size = New System.Drawing.Size(68, 24)
        cmbCollar.TabIndex = 24
        LabelControl41.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl41.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl41.Appearance.Options.UseBackColor = True
        LabelControl41.Appearance.Options.UseFont = True
        LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl41.Location = New System.Drawing.Point(16, 230)
        LabelControl41.Name = "LabelControl41"
        LabelControl41.Size = New System.Drawing.Size(75, 2)
        LabelControl41.TabIndex = 23
        LabelControl26.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl26.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl26.Appearance.Options.UseBackColor = True
        LabelControl26.Appearance.Options.UseFont = True
        LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl26.Location = New System.Drawing.Point(12, 132)
        LabelControl26.Name = "LabelControl26"
        LabelControl26.Size = New System.Drawing.Size(75, 2)
        LabelControl26.TabIndex = 23
        LabelControl22.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl22.Appearance.Options.UseFont = True
        LabelControl22.Location = New System.Drawing.Point(15, 10)
        LabelControl22.Name = "LabelControl22"
        LabelControl22.Size = New System.Drawing.Size(92, 18)
        LabelControl22.TabIndex = 21
        LabelControl22.Text = "Collar Points"
        LabelControl23.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl23.Appearance.Options.UseFont = True
        LabelControl23.Location = New System.Drawing.Point(16, 70)
        LabelControl23.Name = "LabelControl23"
        LabelControl23.Size = New System.Drawing.Size(99, 18)
        LabelControl23.TabIndex = 20
        LabelControl23.Text = "Collar Spread"
        cmbCollarSpread.Location = New System.Drawing.Point(20, 95)
        cmbCollarSpread.Name = "cmbCollarSpread"
        cmbCollarSpread.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollarSpread.Properties.Appearance.Options.UseFont = True
        cmbCollarSpread.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarSpread.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollarSpread.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbCollarSpread.Size = New System.Drawing.Size(68, 24)
        cmbCollarSpread.TabIndex = 19
        cmbCollarPoints.Location = New System.Drawing.Point(20, 33)
        cmbCollarPoints.Name = "cmbCollarPoints"
        cmbCollarPoints.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollarPoints.Properties.Appearance.Options.UseFont = True
        cmbCollarPoints.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarPoints.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollarPoints.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbCollarPoints.Size = New System.Drawing.Size(68, 24)
        cmbCollarPoints.TabIndex = 18
        grpCollarRoll.Appearance.BackColor = System.Drawing.Color.White
        grpCollarRoll.Appearance.Options.UseBackColor = True
        grpCollarRoll.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpCollarRoll.AppearanceCaption.Options.UseFont = True
        grpCollarRoll.Controls.Add(Me.XtraScrollableControl29)
        grpCollarRoll.Location = New System.Drawing.Point(204, 175)
        grpCollarRoll.Name = "grpCollarRoll"
        grpCollarRoll.Size = New System.Drawing.Size(135, 156)
        grpCollarRoll.TabIndex = 11
        grpCollarRoll.Text = "Roll Type"
        XtraScrollableControl29.Appearance.BackColor = System.Drawing.Color.White
    End Sub

End Class
