Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        GroupControl44.AppearanceCaption.Options.UseFont = True
        GroupControl44.Controls.Add(XtraScrollableControl43)
        GroupControl44.Location = New System.Drawing.Point(17, 131)
        GroupControl44.Name = "GroupControl44"
        GroupControl44.Size = New System.Drawing.Size(203, 115)
        GroupControl44.TabIndex = 13
        GroupControl44.Text = "Ease Settings"
        '
        'XtraScrollableControl43
        '
        XtraScrollableControl43.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl43.Appearance.Options.UseBackColor = True
        XtraScrollableControl43.Controls.Add(cmbHipEase)
        XtraScrollableControl43.Controls.Add(cmbWaistEase)
        XtraScrollableControl43.Controls.Add(LabelControl68)
        XtraScrollableControl43.Controls.Add(LabelControl69)
        XtraScrollableControl43.Controls.Add(LabelControl70)
        XtraScrollableControl43.Controls.Add(cmbChestEase)
        XtraScrollableControl43.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl43.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl43.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl43.Name = "XtraScrollableControl43"
        XtraScrollableControl43.Size = New System.Drawing.Size(199, 84)
        XtraScrollableControl43.TabIndex = 0
        '
        'cmbHipEase
        '
        cmbHipEase.Location = New System.Drawing.Point(120, 57)
        cmbHipEase.Name = "cmbHipEase"
        cmbHipEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHipEase.Properties.Appearance.Options.UseFont = True
        cmbHipEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipEase.Size = New System.Drawing.Size(65, 24)
        cmbHipEase.TabIndex = 31
        '
        'cmbWaistEase
        '
        cmbWaistEase.Location = New System.Drawing.Point(120, 32)
        cmbWaistEase.Name = "cmbWaistEase"
        cmbWaistEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbWaistEase.Properties.Appearance.Options.UseFont = True
        cmbWaistEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbWaistEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbWaistEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbWaistEase.Size = New System.Drawing.Size(65, 24)
        cmbWaistEase.TabIndex = 30
        '
        'LabelControl68
        '
        LabelControl68.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl68.Appearance.Options.UseFont = True
        LabelControl68.Location = New System.Drawing.Point(8, 60)
        LabelControl68.Name = "LabelControl68"
        LabelControl68.Size = New System.Drawing.Size(70, 18)
        LabelControl68.TabIndex = 25
        LabelControl68.Text = "Hip Ease:"
        '
        'LabelControl69
        '
        LabelControl69.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl69.Appearance.Options.UseFont = True
        LabelControl69.Location = New System.Drawing.Point(7, 35)
        LabelControl69.Name = "LabelControl69"
        LabelControl69.Size = New System.Drawing.Size(88, 18)
        LabelControl69.TabIndex = 24
        LabelControl69.Text = "Waist Ease:"
        '
        'LabelControl70
        '
        LabelControl70.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl70.Appearance.Options.UseFont = True
        LabelControl70.Location = New System.Drawing.Point(7, 9)
        LabelControl70.Name = "LabelControl70"
        LabelControl70.Size = New System.Drawing.Size(90, 18)
        LabelControl70.TabIndex = 23
        LabelControl70.Text = "Chest Ease:"
        '
        'cmbChestEase
        '
        cmbChestEase.Location = New System.Drawing.Point(120, 6)
        cmbChestEase.Name = "cmbChestEase"
        cmbChestEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbChestEase.Properties.Appearance.Options.UseFont = True
        cmbChestEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbChestEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbChestEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbChestEase.Size = New System.Drawing.Size(65, 24)
        cmbChestEase.TabIndex = 22
        '
        'GroupControl43
        '
        GroupControl43.Appearance.BackColor = System.Drawing.Color.White
        GroupControl43.Appearance.Options.UseBackColor = True
        GroupControl43.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl43.AppearanceCaption.Options.UseFont = True
        GroupControl43.Controls.Add(XtraScrollableControl42)
        GroupControl43.Location = New System.Drawing.Point(17, 14)
        GroupControl43.Name = "GroupControl43"
        GroupControl43.Size = New System.Drawing.Size(203, 108)
        GroupControl43.TabIndex = 12
        GroupControl43.Text = "Allowances"
        '
        'XtraScrollableControl42
        '
        XtraScrollableControl42.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl42.Appearance.Options.UseBackColor = True
        XtraScrollableControl42.Controls.Add(cmbHem)
        XtraScrollableControl42.Controls.Add(cmbFacings)
        XtraScrollableControl42.Controls.Add(LabelControl65)
        XtraScrollableControl42.Controls.Add(LabelControl66)
        XtraScrollableControl42.Controls.Add(LabelControl67)
        XtraScrollableControl42.Controls.Add(cmbSeams)
        XtraScrollableControl42.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl42.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl42.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl42.Name = "XtraScrollableControl42"
        XtraScrollableControl42.Size = New System.Drawing.Size(199, 77)
        XtraScrollableControl42.TabIndex = 0
        '
        'cmbHem
        '
        cmbHem.Location = New System.Drawing.Point(120, 56)
        cmbHem.Name = "cmbHem"
        cmbHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHem.Properties.Appearance.Options.UseFont = True
        cmbHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHem.Size = New System.Drawing.Size(65, 24)
        cmbHem.TabIndex = 31
        '
        'cmbFacings
        '
        cmbFacings.Location = New System.Drawing.Point(120, 31)
        cmbFacings.Name = "cmbFacings"
        cmbFacings.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFacings.Properties.Appearance.Options.UseFont = True
        cmbFacings.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFacings.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFacings.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFacings.Size = New System.Drawing.Size(65, 24)
        cmbFacings.TabIndex = 30
        '
        'LabelControl65
        '
        LabelControl65.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl65.Appearance.Options.UseFont = True
        LabelControl65.Location = New System.Drawing.Point(8, 59)
        LabelControl65.Name = "LabelControl65"
        LabelControl65.Size = New System.Drawing.Size(50, 18)
        LabelControl65.TabIndex = 25
        LabelControl65.Text = "Hems:"
        '
        'LabelControl66
        '
        LabelControl66.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl66.Appearance.Options.UseFont = True
        LabelControl66.Location = New System.Drawing.Point(7, 34)
        LabelControl66.Name = "LabelControl66"
        LabelControl66.Size = New System.Drawing.Size(62, 18)
        LabelControl66.TabIndex = 24
        LabelControl66.Text = "Facings:"
        '
        'LabelControl67
        '
        LabelControl67.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl67.Appearance.Options.UseFont = True
        LabelControl67.Location = New System.Drawing.Point(7, 8)
        LabelControl67.Name = "LabelControl67"
        LabelControl67.Size = New System.Drawing.Size(58, 18)
        LabelControl67.TabIndex = 23
        LabelControl67.Text = "Seams:"
        '
        'cmbSeams
        '
        cmbSeams.Location = New System.Drawing.Point(120, 5)
        cmbSeams.Name = "cmbSeams"
        cmbSeams.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSeams.Properties.Appearance.Options.UseFont = True
        cmbSeams.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSeams.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSeams.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSeams.Size = New System.Drawing.Size(65, 24)
        cmbSeams.TabIndex = 22
        '
        'GroupControl45
        '
        GroupControl45.Appearance.BackColor = System.Drawing.Color.White
        GroupControl45.Appearance.Options.UseBackColor = True
        GroupControl45.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl45.AppearanceCaption.Options.UseFont = True
        GroupControl45.Controls.Add(XtraScrollableControl44)
        GroupControl45.Location = New System.Drawing.Point(17, 415)
        GroupControl45.Name = "GroupControl45"
        GroupControl45.Size = New System.Drawing.Size(203, 115)
        GroupControl45.TabIndex = 11
        GroupControl45.Text = "Sideseam Placement"
        '
        'XtraScrollableControl44
        '
        XtraScrollableControl44.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl44.Appearance.Options.UseBackColor = True
        XtraScrollableControl44.Controls.Add(cmbSideHipPoint)
        XtraScrollableControl44.Controls.Add(cmbSideWaistPoint)
        XtraScrollableControl44.Controls.Add(LabelControl75)
        XtraScrollableControl44.Controls.Add(LabelControl76)
        XtraScrollableControl44.Controls.Add(LabelControl77)
        XtraScrollableControl44.Controls.Add(cmbSideArmPoint)
        XtraScrollableControl44.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl44.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl44.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl44.Name = "XtraScrollableControl44"
        XtraScrollableControl44.Size = New System.Drawing.Size(199, 84)
        XtraScrollableControl44.TabIndex = 0
        '
        'cmbSideHipPoint
        '
        cmbSideHipPoint.Location = New System.Drawing.Point(120, 59)
        cmbSideHipPoint.Name = "cmbSideHipPoint"
        cmbSideHipPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSideHipPoint.Properties.Appearance.Options.UseFont = True
        cmbSideHipPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSideHipPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSideHipPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSideHipPoint.Size = New System.Drawing.Size(65, 24)
        cmbSideHipPoint.TabIndex = 31
        '
        'cmbSideWaistPoint
        '
        cmbSideWaistPoint.Location = New System.Drawing.Point(120, 34)
        cmbSideWaistPoint.Name = "cmbSideWaistPoint"
        cmbSideWaistPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSideWaistPoint.Properties.Appearance.Options.UseFont = True
        cmbSideWaistPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSideWaistPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSideWaistPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSideWaistPoint.Size = New System.Drawing.Size(65, 24)
        cmbSideWaistPoint.TabIndex = 30
        '
        'LabelControl75
        '
        LabelControl75.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl75.Appearance.Options.UseFont = True
        LabelControl75.Location = New System.Drawing.Point(8, 63)
        LabelControl75.Name = "LabelControl75"
        LabelControl75.Size = New System.Drawing.Size(110, 18)
        LabelControl75.TabIndex = 25
        LabelControl75.Text = "Side/Hip Point:"
        '
        'LabelControl76
        '
        LabelControl76.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl76.Appearance.Options.UseFont = True
        LabelControl76.Location = New System.Drawing.Point(7, 38)
        LabelControl76.Name = "LabelControl76"
        LabelControl76.Size = New System.Drawing.Size(128, 18)
        LabelControl76.TabIndex = 24
        LabelControl76.Text = "Side/Waist Point:"
        '
        'LabelControl77
        '
        LabelControl77.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl77.Appearance.Options.UseFont = True
        LabelControl77.Location = New System.Drawing.Point(7, 12)
        LabelControl77.Name = "LabelControl77"
        LabelControl77.Size = New System.Drawing.Size(118, 18)
        LabelControl77.TabIndex = 23
        LabelControl77.Text = "Side/Arm Point:"
        '
        'cmbSideArmPoint
        '
        cmbSideArmPoint.Location = New System.Drawing.Point(120, 8)
        cmbSideArmPoint.Name = "cmbSideArmPoint"
        cmbSideArmPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSideArmPoint.Properties.Appearance.Options.UseFont = True
        cmbSideArmPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSideArmPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSideArmPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSideArmPoint.Size = New System.Drawing.Size(65, 24)
        cmbSideArmPoint.TabIndex = 22
        '
        'GroupControl46
        '
        GroupControl46.Appearance.BackColor = System.Drawing.Color.White
        GroupControl46.Appearance.Options.UseBackColor = True
        GroupControl46.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl46.AppearanceCaption.Options.UseFont = True
        GroupControl46.Controls.Add(XtraScrollableControl45)
        GroupControl46.Location = New System.Drawing.Point(232, 14)
        GroupControl46.Name = "GroupControl46"
        GroupControl46.Size = New System.Drawing.Size(200, 557)
        GroupControl46.TabIndex = 11
        GroupControl46.Text = "Settings"
        '
        'XtraScrollableControl45
        '
        XtraScrollableControl45.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl45.Appearance.Options.UseBackColor = True
        XtraScrollableControl45.Controls.Add(cmbZipperType)
        XtraScrollableControl45.Controls.Add(LabelControl27)
        XtraScrollableControl45.Controls.Add(cmbShoulderPoint)
        XtraScrollableControl45.Controls.Add(LabelControl53)
        XtraScrollableControl45.Controls.Add(cmbPleatWidth)
        XtraScrollableControl45.Controls.Add(LabelControl90)
        XtraScrollableControl45.Controls.Add(LabelControl89)
        XtraScrollableControl45.Controls.Add(LabelControl72)
        XtraScrollableControl45.Controls.Add(LabelControl101)
        XtraScrollableControl45.Controls.Add(LabelControl71)
        XtraScrollableControl45.Controls.Add(LabelControl64)
        XtraScrollableControl45.Controls.Add(cmbFlareDepth)
        XtraScrollableControl45.Controls.Add(cmbCfExtension)
        XtraScrollableControl45.Controls.Add(LabelControl63)
        XtraScrollableControl45.Controls.Add(cmbHipDepth)
        XtraScrollableControl45.Controls.Add(cmbShoulderLength)
        XtraScrollableControl45.Controls.Add(cmbShoulderHeight)
        XtraScrollableControl45.Controls.Add(cmbButton)
        XtraScrollableControl45.Controls.Add(cmbArmhole)
        XtraScrollableControl45.Controls.Add(cmbCbExtension)
        XtraScrollableControl45.Controls.Add(cmbFlare)
        XtraScrollableControl45.Controls.Add(LabelControl78)
        XtraScrollableControl45.Controls.Add(LabelControl79)
        XtraScrollableControl45.Controls.Add(LabelControl80)
        XtraScrollableControl45.Controls.Add(LabelControl61)
        XtraScrollableControl45.Controls.Add(LabelControl81)
        XtraScrollableControl45.Controls.Add(LabelControl42)
        XtraScrollableControl45.Controls.Add(LabelControl82)
        XtraScrollableControl45.Controls.Add(LabelControl83)
        XtraScrollableControl45.Controls.Add(LabelControl84)
        XtraScrollableControl45.Controls.Add(cmbLength)
        XtraScrollableControl45.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl45.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl45.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl45.Name = "XtraScrollableControl45"
        XtraScrollableControl45.Size = New System.Drawing.Size(196, 526)
        XtraScrollableControl45.TabIndex = 0
        '
        'cmbZipperType
        '
        cmbZipperType.EditValue = "Centered"
        cmbZipperType.Location = New System.Drawing.Point(20, 483)
        cmbZipperType.Name = "cmbZipperType"
        cmbZipperType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbZipperType.Properties.Appearance.Options.UseFont = True
        cmbZipperType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbZipperType.Properties.Items.AddRange(New Object() {"Centered", "Lapped", "Invisible", "Separating"})
        cmbZipperType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbZipperType.Size = New System.Drawing.Size(160, 24)
        cmbZipperType.TabIndex = 150
        '
        'LabelControl27
        '
        LabelControl27.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl27.Appearance.Options.UseFont = True
        LabelControl27.Location = New System.Drawing.Point(7, 452)
        LabelControl27.Name = "LabelControl27"
        LabelControl27.Size = New System.Drawing.Size(94, 18)
        LabelControl27.TabIndex = 149
        LabelControl27.Text = "Zipper Type:"
        '
        'cmbShoulderPoint
        '
        cmbShoulderPoint.Location = New System.Drawing.Point(118, 217)
        cmbShoulderPoint.Name = "cmbShoulderPoint"
        cmbShoulderPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbShoulderPoint.Properties.Appearance.Options.UseFont = True
        cmbShoulderPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbShoulderPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderPoint.Size = New System.Drawing.Size(65, 24)
        cmbShoulderPoint.TabIndex = 35
        '
        'LabelControl53
        '
        LabelControl53.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl53.Appearance.Options.UseFont = True
        LabelControl53.Location = New System.Drawing.Point(10, 220)
        LabelControl53.Name = "LabelControl53"
        LabelControl53.Size = New System.Drawing.Size(114, 18)
        LabelControl53.TabIndex = 34
        LabelControl53.Text = "Shoulder Point:"
        '
        'cmbPleatWidth
        '
        cmbPleatWidth.Enabled = False
        cmbPleatWidth.Location = New System.Drawing.Point(118, 370)
        cmbPleatWidth.Name = "cmbPleatWidth"
        cmbPleatWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPleatWidth.Properties.Appearance.Options.UseFont = True
        cmbPleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPleatWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPleatWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPleatWidth.Size = New System.Drawing.Size(65, 24)
        cmbPleatWidth.TabIndex = 113
        '
        'LabelControl90
        '
        LabelControl90.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl90.Appearance.Options.UseFont = True
        LabelControl90.Location = New System.Drawing.Point(10, 373)
        LabelControl90.Name = "LabelControl90"
        LabelControl90.Size = New System.Drawing.Size(90, 18)
        LabelControl90.TabIndex = 112
        LabelControl90.Text = "Pleat Width:"
        '
        'LabelControl89
        '
        LabelControl89.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl89.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl89.Appearance.Options.UseBackColor = True
        LabelControl89.Appearance.Options.UseFont = True
        LabelControl89.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl89.Location = New System.Drawing.Point(38, 355)
        LabelControl89.Name = "LabelControl89"
        LabelControl89.Size = New System.Drawing.Size(115, 2)
        LabelControl89.TabIndex = 111
        '
        'LabelControl72
        '
        LabelControl72.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl72.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl72.Appearance.Options.UseBackColor = True
        LabelControl72.Appearance.Options.UseFont = True
        LabelControl72.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl72.Location = New System.Drawing.Point(35, 404)
        LabelControl72.Name = "LabelControl72"
        LabelControl72.Size = New System.Drawing.Size(115, 2)
        LabelControl72.TabIndex = 111
        '
        'LabelControl101
        '
        LabelControl101.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl101.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl101.Appearance.Options.UseBackColor = True
        LabelControl101.Appearance.Options.UseFont = True
        LabelControl101.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl101.Location = New System.Drawing.Point(39, 149)
        LabelControl101.Name = "LabelControl101"
        LabelControl101.Size = New System.Drawing.Size(115, 2)
        LabelControl101.TabIndex = 110
        '
        'LabelControl71
        '
        LabelControl71.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl71.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl71.Appearance.Options.UseBackColor = True
        LabelControl71.Appearance.Options.UseFont = True
        LabelControl71.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl71.Location = New System.Drawing.Point(38, 252)
        LabelControl71.Name = "LabelControl71"
        LabelControl71.Size = New System.Drawing.Size(115, 2)
        LabelControl71.TabIndex = 110
        '
        'LabelControl64
        '
        LabelControl64.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl64.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl64.Appearance.Options.UseBackColor = True
        LabelControl64.Appearance.Options.UseFont = True
        LabelControl64.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl64.Location = New System.Drawing.Point(38, 99)
        LabelControl64.Name = "LabelControl64"
        LabelControl64.Size = New System.Drawing.Size(115, 2)
        LabelControl64.TabIndex = 109
        '
        'cmbFlareDepth
        '
        cmbFlareDepth.Enabled = False
        cmbFlareDepth.Location = New System.Drawing.Point(117, 66)
        cmbFlareDepth.Name = "cmbFlareDepth"
        cmbFlareDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFlareDepth.Properties.Appearance.Options.UseFont = True
        cmbFlareDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFlareDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFlareDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFlareDepth.Size = New System.Drawing.Size(65, 24)
        cmbFlareDepth.TabIndex = 37
        '
        'cmbCfExtension
        '
        cmbCfExtension.Location = New System.Drawing.Point(118, 293)
        cmbCfExtension.Name = "cmbCfExtension"
        cmbCfExtension.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCfExtension.Properties.Appearance.Options.UseFont = True
        cmbCfExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCfExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCfExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCfExtension.Size = New System.Drawing.Size(64, 24)
        cmbCfExtension.TabIndex = 35
        '
        'LabelControl63
        '
        LabelControl63.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl63.Appearance.Options.UseFont = True
        LabelControl63.Location = New System.Drawing.Point(8, 69)
        LabelControl63.Name = "LabelControl63"
        LabelControl63.Size = New System.Drawing.Size(92, 18)
        LabelControl63.TabIndex = 36
        LabelControl63.Text = "Flare Depth:"
        '
        'cmbHipDepth
        '
        cmbHipDepth.Location = New System.Drawing.Point(118, 268)
        cmbHipDepth.Name = "cmbHipDepth"
        cmbHipDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHipDepth.Properties.Appearance.Options.UseFont = True
        cmbHipDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipDepth.Size = New System.Drawing.Size(64, 24)
        cmbHipDepth.TabIndex = 34
        '
        'cmbShoulderLength
        '
        cmbShoulderLength.Location = New System.Drawing.Point(118, 190)
        cmbShoulderLength.Name = "cmbShoulderLength"
        cmbShoulderLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbShoulderLength.Properties.Appearance.Options.UseFont = True
        cmbShoulderLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbShoulderLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderLength.Size = New System.Drawing.Size(65, 24)
        cmbShoulderLength.TabIndex = 33
        '
        'cmbShoulderHeight
        '
        cmbShoulderHeight.Location = New System.Drawing.Point(118, 164)
        cmbShoulderHeight.Name = "cmbShoulderHeight"
        cmbShoulderHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbShoulderHeight.Properties.Appearance.Options.UseFont = True
        cmbShoulderHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbShoulderHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderHeight.Size = New System.Drawing.Size(65, 24)
        cmbShoulderHeight.TabIndex = 32
        '
        'cmbButton
        '
        cmbButton.Location = New System.Drawing.Point(115, 419)
        cmbButton.Name = "cmbButton"
        cmbButton.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbButton.Properties.Appearance.Options.UseFont = True
        cmbButton.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbButton.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbButton.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbButton.Size = New System.Drawing.Size(65, 24)
        cmbButton.TabIndex = 31
        '
        'cmbArmhole
        '
        cmbArmhole.Location = New System.Drawing.Point(117, 116)
        cmbArmhole.Name = "cmbArmhole"
        cmbArmhole.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbArmhole.Properties.Appearance.Options.UseFont = True
        cmbArmhole.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbArmhole.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbArmhole.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbArmhole.Size = New System.Drawing.Size(65, 24)
        cmbArmhole.TabIndex = 31
        '
        'cmbCbExtension
        '
        cmbCbExtension.Location = New System.Drawing.Point(118, 319)
        cmbCbExtension.Name = "cmbCbExtension"
        cmbCbExtension.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCbExtension.Properties.Appearance.Options.UseFont = True
        cmbCbExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCbExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCbExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCbExtension.Size = New System.Drawing.Size(64, 24)
        cmbCbExtension.TabIndex = 30
        '
        'cmbFlare
        '
        cmbFlare.Enabled = False
        cmbFlare.Location = New System.Drawing.Point(117, 40)
        cmbFlare.Name = "cmbFlare"
        cmbFlare.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFlare.Properties.Appearance.Options.UseFont = True
        cmbFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFlare.Size = New System.Drawing.Size(65, 24)
        cmbFlare.TabIndex = 30
        '
        'LabelControl78
        '
        LabelControl78.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl78.Appearance.Options.UseFont = True
        LabelControl78.Location = New System.Drawing.Point(9, 296)
        LabelControl78.Name = "LabelControl78"
        LabelControl78.Size = New System.Drawing.Size(100, 18)
        LabelControl78.TabIndex = 29
        LabelControl78.Text = "Cf Extension:"
        '
        'LabelControl79
        '
        LabelControl79.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl79.Appearance.Options.UseFont = True
        LabelControl79.Location = New System.Drawing.Point(9, 271)
        LabelControl79.Name = "LabelControl79"
        LabelControl79.Size = New System.Drawing.Size(79, 18)
        LabelControl79.TabIndex = 28
        LabelControl79.Text = "Hip Depth:"
        '
        'LabelControl80
        '
        LabelControl80.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl80.Appearance.Options.UseFont = True
        LabelControl80.Location = New System.Drawing.Point(10, 193)
        LabelControl80.Name = "LabelControl80"
        LabelControl80.Size = New System.Drawing.Size(127, 18)
        LabelControl80.TabIndex = 27
        LabelControl80.Text = "Shoulder Length:"
        '
        'LabelControl61
        '
        LabelControl61.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl61.Appearance.Options.UseFont = True
        LabelControl61.Location = New System.Drawing.Point(7, 422)
        LabelControl61.Name = "LabelControl61"
        LabelControl61.Size = New System.Drawing.Size(93, 18)
        LabelControl61.TabIndex = 25
        LabelControl61.Text = "Button Size:"
        '
        'LabelControl81
        '
        LabelControl81.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl81.Appearance.Options.UseFont = True
        LabelControl81.Location = New System.Drawing.Point(10, 167)
        LabelControl81.Name = "LabelControl81"
        LabelControl81.Size = New System.Drawing.Size(124, 18)
        LabelControl81.TabIndex = 26
        LabelControl81.Text = "Shoulder Height:"
        '
        'LabelControl42
        '
        LabelControl42.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl42.Appearance.Options.UseFont = True
        LabelControl42.Location = New System.Drawing.Point(8, 322)
        LabelControl42.Name = "LabelControl42"
        LabelControl42.Size = New System.Drawing.Size(104, 18)
        LabelControl42.TabIndex = 24
        LabelControl42.Text = "Cb Extension:"
        '
        'LabelControl82
        '
        LabelControl82.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl82.Appearance.Options.UseFont = True
        LabelControl82.Location = New System.Drawing.Point(9, 119)
        LabelControl82.Name = "LabelControl82"
        LabelControl82.Size = New System.Drawing.Size(118, 18)
        LabelControl82.TabIndex = 25
        LabelControl82.Text = "Armhole Depth:"
        '
        'LabelControl83
        '
        LabelControl83.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl83.Appearance.Options.UseFont = True
    End Sub

End Class
