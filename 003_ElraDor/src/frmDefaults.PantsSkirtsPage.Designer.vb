Partial Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        seBPantUpDown.Properties.Appearance.Options.UseFont = True
        seBPantUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seBPantUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seBPantUpDown.Size = New System.Drawing.Size(55, 20)
        seBPantUpDown.TabIndex = 132
        seFPantUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seFPantUpDown.Location = New System.Drawing.Point(48, 31)
        seFPantUpDown.MenuManager = Me.barTools
        seFPantUpDown.Name = "seFPantUpDown"
        seFPantUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seFPantUpDown.Properties.Appearance.Options.UseFont = True
        seFPantUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seFPantUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seFPantUpDown.Size = New System.Drawing.Size(55, 20)
        seFPantUpDown.TabIndex = 132
        GroupControl19.Appearance.BackColor = System.Drawing.Color.White
        GroupControl19.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        GroupControl19.Appearance.Options.UseBackColor = True
        GroupControl19.Appearance.Options.UseFont = True
        GroupControl19.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl19.AppearanceCaption.Options.UseFont = True
        GroupControl19.Controls.Add(Me.XtraScrollableControl19)
        GroupControl19.Location = New System.Drawing.Point(465, 97)
        GroupControl19.Name = "GroupControl19"
        GroupControl19.Size = New System.Drawing.Size(161, 142)
        GroupControl19.TabIndex = 50
        GroupControl19.Text = "Crotch Cut"
        XtraScrollableControl19.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl19.Appearance.Options.UseBackColor = True
        XtraScrollableControl19.Controls.Add(Me.optPantCut4)
        XtraScrollableControl19.Controls.Add(Me.optPantCut3)
        XtraScrollableControl19.Controls.Add(Me.optPantCut2)
        XtraScrollableControl19.Controls.Add(Me.optPantCut1)
        XtraScrollableControl19.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl19.Location = New System.Drawing.Point(2, 20)
        XtraScrollableControl19.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl19.Name = "XtraScrollableControl19"
        XtraScrollableControl19.Size = New System.Drawing.Size(157, 120)
        XtraScrollableControl19.TabIndex = 0
        optPantCut4.Location = New System.Drawing.Point(8, 84)
        optPantCut4.Name = "optPantCut4"
        optPantCut4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPantCut4.Properties.Appearance.Options.UseFont = True
        optPantCut4.Properties.Caption = "Culotte Cut"
        optPantCut4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optPantCut4.Properties.RadioGroupIndex = 1
        optPantCut4.Size = New System.Drawing.Size(119, 19)
        optPantCut4.TabIndex = 2
        optPantCut4.TabStop = False
        optPantCut4.Tag = "4"
        optPantCut3.Location = New System.Drawing.Point(8, 58)
        optPantCut3.Name = "optPantCut3"
        optPantCut3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPantCut3.Properties.Appearance.Options.UseFont = True
        optPantCut3.Properties.Caption = "Jeans Cut"
        optPantCut3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optPantCut3.Properties.RadioGroupIndex = 1
        optPantCut3.Size = New System.Drawing.Size(103, 19)
        optPantCut3.TabIndex = 2
        optPantCut3.TabStop = False
        optPantCut3.Tag = "3"
        optPantCut2.Location = New System.Drawing.Point(8, 33)
        optPantCut2.Name = "optPantCut2"
        optPantCut2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPantCut2.Properties.Appearance.Options.UseFont = True
        optPantCut2.Properties.Caption = "Trouser Cut"
        optPantCut2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optPantCut2.Properties.RadioGroupIndex = 1
        optPantCut2.Size = New System.Drawing.Size(119, 19)
        optPantCut2.TabIndex = 1
        optPantCut2.TabStop = False
        optPantCut2.Tag = "2"
        optPantCut1.EditValue = True
        optPantCut1.Location = New System.Drawing.Point(8, 9)
        optPantCut1.Name = "optPantCut1"
        optPantCut1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPantCut1.Properties.Appearance.Options.UseFont = True
        optPantCut1.Properties.Caption = "Slack Cut"
        optPantCut1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optPantCut1.Properties.RadioGroupIndex = 1
        optPantCut1.Size = New System.Drawing.Size(103, 19)
        optPantCut1.TabIndex = 0
        optPantCut1.Tag = "1"
        GroupControl21.Appearance.BackColor = System.Drawing.Color.White
        GroupControl21.Appearance.Options.UseBackColor = True
        GroupControl21.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl21.AppearanceCaption.Options.UseFont = True
        GroupControl21.Controls.Add(Me.XtraScrollableControl21)
        GroupControl21.Location = New System.Drawing.Point(250, 14)
        GroupControl21.Name = "GroupControl21"
        GroupControl21.Size = New System.Drawing.Size(209, 294)
        GroupControl21.TabIndex = 49
        GroupControl21.Text = "Settings"
        XtraScrollableControl21.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl21.Appearance.Options.UseBackColor = True
        XtraScrollableControl21.Controls.Add(Me.LabelControl16)
        XtraScrollableControl21.Controls.Add(Me.LabelControl17)
        XtraScrollableControl21.Controls.Add(Me.cmbCfExtension)
        XtraScrollableControl21.Controls.Add(Me.cmbFlareDepth)
        XtraScrollableControl21.Controls.Add(Me.cmbCbExtension)
        XtraScrollableControl21.Controls.Add(Me.LabelControl18)
        XtraScrollableControl21.Controls.Add(Me.LabelControl20)
        XtraScrollableControl21.Controls.Add(Me.cmbFlare)
        XtraScrollableControl21.Controls.Add(Me.LabelControl21)
        XtraScrollableControl21.Controls.Add(Me.LabelControl22)
        XtraScrollableControl21.Controls.Add(Me.cmbPantFlare)
        XtraScrollableControl21.Controls.Add(Me.LabelControl23)
        XtraScrollableControl21.Controls.Add(Me.LabelControl24)
        XtraScrollableControl21.Controls.Add(Me.LabelControl25)
        XtraScrollableControl21.Controls.Add(Me.cmbWaistband)
        XtraScrollableControl21.Controls.Add(Me.cmbKneeWidth)
        XtraScrollableControl21.Controls.Add(Me.LabelControl26)
        XtraScrollableControl21.Controls.Add(Me.cmbKneeDepth)
        XtraScrollableControl21.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl21.Location = New System.Drawing.Point(2, 20)
        XtraScrollableControl21.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl21.Name = "XtraScrollableControl21"
        XtraScrollableControl21.Size = New System.Drawing.Size(205, 272)
        XtraScrollableControl21.TabIndex = 0
        LabelControl16.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl16.Appearance.Options.UseBackColor = True
        LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl16.Location = New System.Drawing.Point(23, 186)
        LabelControl16.Name = "LabelControl16"
        LabelControl16.Size = New System.Drawing.Size(150, 2)
        LabelControl16.TabIndex = 18
        LabelControl17.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl17.Appearance.Options.UseBackColor = True
        LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl17.Location = New System.Drawing.Point(23, 116)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New System.Drawing.Size(150, 2)
        LabelControl17.TabIndex = 18
        cmbCfExtension.Location = New System.Drawing.Point(128, 203)
        cmbCfExtension.Name = "cmbCfExtension"
        cmbCfExtension.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCfExtension.Properties.Appearance.Options.UseFont = True
        cmbCfExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCfExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCfExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCfExtension.Size = New System.Drawing.Size(57, 20)
        cmbCfExtension.TabIndex = 35
        cmbFlareDepth.Location = New System.Drawing.Point(131, 153)
        cmbFlareDepth.Name = "cmbFlareDepth"
        cmbFlareDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFlareDepth.Properties.Appearance.Options.UseFont = True
        cmbFlareDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFlareDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFlareDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFlareDepth.Size = New System.Drawing.Size(54, 20)
        cmbFlareDepth.TabIndex = 93
        cmbCbExtension.Location = New System.Drawing.Point(128, 232)
        cmbCbExtension.Name = "cmbCbExtension"
        cmbCbExtension.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCbExtension.Properties.Appearance.Options.UseFont = True
        cmbCbExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCbExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCbExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCbExtension.Size = New System.Drawing.Size(57, 20)
        cmbCbExtension.TabIndex = 30
        LabelControl18.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl18.Appearance.Options.UseFont = True
        LabelControl18.Location = New System.Drawing.Point(19, 160)
        LabelControl18.Name = "LabelControl18"
        LabelControl18.Size = New System.Drawing.Size(71, 13)
        LabelControl18.TabIndex = 92
        LabelControl18.Text = "Flare Depth:"
        LabelControl20.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl20.Appearance.Options.UseFont = True
        LabelControl20.Location = New System.Drawing.Point(21, 210)
        LabelControl20.Name = "LabelControl20"
        LabelControl20.Size = New System.Drawing.Size(77, 13)
        LabelControl20.TabIndex = 29
        LabelControl20.Text = "Cf Extension:"
        cmbFlare.Location = New System.Drawing.Point(131, 129)
        cmbFlare.Name = "cmbFlare"
        cmbFlare.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFlare.Properties.Appearance.Options.UseFont = True
        cmbFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFlare.Size = New System.Drawing.Size(54, 20)
        cmbFlare.TabIndex = 91
        LabelControl21.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl21.Appearance.Options.UseFont = True
        LabelControl21.Location = New System.Drawing.Point(20, 239)
        LabelControl21.Name = "LabelControl21"
        LabelControl21.Size = New System.Drawing.Size(80, 13)
        LabelControl21.TabIndex = 24
        LabelControl21.Text = "Cb Extension:"
        LabelControl22.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl22.Appearance.Options.UseFont = True
        LabelControl22.Location = New System.Drawing.Point(19, 136)
        LabelControl22.Name = "LabelControl22"
        LabelControl22.Size = New System.Drawing.Size(64, 13)
        LabelControl22.TabIndex = 90
        LabelControl22.Text = "Skirt Flare:"
        cmbPantFlare.Location = New System.Drawing.Point(131, 84)
        cmbPantFlare.Name = "cmbPantFlare"
        cmbPantFlare.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPantFlare.Properties.Appearance.Options.UseFont = True
        cmbPantFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPantFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPantFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPantFlare.Size = New System.Drawing.Size(54, 20)
        cmbPantFlare.TabIndex = 89
        LabelControl23.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl23.Appearance.Options.UseFont = True
        LabelControl23.Location = New System.Drawing.Point(19, 41)
        LabelControl23.Name = "LabelControl23"
        LabelControl23.Size = New System.Drawing.Size(70, 13)
        LabelControl23.TabIndex = 41
        LabelControl23.Text = "Knee Width:"
        LabelControl24.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl24.Appearance.Options.UseFont = True
        LabelControl24.Location = New System.Drawing.Point(17, 91)
        LabelControl24.Name = "LabelControl24"
        LabelControl24.Size = New System.Drawing.Size(68, 13)
        LabelControl24.TabIndex = 88
        LabelControl24.Text = "Pants Flare:"
        LabelControl25.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl25.Appearance.Options.UseFont = True
        LabelControl25.Location = New System.Drawing.Point(19, 65)
        LabelControl25.Name = "LabelControl25"
        LabelControl25.Size = New System.Drawing.Size(67, 13)
        LabelControl25.TabIndex = 42
        LabelControl25.Text = "Knee Depth"
        cmbWaistband.Location = New System.Drawing.Point(132, 10)
        cmbWaistband.Name = "cmbWaistband"
        cmbWaistband.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbWaistband.Properties.Appearance.Options.UseFont = True
        cmbWaistband.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbWaistband.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbWaistband.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbWaistband.Size = New System.Drawing.Size(54, 20)
        cmbWaistband.TabIndex = 85
        cmbKneeWidth.Location = New System.Drawing.Point(132, 34)
        cmbKneeWidth.Name = "cmbKneeWidth"
        cmbKneeWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbKneeWidth.Properties.Appearance.Options.UseFont = True
        cmbKneeWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbKneeWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbKneeWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbKneeWidth.Size = New System.Drawing.Size(54, 20)
        cmbKneeWidth.TabIndex = 44
        LabelControl26.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl26.Appearance.Options.UseFont = True
        LabelControl26.Location = New System.Drawing.Point(20, 18)
        LabelControl26.Name = "LabelControl26"
        LabelControl26.Size = New System.Drawing.Size(92, 13)
        LabelControl26.TabIndex = 84
        LabelControl26.Text = "Waistline Width:"
        cmbKneeDepth.Location = New System.Drawing.Point(131, 58)
        cmbKneeDepth.Name = "cmbKneeDepth"
        cmbKneeDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbKneeDepth.Properties.Appearance.Options.UseFont = True
        cmbKneeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbKneeDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbKneeDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbKneeDepth.Size = New System.Drawing.Size(54, 20)
        cmbKneeDepth.TabIndex = 45
        grpBCrotch.Appearance.BackColor = System.Drawing.Color.White
        grpBCrotch.Appearance.Options.UseBackColor = True
        grpBCrotch.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpBCrotch.AppearanceCaption.Options.UseFont = True
        grpBCrotch.Controls.Add(Me.XtraScrollableControl10)
        grpBCrotch.Location = New System.Drawing.Point(465, 14)
        grpBCrotch.Name = "grpBCrotch"
        grpBCrotch.Size = New System.Drawing.Size(129, 77)
        grpBCrotch.TabIndex = 48
        grpBCrotch.Text = "Back Crotch"
        XtraScrollableControl10.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl10.Appearance.Options.UseBackColor = True
        XtraScrollableControl10.Controls.Add(Me.chkWildCut)
        XtraScrollableControl10.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl10.Location = New System.Drawing.Point(2, 20)
        XtraScrollableControl10.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl10.Name = "XtraScrollableControl10"
        XtraScrollableControl10.Size = New System.Drawing.Size(125, 55)
        XtraScrollableControl10.TabIndex = 0
        chkWildCut.Location = New System.Drawing.Point(9, 17)
        chkWildCut.Name = "chkWildCut"
        chkWildCut.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkWildCut.Properties.Appearance.Options.UseFont = True
        chkWildCut.Properties.Caption = "Wild Cut"
        chkWildCut.Size = New System.Drawing.Size(90, 19)
        chkWildCut.TabIndex = 5
        GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        GroupControl2.Appearance.Options.UseBackColor = True
        GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl2.AppearanceCaption.Options.UseFont = True
        GroupControl2.Controls.Add(Me.XtraScrollableControl49)
        GroupControl2.Location = New System.Drawing.Point(14, 14)
        GroupControl2.Name = "GroupControl2"
        GroupControl2.Size = New System.Drawing.Size(222, 359)
        GroupControl2.TabIndex = 26
        GroupControl2.Text = "Adjustments"
        XtraScrollableControl49.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl49.Appearance.Options.UseBackColor = True
        XtraScrollableControl49.Controls.Add(Me.LabelControl11)
        XtraScrollableControl49.Controls.Add(Me.cmbPantHemMove)
        XtraScrollableControl49.Controls.Add(Me.LabelControl2)
        XtraScrollableControl49.Controls.Add(Me.LabelControl54)
        XtraScrollableControl49.Controls.Add(Me.cmbHipDepth)
        XtraScrollableControl49.Controls.Add(Me.LabelControl19)
        XtraScrollableControl49.Controls.Add(Me.cmbBCrotchExt)
        XtraScrollableControl49.Controls.Add(Me.cmbFCrotchExt)
        XtraScrollableControl49.Controls.Add(Me.cmbHipShape)
        XtraScrollableControl49.Controls.Add(Me.cmbSsDrop)
        XtraScrollableControl49.Controls.Add(Me.cmbLowWaist)
        XtraScrollableControl49.Controls.Add(Me.cmbCbDrop)
        XtraScrollableControl49.Controls.Add(Me.cmbCfDrop)
        XtraScrollableControl49.Controls.Add(Me.LabelControl71)
        XtraScrollableControl49.Controls.Add(Me.LabelControl72)
        XtraScrollableControl49.Controls.Add(Me.LabelControl73)
        XtraScrollableControl49.Controls.Add(Me.LabelControl74)
        XtraScrollableControl49.Controls.Add(Me.LabelControl85)
        XtraScrollableControl49.Controls.Add(Me.LabelControl87)
        XtraScrollableControl49.Controls.Add(Me.LabelControl88)
        XtraScrollableControl49.Controls.Add(Me.LabelControl89)
        XtraScrollableControl49.Controls.Add(Me.cmbSsMove)
        XtraScrollableControl49.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl49.Location = New System.Drawing.Point(2, 20)
        XtraScrollableControl49.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl49.Name = "XtraScrollableControl49"
        XtraScrollableControl49.Size = New System.Drawing.Size(218, 337)
        XtraScrollableControl49.TabIndex = 0
        LabelControl11.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl11.Appearance.Options.UseFont = True
        LabelControl11.Location = New System.Drawing.Point(7, 39)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Size = New System.Drawing.Size(85, 13)
        LabelControl11.TabIndex = 136
        LabelControl11.Text = "Hemline Move:"
        cmbPantHemMove.Location = New System.Drawing.Point(140, 36)
        cmbPantHemMove.Name = "cmbPantHemMove"
        cmbPantHemMove.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPantHemMove.Properties.Appearance.Options.UseFont = True
        cmbPantHemMove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPantHemMove.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPantHemMove.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPantHemMove.Size = New System.Drawing.Size(63, 20)
        cmbPantHemMove.TabIndex = 135
        LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl2.Appearance.Options.UseBackColor = True
        LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl2.Location = New System.Drawing.Point(19, 228)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New System.Drawing.Size(175, 2)
        LabelControl2.TabIndex = 38
        LabelControl54.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl54.Appearance.Options.UseBackColor = True
        LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl54.Location = New System.Drawing.Point(19, 151)
        LabelControl54.Name = "LabelControl54"
        LabelControl54.Size = New System.Drawing.Size(175, 2)
        LabelControl54.TabIndex = 38
        cmbHipDepth.Location = New System.Drawing.Point(140, 296)
        cmbHipDepth.Name = "cmbHipDepth"
        cmbHipDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHipDepth.Properties.Appearance.Options.UseFont = True
        cmbHipDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipDepth.Size = New System.Drawing.Size(63, 20)
        cmbHipDepth.TabIndex = 37
        LabelControl19.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl19.Appearance.Options.UseFont = True
        LabelControl19.Location = New System.Drawing.Point(8, 299)
        LabelControl19.Name = "LabelControl19"
        LabelControl19.Size = New System.Drawing.Size(61, 13)
        LabelControl19.TabIndex = 36
        LabelControl19.Text = "Hip Depth:"
        cmbBCrotchExt.Location = New System.Drawing.Point(141, 192)
        cmbBCrotchExt.Name = "cmbBCrotchExt"
        cmbBCrotchExt.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBCrotchExt.Properties.Appearance.Options.UseFont = True
        cmbBCrotchExt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBCrotchExt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBCrotchExt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBCrotchExt.Size = New System.Drawing.Size(63, 20)
        cmbBCrotchExt.TabIndex = 34
        cmbFCrotchExt.Location = New System.Drawing.Point(141, 167)
        cmbFCrotchExt.Name = "cmbFCrotchExt"
        cmbFCrotchExt.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFCrotchExt.Properties.Appearance.Options.UseFont = True
        cmbFCrotchExt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFCrotchExt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFCrotchExt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFCrotchExt.Size = New System.Drawing.Size(63, 20)
        cmbFCrotchExt.TabIndex = 33
        cmbHipShape.Location = New System.Drawing.Point(141, 270)
        cmbHipShape.Name = "cmbHipShape"
        cmbHipShape.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHipShape.Properties.Appearance.Options.UseFont = True
        cmbHipShape.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipShape.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipShape.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipShape.Size = New System.Drawing.Size(63, 20)
        cmbHipShape.TabIndex = 32
        cmbSsDrop.Location = New System.Drawing.Point(141, 119)
        cmbSsDrop.Name = "cmbSsDrop"
        cmbSsDrop.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSsDrop.Properties.Appearance.Options.UseFont = True
        cmbSsDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSsDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSsDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSsDrop.Size = New System.Drawing.Size(63, 20)
        cmbSsDrop.TabIndex = 32
        cmbLowWaist.Location = New System.Drawing.Point(141, 244)
        cmbLowWaist.Name = "cmbLowWaist"
        cmbLowWaist.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbLowWaist.Properties.Appearance.Options.UseFont = True
        cmbLowWaist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLowWaist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLowWaist.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLowWaist.Size = New System.Drawing.Size(63, 20)
        cmbLowWaist.TabIndex = 31
        cmbCbDrop.Location = New System.Drawing.Point(141, 93)
        cmbCbDrop.Name = "cmbCbDrop"
        cmbCbDrop.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCbDrop.Properties.Appearance.Options.UseFont = True
        cmbCbDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCbDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCbDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCbDrop.Size = New System.Drawing.Size(63, 20)
        cmbCbDrop.TabIndex = 31
        cmbCfDrop.Location = New System.Drawing.Point(141, 68)
        cmbCfDrop.Name = "cmbCfDrop"
        cmbCfDrop.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCfDrop.Properties.Appearance.Options.UseFont = True
        cmbCfDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCfDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCfDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCfDrop.Size = New System.Drawing.Size(63, 20)
        cmbCfDrop.TabIndex = 30
        LabelControl71.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl71.Appearance.Options.UseFont = True
        LabelControl71.Location = New System.Drawing.Point(9, 195)
        LabelControl71.Name = "LabelControl71"
        LabelControl71.Size = New System.Drawing.Size(97, 13)
        LabelControl71.TabIndex = 28
        LabelControl71.Text = "Back Crotch Ext:"
        LabelControl72.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl72.Appearance.Options.UseFont = True
        LabelControl72.Location = New System.Drawing.Point(9, 273)
        LabelControl72.Name = "LabelControl72"
        LabelControl72.Size = New System.Drawing.Size(63, 13)
        LabelControl72.TabIndex = 26
        LabelControl72.Text = "Hip Shape:"
        LabelControl73.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl73.Appearance.Options.UseFont = True
        LabelControl73.Location = New System.Drawing.Point(9, 170)
        LabelControl73.Name = "LabelControl73"
        LabelControl73.Size = New System.Drawing.Size(98, 13)
        LabelControl73.TabIndex = 27
        LabelControl73.Text = "Front Crotch Ext:"
        LabelControl74.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl74.Appearance.Options.UseFont = True
        LabelControl74.Location = New System.Drawing.Point(7, 247)
        LabelControl74.Name = "LabelControl74"
        LabelControl74.Size = New System.Drawing.Size(124, 13)
        LabelControl74.TabIndex = 25
        LabelControl74.Text = "Waist Circumference:"
        LabelControl85.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl85.Appearance.Options.UseFont = True
        LabelControl85.Location = New System.Drawing.Point(9, 122)
        LabelControl85.Name = "LabelControl85"
        LabelControl85.Size = New System.Drawing.Size(98, 13)
        LabelControl85.TabIndex = 26
        LabelControl85.Text = "Side/Waist Drop:"
        LabelControl87.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl87.Appearance.Options.UseFont = True
        LabelControl87.Location = New System.Drawing.Point(9, 96)
        LabelControl87.Name = "LabelControl87"
        LabelControl87.Size = New System.Drawing.Size(89, 13)
        LabelControl87.TabIndex = 25
        LabelControl87.Text = "Cb/Waist Drop:"
        LabelControl88.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl88.Appearance.Options.UseFont = True
        LabelControl88.Location = New System.Drawing.Point(8, 71)
        LabelControl88.Name = "LabelControl88"
        LabelControl88.Size = New System.Drawing.Size(86, 13)
        LabelControl88.TabIndex = 24
        LabelControl88.Text = "Cf/Waist Drop:"
        LabelControl89.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl89.Appearance.Options.UseFont = True
        LabelControl89.Location = New System.Drawing.Point(7, 14)
        LabelControl89.Name = "LabelControl89"
        LabelControl89.Size = New System.Drawing.Size(95, 13)
        LabelControl89.TabIndex = 23
        LabelControl89.Text = "Sideseam Move:"
        cmbSsMove.Location = New System.Drawing.Point(141, 11)
        cmbSsMove.Name = "cmbSsMove"
        cmbSsMove.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSsMove.Properties.Appearance.Options.UseFont = True
        cmbSsMove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSsMove.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSsMove.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSsMove.Size = New System.Drawing.Size(63, 20)
        cmbSsMove.TabIndex = 22
        tabHemline.Controls.Add(Me.GroupControl6)
        tabHemline.Controls.Add(Me.GroupControl16)
        tabHemline.Controls.Add(Me.GroupControl9)
        tabHemline.Controls.Add(Me.GroupControl12)
        tabHemline.Name = "tabHemline"
        tabHemline.Size = New System.Drawing.Size(710, 600)
        tabHemline.Text = "Hems/Lengths"
        GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        GroupControl6.Appearance.Options.UseBackColor = True
        GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl6.AppearanceCaption.Options.UseFont = True
        GroupControl6.Controls.Add(Me.XtraScrollableControl8)
        GroupControl6.Location = New System.Drawing.Point(19, 28)
        GroupControl6.Name = "GroupControl6"
        GroupControl6.Size = New System.Drawing.Size(239, 224)
        GroupControl6.TabIndex = 14
        GroupControl6.Text = "Sleeve Length/Hem Settings"
        XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
    End Sub

End Class
