Partial Class frmPants
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmPants))
        GroupControl2.Controls.Add(XtraScrollableControl49)
        GroupControl2.Location = New Point(20, 264)
        GroupControl2.Name = "GroupControl2"
        GroupControl2.Size = New Size(198, 251)
        GroupControl2.TabIndex = 21
        GroupControl2.Text = "Adjustments"
        XtraScrollableControl49.Appearance.BackColor = Color.White
        XtraScrollableControl49.Appearance.Options.UseBackColor = True
        XtraScrollableControl49.Controls.Add(LabelControl11)
        XtraScrollableControl49.Controls.Add(cmbPantHemMove)
        XtraScrollableControl49.Controls.Add(LabelControl2)
        XtraScrollableControl49.Controls.Add(LabelControl1)
        XtraScrollableControl49.Controls.Add(cmbBCrotchExt)
        XtraScrollableControl49.Controls.Add(cmbFCrotchExt)
        XtraScrollableControl49.Controls.Add(cmbSsDrop)
        XtraScrollableControl49.Controls.Add(cmbCbDrop)
        XtraScrollableControl49.Controls.Add(cmbCfDrop)
        XtraScrollableControl49.Controls.Add(LabelControl71)
        XtraScrollableControl49.Controls.Add(LabelControl73)
        XtraScrollableControl49.Controls.Add(LabelControl85)
        XtraScrollableControl49.Controls.Add(LabelControl87)
        XtraScrollableControl49.Controls.Add(LabelControl88)
        XtraScrollableControl49.Controls.Add(LabelControl89)
        XtraScrollableControl49.Controls.Add(cmbSsMove)
        XtraScrollableControl49.Dock = DockStyle.Fill
        XtraScrollableControl49.Location = New Point(2, 29)
        XtraScrollableControl49.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl49.Name = "XtraScrollableControl49"
        XtraScrollableControl49.Size = New Size(194, 220)
        XtraScrollableControl49.TabIndex = 0
        LabelControl11.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl11.Appearance.Options.UseFont = True
        LabelControl11.Location = New Point(9, 39)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Size = New Size(112, 18)
        LabelControl11.TabIndex = 136
        LabelControl11.Text = "Hemline Move:"
        cmbPantHemMove.Location = New Point(114, 36)
        cmbPantHemMove.Name = "cmbPantHemMove"
        cmbPantHemMove.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbPantHemMove.Properties.Appearance.Options.UseFont = True
        cmbPantHemMove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbPantHemMove.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPantHemMove.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPantHemMove.Size = New Size(63, 24)
        cmbPantHemMove.TabIndex = 135
        LabelControl2.Appearance.BackColor = Color.Gainsboro
        LabelControl2.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl2.Appearance.Options.UseBackColor = True
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        LabelControl2.Location = New Point(23, 65)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New Size(134, 2)
        LabelControl2.TabIndex = 114
        LabelControl1.Appearance.BackColor = Color.Gainsboro
        LabelControl1.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl1.Appearance.Options.UseBackColor = True
        LabelControl1.Appearance.Options.UseFont = True
        LabelControl1.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        LabelControl1.Location = New Point(23, 157)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New Size(134, 2)
        LabelControl1.TabIndex = 113
        cmbBCrotchExt.Location = New Point(114, 194)
        cmbBCrotchExt.Name = "cmbBCrotchExt"
        cmbBCrotchExt.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbBCrotchExt.Properties.Appearance.Options.UseFont = True
        cmbBCrotchExt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbBCrotchExt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBCrotchExt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBCrotchExt.Size = New Size(63, 24)
        cmbBCrotchExt.TabIndex = 34
        cmbFCrotchExt.Location = New Point(114, 169)
        cmbFCrotchExt.Name = "cmbFCrotchExt"
        cmbFCrotchExt.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbFCrotchExt.Properties.Appearance.Options.UseFont = True
        cmbFCrotchExt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbFCrotchExt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFCrotchExt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFCrotchExt.Size = New Size(63, 24)
        cmbFCrotchExt.TabIndex = 33
        cmbSsDrop.Location = New Point(114, 127)
        cmbSsDrop.Name = "cmbSsDrop"
        cmbSsDrop.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbSsDrop.Properties.Appearance.Options.UseFont = True
        cmbSsDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbSsDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSsDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSsDrop.Size = New Size(63, 24)
        cmbSsDrop.TabIndex = 32
        cmbCbDrop.Location = New Point(114, 101)
        cmbCbDrop.Name = "cmbCbDrop"
        cmbCbDrop.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbCbDrop.Properties.Appearance.Options.UseFont = True
        cmbCbDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbCbDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCbDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCbDrop.Size = New Size(63, 24)
        cmbCbDrop.TabIndex = 31
        cmbCfDrop.Location = New Point(114, 76)
        cmbCfDrop.Name = "cmbCfDrop"
        cmbCfDrop.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbCfDrop.Properties.Appearance.Options.UseFont = True
        cmbCfDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbCfDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCfDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCfDrop.Size = New Size(63, 24)
        cmbCfDrop.TabIndex = 30
        LabelControl71.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl71.Appearance.Options.UseFont = True
        LabelControl71.Location = New Point(10, 197)
        LabelControl71.Name = "LabelControl71"
        LabelControl71.Size = New Size(127, 18)
        LabelControl71.TabIndex = 28
        LabelControl71.Text = "Back Crotch Ext:"
        LabelControl73.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl73.Appearance.Options.UseFont = True
        LabelControl73.Location = New Point(10, 172)
        LabelControl73.Name = "LabelControl73"
        LabelControl73.Size = New Size(131, 18)
        LabelControl73.TabIndex = 27
        LabelControl73.Text = "Front Crotch Ext:"
        LabelControl85.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl85.Appearance.Options.UseFont = True
        LabelControl85.Location = New Point(10, 130)
        LabelControl85.Name = "LabelControl85"
        LabelControl85.Size = New Size(127, 18)
        LabelControl85.TabIndex = 26
        LabelControl85.Text = "Side/Waist Drop:"
        LabelControl87.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl87.Appearance.Options.UseFont = True
        LabelControl87.Location = New Point(10, 104)
        LabelControl87.Name = "LabelControl87"
        LabelControl87.Size = New Size(116, 18)
        LabelControl87.TabIndex = 25
        LabelControl87.Text = "Cb/Waist Drop:"
        LabelControl88.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl88.Appearance.Options.UseFont = True
        LabelControl88.Location = New Point(9, 79)
        LabelControl88.Name = "LabelControl88"
        LabelControl88.Size = New Size(112, 18)
        LabelControl88.TabIndex = 24
        LabelControl88.Text = "Cf/Waist Drop:"
        LabelControl89.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl89.Appearance.Options.UseFont = True
        LabelControl89.Location = New Point(9, 13)
        LabelControl89.Name = "LabelControl89"
        LabelControl89.Size = New Size(125, 18)
        LabelControl89.TabIndex = 23
        LabelControl89.Text = "Sideseam Move:"
        cmbSsMove.Location = New Point(114, 10)
        cmbSsMove.Name = "cmbSsMove"
        cmbSsMove.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbSsMove.Properties.Appearance.Options.UseFont = True
        cmbSsMove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbSsMove.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSsMove.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSsMove.Size = New Size(63, 24)
        cmbSsMove.TabIndex = 22
        GroupControl47.Appearance.BackColor = Color.White
        GroupControl47.Appearance.Options.UseBackColor = True
        GroupControl47.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        GroupControl47.AppearanceCaption.Options.UseFont = True
        GroupControl47.Controls.Add(XtraScrollableControl46)
        GroupControl47.Location = New Point(235, 492)
        GroupControl47.Name = "GroupControl47"
        GroupControl47.Size = New Size(209, 79)
        GroupControl47.TabIndex = 14
        GroupControl47.Text = "Yoke Depth"
        XtraScrollableControl46.Appearance.BackColor = Color.White
        XtraScrollableControl46.Appearance.Options.UseBackColor = True
        XtraScrollableControl46.Controls.Add(LabelControl56)
        XtraScrollableControl46.Controls.Add(cmbLYokeDepth)
        XtraScrollableControl46.Dock = DockStyle.Fill
        XtraScrollableControl46.Location = New Point(2, 29)
        XtraScrollableControl46.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl46.Name = "XtraScrollableControl46"
        XtraScrollableControl46.Size = New Size(205, 48)
        XtraScrollableControl46.TabIndex = 0
        LabelControl56.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl56.Appearance.Options.UseFont = True
        LabelControl56.Location = New Point(7, 13)
        LabelControl56.Name = "LabelControl56"
        LabelControl56.Size = New Size(93, 18)
        LabelControl56.TabIndex = 23
        LabelControl56.Text = "Yoke Depth:"
        cmbLYokeDepth.Enabled = False
        cmbLYokeDepth.Location = New Point(122, 11)
        cmbLYokeDepth.Name = "cmbLYokeDepth"
        cmbLYokeDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbLYokeDepth.Properties.Appearance.Options.UseFont = True
        cmbLYokeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbLYokeDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLYokeDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLYokeDepth.Size = New Size(63, 24)
        cmbLYokeDepth.TabIndex = 22
        GroupControl44.Appearance.BackColor = Color.White
        GroupControl44.Appearance.Options.UseBackColor = True
        GroupControl44.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        GroupControl44.AppearanceCaption.Options.UseFont = True
        GroupControl44.Controls.Add(XtraScrollableControl43)
        GroupControl44.Location = New Point(20, 138)
        GroupControl44.Name = "GroupControl44"
        GroupControl44.Size = New Size(196, 116)
        GroupControl44.TabIndex = 13
        GroupControl44.Text = "Ease Settings"
        XtraScrollableControl43.Appearance.BackColor = Color.White
        XtraScrollableControl43.Appearance.Options.UseBackColor = True
        XtraScrollableControl43.Controls.Add(cmbHipEase)
        XtraScrollableControl43.Controls.Add(cmbWaistEase)
        XtraScrollableControl43.Controls.Add(LabelControl68)
        XtraScrollableControl43.Controls.Add(LabelControl69)
        XtraScrollableControl43.Controls.Add(LabelControl70)
        XtraScrollableControl43.Controls.Add(cmbCrotchEase)
        XtraScrollableControl43.Dock = DockStyle.Fill
        XtraScrollableControl43.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        XtraScrollableControl43.Location = New Point(2, 29)
        XtraScrollableControl43.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl43.Name = "XtraScrollableControl43"
        XtraScrollableControl43.Size = New Size(192, 85)
        XtraScrollableControl43.TabIndex = 0
        cmbHipEase.Location = New Point(112, 33)
        cmbHipEase.Name = "cmbHipEase"
        cmbHipEase.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbHipEase.Properties.Appearance.Options.UseFont = True
        cmbHipEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbHipEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipEase.Size = New Size(63, 24)
        cmbHipEase.TabIndex = 31
        cmbWaistEase.Location = New Point(112, 8)
        cmbWaistEase.Name = "cmbWaistEase"
        cmbWaistEase.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbWaistEase.Properties.Appearance.Options.UseFont = True
        cmbWaistEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbWaistEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbWaistEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbWaistEase.Size = New Size(63, 24)
        cmbWaistEase.TabIndex = 30
        LabelControl68.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl68.Appearance.Options.UseFont = True
        LabelControl68.Location = New Point(9, 36)
        LabelControl68.Name = "LabelControl68"
        LabelControl68.Size = New Size(70, 18)
        LabelControl68.TabIndex = 25
        LabelControl68.Text = "Hip Ease:"
        LabelControl69.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl69.Appearance.Options.UseFont = True
        LabelControl69.Location = New Point(8, 11)
        LabelControl69.Name = "LabelControl69"
        LabelControl69.Size = New Size(88, 18)
        LabelControl69.TabIndex = 24
        LabelControl69.Text = "Waist Ease:"
        LabelControl70.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl70.Appearance.Options.UseFont = True
        LabelControl70.Location = New Point(8, 62)
        LabelControl70.Name = "LabelControl70"
        LabelControl70.Size = New Size(97, 18)
        LabelControl70.TabIndex = 23
        LabelControl70.Text = "Crotch Ease:"
        cmbCrotchEase.Location = New Point(112, 59)
        cmbCrotchEase.Name = "cmbCrotchEase"
        cmbCrotchEase.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbCrotchEase.Properties.Appearance.Options.UseFont = True
        cmbCrotchEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbCrotchEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCrotchEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCrotchEase.Size = New Size(63, 24)
        cmbCrotchEase.TabIndex = 22
        GroupControl43.Appearance.BackColor = Color.White
        GroupControl43.Appearance.Options.UseBackColor = True
        GroupControl43.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        GroupControl43.AppearanceCaption.Options.UseFont = True
        GroupControl43.Controls.Add(XtraScrollableControl42)
        GroupControl43.Location = New Point(20, 11)
        GroupControl43.Name = "GroupControl43"
        GroupControl43.Size = New Size(196, 116)
        GroupControl43.TabIndex = 12
        GroupControl43.Text = "Allowances"
        XtraScrollableControl42.Appearance.BackColor = Color.White
        XtraScrollableControl42.Appearance.Options.UseBackColor = True
        XtraScrollableControl42.Controls.Add(cmbHem)
        XtraScrollableControl42.Controls.Add(cmbFacings)
        XtraScrollableControl42.Controls.Add(LabelControl65)
        XtraScrollableControl42.Controls.Add(LabelControl66)
        XtraScrollableControl42.Controls.Add(LabelControl67)
        XtraScrollableControl42.Controls.Add(cmbSeams)
        XtraScrollableControl42.Dock = DockStyle.Fill
        XtraScrollableControl42.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        XtraScrollableControl42.Location = New Point(2, 29)
        XtraScrollableControl42.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl42.Name = "XtraScrollableControl42"
        XtraScrollableControl42.Size = New Size(192, 85)
        XtraScrollableControl42.TabIndex = 0
        cmbHem.Location = New Point(112, 57)
        cmbHem.Name = "cmbHem"
        cmbHem.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbHem.Properties.Appearance.Options.UseFont = True
        cmbHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHem.Size = New Size(63, 24)
        cmbHem.TabIndex = 31
        cmbFacings.Location = New Point(112, 32)
        cmbFacings.Name = "cmbFacings"
        cmbFacings.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbFacings.Properties.Appearance.Options.UseFont = True
        cmbFacings.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbFacings.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFacings.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFacings.Size = New Size(63, 24)
        cmbFacings.TabIndex = 30
        LabelControl65.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl65.Appearance.Options.UseFont = True
        LabelControl65.Location = New Point(9, 60)
        LabelControl65.Name = "LabelControl65"
        LabelControl65.Size = New Size(50, 18)
        LabelControl65.TabIndex = 25
        LabelControl65.Text = "Hems:"
        LabelControl66.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl66.Appearance.Options.UseFont = True
        LabelControl66.Location = New Point(8, 35)
        LabelControl66.Name = "LabelControl66"
        LabelControl66.Size = New Size(62, 18)
        LabelControl66.TabIndex = 24
        LabelControl66.Text = "Facings:"
        LabelControl67.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl67.Appearance.Options.UseFont = True
        LabelControl67.Location = New Point(8, 9)
        LabelControl67.Name = "LabelControl67"
        LabelControl67.Size = New Size(58, 18)
        LabelControl67.TabIndex = 23
        LabelControl67.Text = "Seams:"
        cmbSeams.Location = New Point(112, 6)
        cmbSeams.Name = "cmbSeams"
        cmbSeams.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbSeams.Properties.Appearance.Options.UseFont = True
        cmbSeams.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbSeams.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSeams.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSeams.Size = New Size(63, 24)
        cmbSeams.TabIndex = 22
        LabelControl5.Appearance.BackColor = Color.Gainsboro
        LabelControl5.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl5.Appearance.Options.UseBackColor = True
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        TableLayoutPanel1.SetColumnSpan(LabelControl5, 2)
        LabelControl5.Dock = DockStyle.Top
        LabelControl5.Location = New Point(3, 3)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New Size(1612, 2)
        LabelControl5.TabIndex = 114
        ToolTipController1.Appearance.Font = New Font("Verdana", 14.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ToolTipController1.Appearance.Options.UseFont = True
        ToolTipController1.ToolTipAnchor = CType(1, DevExpress.Utils.ToolTipAnchor)
        ToolTipController1.ToolTipLocation = CType(10, DevExpress.Utils.ToolTipLocation)
        ToolTipController1.ToolTipStyle = CType(2, DevExpress.Utils.ToolTipStyle)
        ToolTipController1.ToolTipType = CType(1, DevExpress.Utils.ToolTipType)
        barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Bar1})
        barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("View", New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")), New DevExpress.XtraBars.BarManagerCategory("Tools", New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")), New DevExpress.XtraBars.BarManagerCategory("Garments", New Guid("42f1447c-ca47-423d-aa51-19581759212d"))})
        barTools.DockControls.Add(barDockControlTop)
        barTools.DockControls.Add(barDockControlBottom)
        barTools.DockControls.Add(barDockControlLeft)
        barTools.DockControls.Add(barDockControlRight)
        barTools.Form = Me
        barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {tbZoomAll, tbZoomWin, tbFullScreen, tbDecimal, tbEase, tbView, tbHome, tbCharts, tbDefaults, tbGuideSheet, tbSloper, tbSave, tbPrint, tbHelp, tbCalc, mnuGarments, btnDresses, btnJumpsuits, btnPants, btnSkirts, btnAccessories, btnFitGarments, btnBlouses, chkSort})
        barTools.MaxItemId = 29
        barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RepositoryItemCalcEdit1})
        Bar1.BarName = "barTools"
        Bar1.DockCol = 0
        Bar1.DockRow = 0
        Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, mnuGarments, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbHome, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbCharts, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbDefaults, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbGuideSheet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbSloper, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbView, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, chkSort, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbCalc, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Bar1.OptionsBar.AllowQuickCustomization = False
        Bar1.OptionsBar.DisableClose = True
        Bar1.OptionsBar.DisableCustomization = True
        Bar1.OptionsBar.DrawDragBorder = False
        Bar1.OptionsBar.UseWholeRow = True
        Bar1.Text = "Tools"
        mnuGarments.Caption = "Garments"
        mnuGarments.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        mnuGarments.Id = 18
        mnuGarments.ImageOptions.Image = CType(resources.GetObject("mnuGarments.ImageOptions.Image"), Image)
        mnuGarments.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        mnuGarments.ItemAppearance.Normal.Options.UseFont = True
        mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(btnBlouses), New DevExpress.XtraBars.LinkPersistInfo(btnDresses), New DevExpress.XtraBars.LinkPersistInfo(btnJumpsuits), New DevExpress.XtraBars.LinkPersistInfo(btnPants), New DevExpress.XtraBars.LinkPersistInfo(btnSkirts), New DevExpress.XtraBars.LinkPersistInfo(btnAccessories)})
        mnuGarments.Name = "mnuGarments"
        btnFitGarments.Caption = "Fit Garments"
        btnFitGarments.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnFitGarments.Id = 26
        btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"), Image)
        btnFitGarments.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnFitGarments.ItemAppearance.Normal.Options.UseFont = True
        btnFitGarments.Name = "btnFitGarments"
        btnFitGarments.Tag = "1"
        btnBlouses.Caption = "Tops/Jackets/Sheaths"
        btnBlouses.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnBlouses.Id = 27
        btnBlouses.ImageOptions.Image = CType(resources.GetObject("btnBlouses.ImageOptions.Image"), Image)
        btnBlouses.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnBlouses.ItemAppearance.Normal.Options.UseFont = True
        btnBlouses.Name = "btnBlouses"
        btnBlouses.Tag = "2"
        btnDresses.Caption = "Dresses"
        btnDresses.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnDresses.Id = 19
        btnDresses.ImageOptions.Image = CType(resources.GetObject("btnDresses.ImageOptions.Image"), Image)
        btnDresses.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnDresses.ItemAppearance.Normal.Options.UseFont = True
        btnDresses.Name = "btnDresses"
        btnDresses.Tag = "3"
        btnJumpsuits.Caption = "Jumpsuits"
        btnJumpsuits.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnJumpsuits.Id = 21
        btnJumpsuits.ImageOptions.Image = CType(resources.GetObject("btnJumpsuits.ImageOptions.Image"), Image)
        btnJumpsuits.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnJumpsuits.ItemAppearance.Normal.Options.UseFont = True
        btnJumpsuits.Name = "btnJumpsuits"
        btnJumpsuits.Tag = "5"
        btnPants.Caption = "Pants"
        btnPants.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnPants.Id = 22
        btnPants.ImageOptions.Image = CType(resources.GetObject("btnPants.ImageOptions.Image"), Image)
        btnPants.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnPants.ItemAppearance.Normal.Options.UseFont = True
        btnPants.Name = "btnPants"
        btnPants.Tag = "6"
        btnSkirts.Caption = "Skirts"
        btnSkirts.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnSkirts.Id = 24
        btnSkirts.ImageOptions.Image = CType(resources.GetObject("btnSkirts.ImageOptions.Image"), Image)
        btnSkirts.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnSkirts.ItemAppearance.Normal.Options.UseFont = True
        btnSkirts.Name = "btnSkirts"
        btnSkirts.Tag = "8"
        btnAccessories.Caption = "Accessories"
        btnAccessories.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnAccessories.Id = 25
        btnAccessories.ImageOptions.Image = CType(resources.GetObject("btnAccessories.ImageOptions.Image"), Image)
        btnAccessories.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnAccessories.ItemAppearance.Normal.Options.UseFont = True
        btnAccessories.Name = "btnAccessories"
        btnAccessories.Tag = "9"
        tbHome.Caption = "Home"
        tbHome.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbHome.Id = 6
        tbHome.ImageOptions.Image = CType(resources.GetObject("tbHome.ImageOptions.Image"), Image)
        tbHome.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tbHome.ItemAppearance.Normal.Options.UseFont = True
        tbHome.Name = "tbHome"
        tbHome.Tag = "tbHome"
        tbCharts.Caption = "Charts"
        tbCharts.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbCharts.Id = 7
        tbCharts.ImageOptions.Image = CType(resources.GetObject("tbCharts.ImageOptions.Image"), Image)
        tbCharts.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tbCharts.ItemAppearance.Normal.Options.UseFont = True
        tbCharts.Name = "tbCharts"
        tbCharts.Tag = "tbCharts"
        tbDefaults.Caption = "Defaults"
        tbDefaults.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbDefaults.Id = 8
        tbDefaults.ImageOptions.Image = CType(resources.GetObject("tbDefaults.ImageOptions.Image"), Image)
        tbDefaults.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbDefaults.ItemAppearance.Normal.Options.UseFont = True
        tbDefaults.Name = "tbDefaults"
        tbDefaults.Tag = "tbDefaults"
        tbGuideSheet.Caption = "Guide Sheet"
        tbGuideSheet.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbGuideSheet.Id = 9
        tbGuideSheet.ImageOptions.Image = CType(resources.GetObject("tbGuideSheet.ImageOptions.Image"), Image)
        tbGuideSheet.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbGuideSheet.ItemAppearance.Normal.Options.UseFont = True
        tbGuideSheet.Name = "tbGuideSheet"
        tbGuideSheet.Tag = "tbGuideSheet"
        tbSloper.Caption = "Show Overlay"
        tbSloper.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbSloper.Id = 10
        tbSloper.ImageOptions.Image = CType(resources.GetObject("tbSloper.ImageOptions.Image"), Image)
        tbSloper.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbSloper.ItemAppearance.Normal.Options.UseFont = True
        tbSloper.Name = "tbSloper"
        tbSloper.Tag = "tbSloper"
        tbView.Caption = "View"
        tbView.CategoryGuid = New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        tbView.Id = 5
        tbView.ImageOptions.Image = CType(resources.GetObject("tbView.ImageOptions.Image"), Image)
        tbView.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tbView.ItemAppearance.Normal.Options.UseFont = True
        tbView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbZoomAll, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbZoomWin, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbFullScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbDecimal, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbEase, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        tbView.Name = "tbView"
        tbZoomAll.Caption = "Zoom All"
        tbZoomAll.CategoryGuid = New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        tbZoomAll.Id = 0
        tbZoomAll.ImageOptions.Image = CType(resources.GetObject("tbZoomAll.ImageOptions.Image"), Image)
    End Sub

End Class
