Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmJumpsuits))
        cmbDartOverride.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbDartOverride.Properties.Appearance.Options.UseFont = True
        cmbDartOverride.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbDartOverride.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbDartOverride.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbDartOverride.Size = New Size(63, 24)
        cmbDartOverride.TabIndex = 35
        LabelControl40.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl40.Appearance.Options.UseFont = True
        LabelControl40.Location = New Point(9, 12)
        LabelControl40.Name = "LabelControl40"
        LabelControl40.Size = New Size(100, 18)
        LabelControl40.TabIndex = 29
        LabelControl40.Text = "Dart Override"
        GroupControl36.Appearance.BackColor = Color.White
        GroupControl36.Appearance.Options.UseBackColor = True
        GroupControl36.AppearanceCaption.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl36.AppearanceCaption.Options.UseFont = True
        GroupControl36.Controls.Add(XtraScrollableControl35)
        GroupControl36.Location = New Point(334, 14)
        GroupControl36.Name = "GroupControl36"
        GroupControl36.Size = New Size(184, 143)
        GroupControl36.TabIndex = 12
        GroupControl36.Text = "Dart Lengths"
        XtraScrollableControl35.Appearance.BackColor = Color.White
        XtraScrollableControl35.Appearance.Options.UseBackColor = True
        XtraScrollableControl35.Controls.Add(cmbBLDartLength)
        XtraScrollableControl35.Controls.Add(cmbBUDartLength)
        XtraScrollableControl35.Controls.Add(cmbFLDartLength)
        XtraScrollableControl35.Controls.Add(LabelControl45)
        XtraScrollableControl35.Controls.Add(LabelControl46)
        XtraScrollableControl35.Controls.Add(LabelControl47)
        XtraScrollableControl35.Controls.Add(LabelControl48)
        XtraScrollableControl35.Controls.Add(cmbFUDartLength)
        XtraScrollableControl35.Dock = DockStyle.Fill
        XtraScrollableControl35.Location = New Point(2, 29)
        XtraScrollableControl35.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl35.Name = "XtraScrollableControl35"
        XtraScrollableControl35.Size = New Size(180, 112)
        XtraScrollableControl35.TabIndex = 0
        cmbBLDartLength.Location = New Point(107, 83)
        cmbBLDartLength.Name = "cmbBLDartLength"
        cmbBLDartLength.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBLDartLength.Properties.Appearance.Options.UseFont = True
        cmbBLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBLDartLength.Size = New Size(63, 24)
        cmbBLDartLength.TabIndex = 32
        cmbBUDartLength.Location = New Point(107, 57)
        cmbBUDartLength.Name = "cmbBUDartLength"
        cmbBUDartLength.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBUDartLength.Properties.Appearance.Options.UseFont = True
        cmbBUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBUDartLength.Size = New Size(63, 24)
        cmbBUDartLength.TabIndex = 31
        cmbFLDartLength.Location = New Point(107, 32)
        cmbFLDartLength.Name = "cmbFLDartLength"
        cmbFLDartLength.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFLDartLength.Properties.Appearance.Options.UseFont = True
        cmbFLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFLDartLength.Size = New Size(63, 24)
        cmbFLDartLength.TabIndex = 30
        LabelControl45.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl45.Appearance.Options.UseFont = True
        LabelControl45.Location = New Point(9, 86)
        LabelControl45.Name = "LabelControl45"
        LabelControl45.Size = New Size(94, 18)
        LabelControl45.TabIndex = 26
        LabelControl45.Text = "Lower Back:"
        LabelControl46.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl46.Appearance.Options.UseFont = True
        LabelControl46.Location = New Point(9, 60)
        LabelControl46.Name = "LabelControl46"
        LabelControl46.Size = New Size(92, 18)
        LabelControl46.TabIndex = 25
        LabelControl46.Text = "Upper Back:"
        LabelControl47.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl47.Appearance.Options.UseFont = True
        LabelControl47.Location = New Point(8, 35)
        LabelControl47.Name = "LabelControl47"
        LabelControl47.Size = New Size(98, 18)
        LabelControl47.TabIndex = 24
        LabelControl47.Text = "Lower Front:"
        LabelControl48.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl48.Appearance.Options.UseFont = True
        LabelControl48.Location = New Point(8, 9)
        LabelControl48.Name = "LabelControl48"
        LabelControl48.Size = New Size(96, 18)
        LabelControl48.TabIndex = 23
        LabelControl48.Text = "Upper Front:"
        cmbFUDartLength.Location = New Point(107, 6)
        cmbFUDartLength.Name = "cmbFUDartLength"
        cmbFUDartLength.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFUDartLength.Properties.Appearance.Options.UseFont = True
        cmbFUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFUDartLength.Size = New Size(63, 24)
        cmbFUDartLength.TabIndex = 22
        tabSleeve.AutoScroll = True
        tabSleeve.Controls.Add(GroupControl29)
        tabSleeve.Controls.Add(GroupControl28)
        tabSleeve.Controls.Add(grpSlvCap)
        tabSleeve.Controls.Add(grpSlvPlacket)
        tabSleeve.Controls.Add(grpSlvGodet)
        tabSleeve.Controls.Add(grpSlvLength)
        tabSleeve.Controls.Add(grpSlvHemShape)
        tabSleeve.Controls.Add(grpSlvUnderarm)
        tabSleeve.Controls.Add(grpSlvSettings)
        tabSleeve.ImageOptions.Image = CType(resources.GetObject("tabSleeve.ImageOptions.Image"), Drawing.Image)
        tabSleeve.Name = "tabSleeve"
        tabSleeve.Size = New Size(1213, 741)
        tabSleeve.Text = "Sleeve"
        GroupControl29.Appearance.Font = New Drawing.Font("Verdana", 8.25!)
        GroupControl29.Appearance.Options.UseFont = True
        GroupControl29.AppearanceCaption.Font = New Drawing.Font("Verdana", 8.5!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl29.AppearanceCaption.Options.UseFont = True
        GroupControl29.Controls.Add(lstSleeveCuffs)
        GroupControl29.Location = New Point(449, 18)
        GroupControl29.Name = "GroupControl29"
        GroupControl29.Size = New Size(139, 458)
        GroupControl29.TabIndex = 365
        GroupControl29.Text = "Sleeve Cuffs"
        lstSleeveCuffs.Appearance.BackColor = Color.White
        lstSleeveCuffs.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        lstSleeveCuffs.Appearance.Options.UseBackColor = True
        lstSleeveCuffs.Appearance.Options.UseFont = True
        lstSleeveCuffs.AppearanceHighlight.BackColor = Color.Transparent
        lstSleeveCuffs.AppearanceHighlight.Font = New Drawing.Font("Verdana", 8.25!)
        lstSleeveCuffs.AppearanceHighlight.Options.UseBackColor = True
        lstSleeveCuffs.AppearanceHighlight.Options.UseFont = True
        lstSleeveCuffs.AppearanceSelected.BackColor = Color.Transparent
        lstSleeveCuffs.AppearanceSelected.Font = New Drawing.Font("Verdana", 8.25!)
        lstSleeveCuffs.AppearanceSelected.Options.UseBackColor = True
        lstSleeveCuffs.AppearanceSelected.Options.UseFont = True
        lstSleeveCuffs.Dock = DockStyle.Fill
        lstSleeveCuffs.ImageList = imgStyles
        lstSleeveCuffs.Location = New Point(2, 29)
        lstSleeveCuffs.Name = "lstSleeveCuffs"
        lstSleeveCuffs.Size = New Size(135, 427)
        lstSleeveCuffs.TabIndex = 361
        GroupControl28.Appearance.Font = New Drawing.Font("Verdana", 8.25!)
        GroupControl28.Appearance.Options.UseFont = True
        GroupControl28.AppearanceCaption.Font = New Drawing.Font("Verdana", 8.5!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl28.AppearanceCaption.Options.UseFont = True
        GroupControl28.Controls.Add(lstSleeveStyles)
        GroupControl28.Location = New Point(14, 18)
        GroupControl28.Name = "GroupControl28"
        GroupControl28.Size = New Size(150, 613)
        GroupControl28.TabIndex = 364
        GroupControl28.Text = "Sleeve Style"
        lstSleeveStyles.Appearance.BackColor = Color.White
        lstSleeveStyles.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        lstSleeveStyles.Appearance.Options.UseBackColor = True
        lstSleeveStyles.Appearance.Options.UseFont = True
        lstSleeveStyles.AppearanceHighlight.BackColor = Color.Transparent
        lstSleeveStyles.AppearanceHighlight.Font = New Drawing.Font("Verdana", 8.25!)
        lstSleeveStyles.AppearanceHighlight.Options.UseBackColor = True
        lstSleeveStyles.AppearanceHighlight.Options.UseFont = True
        lstSleeveStyles.AppearanceSelected.BackColor = Color.Transparent
        lstSleeveStyles.AppearanceSelected.Font = New Drawing.Font("Verdana", 8.25!)
        lstSleeveStyles.AppearanceSelected.Options.UseBackColor = True
        lstSleeveStyles.AppearanceSelected.Options.UseFont = True
        lstSleeveStyles.Dock = DockStyle.Fill
        lstSleeveStyles.ImageList = imgStyles
        lstSleeveStyles.Location = New Point(2, 29)
        lstSleeveStyles.Name = "lstSleeveStyles"
        lstSleeveStyles.Size = New Size(146, 582)
        lstSleeveStyles.TabIndex = 361
        grpSlvCap.Appearance.BackColor = Color.White
        grpSlvCap.Appearance.Options.UseBackColor = True
        grpSlvCap.AppearanceCaption.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvCap.AppearanceCaption.Options.UseFont = True
        grpSlvCap.Controls.Add(XtraScrollableControl25)
        grpSlvCap.Location = New Point(606, 327)
        grpSlvCap.Name = "grpSlvCap"
        grpSlvCap.Size = New Size(180, 179)
        grpSlvCap.TabIndex = 63
        grpSlvCap.Text = "Cap Settings"
        XtraScrollableControl25.Appearance.BackColor = Color.White
        XtraScrollableControl25.Appearance.Options.UseBackColor = True
        XtraScrollableControl25.Controls.Add(cmdCapReset)
        XtraScrollableControl25.Controls.Add(cmdCapUp)
        XtraScrollableControl25.Controls.Add(cmdCapDown)
        XtraScrollableControl25.Controls.Add(LabelControl14)
        XtraScrollableControl25.Controls.Add(lblCapEase)
        XtraScrollableControl25.Controls.Add(LabelControl13)
        XtraScrollableControl25.Controls.Add(cmbSleeveGathers)
        XtraScrollableControl25.Controls.Add(cmbSleeveCap)
        XtraScrollableControl25.Controls.Add(LabelControl11)
        XtraScrollableControl25.Controls.Add(LabelControl12)
        XtraScrollableControl25.Dock = DockStyle.Fill
        XtraScrollableControl25.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl25.Location = New Point(2, 29)
        XtraScrollableControl25.Name = "XtraScrollableControl25"
        XtraScrollableControl25.Size = New Size(176, 148)
        XtraScrollableControl25.TabIndex = 0
        cmdCapReset.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCapReset.Appearance.Options.UseFont = True
        cmdCapReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdCapReset.ImageOptions.Image = CType(resources.GetObject("cmdCapReset.ImageOptions.Image"), Drawing.Image)
        cmdCapReset.Location = New Point(136, 5)
        cmdCapReset.Name = "cmdCapReset"
        cmdCapReset.Size = New Size(32, 32)
        cmdCapReset.TabIndex = 41
        cmdCapUp.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCapUp.Appearance.Options.UseFont = True
        cmdCapUp.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdCapUp.ImageOptions.Image = CType(resources.GetObject("cmdCapUp.ImageOptions.Image"), Drawing.Image)
        cmdCapUp.Location = New Point(106, 41)
        cmdCapUp.Name = "cmdCapUp"
        cmdCapUp.Size = New Size(29, 25)
        cmdCapUp.TabIndex = 40
        cmdCapDown.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCapDown.Appearance.Options.UseFont = True
        cmdCapDown.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdCapDown.ImageOptions.Image = CType(resources.GetObject("cmdCapDown.ImageOptions.Image"), Drawing.Image)
        cmdCapDown.Location = New Point(74, 41)
        cmdCapDown.Name = "cmdCapDown"
        cmdCapDown.Size = New Size(29, 25)
        cmdCapDown.TabIndex = 39
        LabelControl14.Appearance.BackColor = Color.Gainsboro
        LabelControl14.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl14.Appearance.Options.UseBackColor = True
        LabelControl14.Appearance.Options.UseFont = True
        LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl14.Location = New Point(23, 71)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New Size(122, 2)
        LabelControl14.TabIndex = 38
        lblCapEase.BackColor = Color.FloralWhite
        lblCapEase.CharacterOnly = False
        lblCapEase.EnterFocusColor = Color.LemonChiffon
        lblCapEase.EnterKey = False
        lblCapEase.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblCapEase.Location = New Point(73, 13)
        lblCapEase.Mandatory = False
        lblCapEase.MandatoryColor = Color.Empty
        lblCapEase.Name = "lblCapEase"
        lblCapEase.NumericOnly = True
        lblCapEase.ReadOnly = True
        lblCapEase.ReplaceApostrophe = False
        lblCapEase.ReplaceChar = False
        lblCapEase.Size = New Size(55, 26)
        lblCapEase.TabIndex = 37
        LabelControl13.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl13.Appearance.Options.UseFont = True
        LabelControl13.Location = New Point(8, 17)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New Size(76, 18)
        LabelControl13.TabIndex = 36
        LabelControl13.Text = "Cap Ease:"
        cmbSleeveGathers.Enabled = False
        cmbSleeveGathers.Location = New Point(94, 110)
        cmbSleeveGathers.Name = "cmbSleeveGathers"
        cmbSleeveGathers.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveGathers.Properties.Appearance.Options.UseFont = True
        cmbSleeveGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveGathers.Size = New Size(63, 24)
        cmbSleeveGathers.TabIndex = 35
        cmbSleeveCap.Enabled = False
        cmbSleeveCap.Location = New Point(94, 85)
        cmbSleeveCap.Name = "cmbSleeveCap"
        cmbSleeveCap.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveCap.Properties.Appearance.Options.UseFont = True
        cmbSleeveCap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveCap.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveCap.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveCap.Size = New Size(63, 24)
        cmbSleeveCap.TabIndex = 34
        LabelControl11.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl11.Appearance.Options.UseFont = True
        LabelControl11.Location = New Point(9, 113)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Size = New Size(101, 18)
        LabelControl11.TabIndex = 29
        LabelControl11.Text = "Gather Ratio:"
        LabelControl12.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl12.Appearance.Options.UseFont = True
        LabelControl12.Location = New Point(9, 88)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New Size(88, 18)
        LabelControl12.TabIndex = 28
        LabelControl12.Text = "Cap Height:"
        grpSlvPlacket.Appearance.BackColor = Color.White
        grpSlvPlacket.Appearance.Options.UseBackColor = True
        grpSlvPlacket.AppearanceCaption.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvPlacket.AppearanceCaption.Options.UseFont = True
        grpSlvPlacket.Controls.Add(XtraScrollableControl23)
        grpSlvPlacket.Location = New Point(313, 362)
        grpSlvPlacket.Name = "grpSlvPlacket"
        grpSlvPlacket.Size = New Size(123, 144)
        grpSlvPlacket.TabIndex = 57
        grpSlvPlacket.Text = "Plackets"
        XtraScrollableControl23.Appearance.BackColor = Color.White
        XtraScrollableControl23.Appearance.Options.UseBackColor = True
        XtraScrollableControl23.Controls.Add(optPlacket3)
        XtraScrollableControl23.Controls.Add(optPlacket2)
        XtraScrollableControl23.Controls.Add(optPlacket0)
        XtraScrollableControl23.Dock = DockStyle.Fill
        XtraScrollableControl23.Location = New Point(2, 29)
        XtraScrollableControl23.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl23.Name = "XtraScrollableControl23"
        XtraScrollableControl23.Size = New Size(119, 113)
        XtraScrollableControl23.TabIndex = 0
        optPlacket3.Enabled = False
        optPlacket3.Location = New Point(8, 70)
        optPlacket3.Name = "optPlacket3"
        optPlacket3.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPlacket3.Properties.Appearance.Options.UseFont = True
        optPlacket3.Properties.Caption = "Facing"
        optPlacket3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optPlacket3.Properties.RadioGroupIndex = 1
        optPlacket3.Size = New Size(100, 22)
        optPlacket3.TabIndex = 3
        optPlacket3.TabStop = False
        optPlacket3.Tag = "3"
        optPlacket2.Enabled = False
        optPlacket2.Location = New Point(8, 39)
        optPlacket2.Name = "optPlacket2"
        optPlacket2.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPlacket2.Properties.Appearance.Options.UseFont = True
        optPlacket2.Properties.Caption = "Bias Bound"
        optPlacket2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optPlacket2.Properties.RadioGroupIndex = 1
        optPlacket2.Size = New Size(100, 22)
        optPlacket2.TabIndex = 2
        optPlacket2.TabStop = False
        optPlacket2.Tag = "2"
        optPlacket0.EditValue = True
        optPlacket0.Location = New Point(8, 8)
        optPlacket0.Name = "optPlacket0"
        optPlacket0.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPlacket0.Properties.Appearance.Options.UseFont = True
        optPlacket0.Properties.Caption = "No Placket"
        optPlacket0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optPlacket0.Properties.RadioGroupIndex = 1
        optPlacket0.Size = New Size(100, 22)
        optPlacket0.TabIndex = 0
        optPlacket0.Tag = "0"
        grpSlvGodet.Appearance.BackColor = Color.White
        grpSlvGodet.Appearance.Options.UseBackColor = True
        grpSlvGodet.AppearanceCaption.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvGodet.AppearanceCaption.Options.UseFont = True
        grpSlvGodet.Controls.Add(XtraScrollableControl21)
        grpSlvGodet.Location = New Point(313, 231)
        grpSlvGodet.Name = "grpSlvGodet"
        grpSlvGodet.Size = New Size(123, 116)
        grpSlvGodet.TabIndex = 56
        grpSlvGodet.Text = "Godet Style"
        XtraScrollableControl21.Appearance.BackColor = Color.White
        XtraScrollableControl21.Appearance.Options.UseBackColor = True
        XtraScrollableControl21.Controls.Add(optSleeveGodet3)
        XtraScrollableControl21.Controls.Add(optSleeveGodet2)
        XtraScrollableControl21.Controls.Add(optSleeveGodet1)
        XtraScrollableControl21.Dock = DockStyle.Fill
        XtraScrollableControl21.Location = New Point(2, 29)
        XtraScrollableControl21.Name = "XtraScrollableControl21"
        XtraScrollableControl21.Size = New Size(119, 85)
        XtraScrollableControl21.TabIndex = 0
        optSleeveGodet3.Enabled = False
        optSleeveGodet3.Location = New Point(10, 58)
        optSleeveGodet3.Name = "optSleeveGodet3"
        optSleeveGodet3.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveGodet3.Properties.Appearance.Options.UseFont = True
        optSleeveGodet3.Properties.Caption = "Circle"
        optSleeveGodet3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optSleeveGodet3.Properties.RadioGroupIndex = 1
        optSleeveGodet3.Size = New Size(95, 22)
        optSleeveGodet3.TabIndex = 2
        optSleeveGodet3.TabStop = False
        optSleeveGodet3.Tag = "3"
        optSleeveGodet2.Enabled = False
        optSleeveGodet2.Location = New Point(10, 33)
        optSleeveGodet2.Name = "optSleeveGodet2"
        optSleeveGodet2.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveGodet2.Properties.Appearance.Options.UseFont = True
        optSleeveGodet2.Properties.Caption = "Semi-Circle"
        optSleeveGodet2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optSleeveGodet2.Properties.RadioGroupIndex = 1
        optSleeveGodet2.Size = New Size(95, 22)
        optSleeveGodet2.TabIndex = 1
        optSleeveGodet2.TabStop = False
        optSleeveGodet2.Tag = "2"
        optSleeveGodet1.EditValue = True
        optSleeveGodet1.Enabled = False
        optSleeveGodet1.Location = New Point(10, 8)
        optSleeveGodet1.Name = "optSleeveGodet1"
        optSleeveGodet1.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveGodet1.Properties.Appearance.Options.UseFont = True
        optSleeveGodet1.Properties.Caption = "Triangle"
        optSleeveGodet1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optSleeveGodet1.Properties.RadioGroupIndex = 1
        optSleeveGodet1.Size = New Size(95, 22)
        optSleeveGodet1.TabIndex = 0
        optSleeveGodet1.Tag = "1"
        grpSlvLength.Appearance.BackColor = Color.White
        grpSlvLength.Appearance.Options.UseBackColor = True
        grpSlvLength.AppearanceCaption.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvLength.AppearanceCaption.Options.UseFont = True
        grpSlvLength.Controls.Add(XtraScrollableControl19)
        grpSlvLength.Location = New Point(313, 18)
        grpSlvLength.Name = "grpSlvLength"
        grpSlvLength.Size = New Size(123, 190)
        grpSlvLength.TabIndex = 54
        grpSlvLength.Text = "Length"
        XtraScrollableControl19.Appearance.BackColor = Color.White
        XtraScrollableControl19.Appearance.Options.UseBackColor = True
        XtraScrollableControl19.Controls.Add(chkDetachable)
        XtraScrollableControl19.Controls.Add(LabelControl2)
        XtraScrollableControl19.Controls.Add(optSlvLength4)
        XtraScrollableControl19.Controls.Add(optSlvLength3)
        XtraScrollableControl19.Controls.Add(optSlvLength2)
        XtraScrollableControl19.Controls.Add(optSlvLength1)
        XtraScrollableControl19.Dock = DockStyle.Fill
        XtraScrollableControl19.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl19.Location = New Point(2, 29)
        XtraScrollableControl19.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl19.Name = "XtraScrollableControl19"
        XtraScrollableControl19.Size = New Size(119, 159)
        XtraScrollableControl19.TabIndex = 0
        chkDetachable.Enabled = False
        chkDetachable.Location = New Point(10, 128)
        chkDetachable.Name = "chkDetachable"
        chkDetachable.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkDetachable.Properties.Appearance.Options.UseFont = True
        chkDetachable.Properties.Caption = "Convertible"
        chkDetachable.Size = New Size(98, 22)
        chkDetachable.TabIndex = 24
        LabelControl2.Appearance.BackColor = Color.Gainsboro
        LabelControl2.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl2.Appearance.Options.UseBackColor = True
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl2.Location = New Point(10, 115)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New Size(87, 2)
        LabelControl2.TabIndex = 22
        optSlvLength4.EditValue = True
        optSlvLength4.Enabled = False
        optSlvLength4.Location = New Point(10, 83)
        optSlvLength4.Name = "optSlvLength4"
        optSlvLength4.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength4.Properties.Appearance.Options.UseFont = True
        optSlvLength4.Properties.Caption = "Wrist"
        optSlvLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optSlvLength4.Properties.RadioGroupIndex = 1
        optSlvLength4.Size = New Size(90, 22)
        optSlvLength4.TabIndex = 6
        optSlvLength4.Tag = "4"
        optSlvLength3.Enabled = False
        optSlvLength3.Location = New Point(10, 58)
        optSlvLength3.Name = "optSlvLength3"
        optSlvLength3.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength3.Properties.Appearance.Options.UseFont = True
        optSlvLength3.Properties.Caption = "Three Qtr"
        optSlvLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optSlvLength3.Properties.RadioGroupIndex = 1
        optSlvLength3.Size = New Size(90, 22)
        optSlvLength3.TabIndex = 2
        optSlvLength3.TabStop = False
        optSlvLength3.Tag = "3"
        optSlvLength2.Enabled = False
        optSlvLength2.Location = New Point(10, 33)
        optSlvLength2.Name = "optSlvLength2"
        optSlvLength2.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength2.Properties.Appearance.Options.UseFont = True
        optSlvLength2.Properties.Caption = "Elbow"
        optSlvLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optSlvLength2.Properties.RadioGroupIndex = 1
        optSlvLength2.Size = New Size(90, 22)
        optSlvLength2.TabIndex = 1
        optSlvLength2.TabStop = False
        optSlvLength2.Tag = "2"
        optSlvLength1.Enabled = False
        optSlvLength1.Location = New Point(10, 8)
        optSlvLength1.Name = "optSlvLength1"
        optSlvLength1.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength1.Properties.Appearance.Options.UseFont = True
        optSlvLength1.Properties.Caption = "Short"
        optSlvLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optSlvLength1.Properties.RadioGroupIndex = 1
        optSlvLength1.Size = New Size(90, 22)
        optSlvLength1.TabIndex = 0
        optSlvLength1.TabStop = False
        optSlvLength1.Tag = "1"
        grpSlvHemShape.Appearance.BackColor = Color.White
        grpSlvHemShape.Appearance.Options.UseBackColor = True
        grpSlvHemShape.AppearanceCaption.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvHemShape.AppearanceCaption.Options.UseFont = True
        grpSlvHemShape.Controls.Add(XtraScrollableControl18)
        grpSlvHemShape.Location = New Point(177, 277)
        grpSlvHemShape.Name = "grpSlvHemShape"
        grpSlvHemShape.Size = New Size(121, 247)
        grpSlvHemShape.TabIndex = 53
        grpSlvHemShape.Text = "Hemline"
        XtraScrollableControl18.Appearance.BackColor = Color.White
        XtraScrollableControl18.Appearance.Options.UseBackColor = True
        XtraScrollableControl18.Controls.Add(optSleeveHemShape7)
        XtraScrollableControl18.Controls.Add(optSleeveHemShape8)
        XtraScrollableControl18.Controls.Add(optSleeveHemShape6)
        XtraScrollableControl18.Controls.Add(optSleeveHemShape5)
        XtraScrollableControl18.Controls.Add(optSleeveHemShape4)
        XtraScrollableControl18.Controls.Add(optSleeveHemShape3)
        XtraScrollableControl18.Controls.Add(optSleeveHemShape2)
        XtraScrollableControl18.Controls.Add(optSleeveHemShape1)
        XtraScrollableControl18.Dock = DockStyle.Fill
        XtraScrollableControl18.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl18.Location = New Point(2, 29)
        XtraScrollableControl18.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl18.Name = "XtraScrollableControl18"
        XtraScrollableControl18.Size = New Size(117, 216)
        XtraScrollableControl18.TabIndex = 0
        optSleeveHemShape7.Enabled = False
        optSleeveHemShape7.Location = New Point(10, 188)
        optSleeveHemShape7.Name = "optSleeveHemShape7"
        optSleeveHemShape7.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape7.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape7.Properties.Caption = "Godet"
        optSleeveHemShape7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optSleeveHemShape7.Properties.RadioGroupIndex = 1
        optSleeveHemShape7.Size = New Size(90, 22)
        optSleeveHemShape7.TabIndex = 10
        optSleeveHemShape7.TabStop = False
        optSleeveHemShape7.Tag = "7"
        optSleeveHemShape8.Enabled = False
        optSleeveHemShape8.Location = New Point(10, 163)
        optSleeveHemShape8.Name = "optSleeveHemShape8"
        optSleeveHemShape8.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape8.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape8.Properties.Caption = "Wing Tip"
        optSleeveHemShape8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optSleeveHemShape8.Properties.RadioGroupIndex = 1
        optSleeveHemShape8.Size = New Size(90, 22)
        optSleeveHemShape8.TabIndex = 9
        optSleeveHemShape8.TabStop = False
        optSleeveHemShape8.Tag = "8"
        optSleeveHemShape6.Enabled = False
        optSleeveHemShape6.Location = New Point(10, 138)
        optSleeveHemShape6.Name = "optSleeveHemShape6"
        optSleeveHemShape6.Properties.Appearance.Font = New Drawing.Font("Verdana", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape6.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape6.Properties.Caption = "Pointed"
        optSleeveHemShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optSleeveHemShape6.Properties.RadioGroupIndex = 1
        optSleeveHemShape6.Size = New Size(90, 22)
        optSleeveHemShape6.TabIndex = 8
        optSleeveHemShape6.TabStop = False
        optSleeveHemShape6.Tag = "6"
        optSleeveHemShape5.Enabled = False
        optSleeveHemShape5.Location = New Point(10, 113)
    End Sub

End Class
