Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJumpsuits))
        optSleeveHemShape5.Name = "optSleeveHemShape5"
        optSleeveHemShape5.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape5.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape5.Properties.Caption = "Notched"
        optSleeveHemShape5.Properties.CheckStyle = CType((-1), DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveHemShape5.Properties.RadioGroupIndex = 1
        optSleeveHemShape5.Size = New Size(90, 22)
        optSleeveHemShape5.TabIndex = 7
        optSleeveHemShape5.TabStop = False
        optSleeveHemShape5.Tag = "5"
        optSleeveHemShape4.Enabled = False
        optSleeveHemShape4.Location = New Point(10, 88)
        optSleeveHemShape4.Name = "optSleeveHemShape4"
        optSleeveHemShape4.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape4.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape4.Properties.Caption = "Pleated"
        optSleeveHemShape4.Properties.CheckStyle = CType((-1), DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveHemShape4.Properties.RadioGroupIndex = 1
        optSleeveHemShape4.Size = New Size(90, 22)
        optSleeveHemShape4.TabIndex = 6
        optSleeveHemShape4.TabStop = False
        optSleeveHemShape4.Tag = "4"
        optSleeveHemShape3.Enabled = False
        optSleeveHemShape3.Location = New Point(10, 63)
        optSleeveHemShape3.Name = "optSleeveHemShape3"
        optSleeveHemShape3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape3.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape3.Properties.Caption = "Gathered"
        optSleeveHemShape3.Properties.CheckStyle = CType((-1), DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveHemShape3.Properties.RadioGroupIndex = 1
        optSleeveHemShape3.Size = New Size(90, 22)
        optSleeveHemShape3.TabIndex = 2
        optSleeveHemShape3.TabStop = False
        optSleeveHemShape3.Tag = "3"
        optSleeveHemShape2.Enabled = False
        optSleeveHemShape2.Location = New Point(10, 38)
        optSleeveHemShape2.Name = "optSleeveHemShape2"
        optSleeveHemShape2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape2.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape2.Properties.Caption = "Curved"
        optSleeveHemShape2.Properties.CheckStyle = CType((-1), DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveHemShape2.Properties.RadioGroupIndex = 1
        optSleeveHemShape2.Size = New Size(90, 22)
        optSleeveHemShape2.TabIndex = 1
        optSleeveHemShape2.TabStop = False
        optSleeveHemShape2.Tag = "2"
        optSleeveHemShape1.EditValue = True
        optSleeveHemShape1.Enabled = False
        optSleeveHemShape1.Location = New Point(10, 13)
        optSleeveHemShape1.Name = "optSleeveHemShape1"
        optSleeveHemShape1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape1.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape1.Properties.Caption = "Straight"
        optSleeveHemShape1.Properties.CheckStyle = CType((-1), DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveHemShape1.Properties.RadioGroupIndex = 1
        optSleeveHemShape1.Size = New Size(90, 22)
        optSleeveHemShape1.TabIndex = 0
        optSleeveHemShape1.Tag = "1"
        grpSlvUnderarm.Appearance.BackColor = Color.White
        grpSlvUnderarm.Appearance.Options.UseBackColor = True
        grpSlvUnderarm.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        grpSlvUnderarm.AppearanceCaption.Options.UseFont = True
        grpSlvUnderarm.Controls.Add(XtraScrollableControl14)
        grpSlvUnderarm.Location = New Point(177, 18)
        grpSlvUnderarm.Name = "grpSlvUnderarm"
        grpSlvUnderarm.Size = New Size(121, 244)
        grpSlvUnderarm.TabIndex = 51
        grpSlvUnderarm.Text = "Underarm"
        XtraScrollableControl14.Appearance.BackColor = Color.White
        XtraScrollableControl14.Appearance.Options.UseBackColor = True
        XtraScrollableControl14.Controls.Add(chkSleeveGusset)
        XtraScrollableControl14.Controls.Add(LabelControl104)
        XtraScrollableControl14.Controls.Add(optUnderarmSeam6)
        XtraScrollableControl14.Controls.Add(optUnderarmSeam5)
        XtraScrollableControl14.Controls.Add(optUnderarmSeam4)
        XtraScrollableControl14.Controls.Add(optUnderarmSeam3)
        XtraScrollableControl14.Controls.Add(optUnderarmSeam2)
        XtraScrollableControl14.Controls.Add(optUnderarmSeam1)
        XtraScrollableControl14.Dock = DockStyle.Fill
        XtraScrollableControl14.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl14.Location = New Point(2, 29)
        XtraScrollableControl14.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl14.Name = "XtraScrollableControl14"
        XtraScrollableControl14.Size = New Size(117, 213)
        XtraScrollableControl14.TabIndex = 0
        chkSleeveGusset.Location = New Point(10, 177)
        chkSleeveGusset.Name = "chkSleeveGusset"
        chkSleeveGusset.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        chkSleeveGusset.Properties.Appearance.Options.UseFont = True
        chkSleeveGusset.Properties.Caption = "Gusset"
        chkSleeveGusset.Size = New Size(90, 22)
        chkSleeveGusset.TabIndex = 18
        LabelControl104.Appearance.BackColor = Color.Gainsboro
        LabelControl104.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl104.Appearance.Options.UseBackColor = True
        LabelControl104.Appearance.Options.UseFont = True
        LabelControl104.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl104.Location = New Point(5, 166)
        LabelControl104.Name = "LabelControl104"
        LabelControl104.Size = New Size(87, 2)
        LabelControl104.TabIndex = 19
        optUnderarmSeam6.Enabled = False
        optUnderarmSeam6.Location = New Point(10, 137)
        optUnderarmSeam6.Name = "optUnderarmSeam6"
        optUnderarmSeam6.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam6.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam6.Properties.Caption = "Flared"
        optUnderarmSeam6.Properties.CheckStyle = CType((-1), DevExpress.XtraEditors.Controls.CheckStyles)
        optUnderarmSeam6.Properties.RadioGroupIndex = 1
        optUnderarmSeam6.Size = New Size(90, 22)
        optUnderarmSeam6.TabIndex = 8
        optUnderarmSeam6.TabStop = False
        optUnderarmSeam6.Tag = "6"
        optUnderarmSeam5.Enabled = False
        optUnderarmSeam5.Location = New Point(10, 112)
        optUnderarmSeam5.Name = "optUnderarmSeam5"
        optUnderarmSeam5.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam5.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam5.Properties.Caption = "Elbow Dart"
        optUnderarmSeam5.Properties.CheckStyle = CType((-1), DevExpress.XtraEditors.Controls.CheckStyles)
        optUnderarmSeam5.Properties.RadioGroupIndex = 1
        optUnderarmSeam5.Size = New Size(90, 22)
        optUnderarmSeam5.TabIndex = 7
        optUnderarmSeam5.TabStop = False
        optUnderarmSeam5.Tag = "5"
        optUnderarmSeam4.Enabled = False
        optUnderarmSeam4.Location = New Point(10, 87)
        optUnderarmSeam4.Name = "optUnderarmSeam4"
        optUnderarmSeam4.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam4.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam4.Properties.Caption = "Wrist Dart"
        optUnderarmSeam4.Properties.CheckStyle = CType((-1), DevExpress.XtraEditors.Controls.CheckStyles)
        optUnderarmSeam4.Properties.RadioGroupIndex = 1
        optUnderarmSeam4.Size = New Size(90, 22)
        optUnderarmSeam4.TabIndex = 6
        optUnderarmSeam4.TabStop = False
        optUnderarmSeam4.Tag = "4"
        optUnderarmSeam3.Enabled = False
        optUnderarmSeam3.Location = New Point(10, 62)
        optUnderarmSeam3.Name = "optUnderarmSeam3"
        optUnderarmSeam3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam3.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam3.Properties.Caption = "Curved"
        optUnderarmSeam3.Properties.CheckStyle = CType((-1), DevExpress.XtraEditors.Controls.CheckStyles)
        optUnderarmSeam3.Properties.RadioGroupIndex = 1
        optUnderarmSeam3.Size = New Size(90, 22)
        optUnderarmSeam3.TabIndex = 2
        optUnderarmSeam3.TabStop = False
        optUnderarmSeam3.Tag = "3"
        optUnderarmSeam2.Enabled = False
        optUnderarmSeam2.Location = New Point(10, 37)
        optUnderarmSeam2.Name = "optUnderarmSeam2"
        optUnderarmSeam2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam2.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam2.Properties.Caption = "Straight"
        optUnderarmSeam2.Properties.CheckStyle = CType((-1), DevExpress.XtraEditors.Controls.CheckStyles)
        optUnderarmSeam2.Properties.RadioGroupIndex = 1
        optUnderarmSeam2.Size = New Size(90, 22)
        optUnderarmSeam2.TabIndex = 1
        optUnderarmSeam2.TabStop = False
        optUnderarmSeam2.Tag = "2"
        optUnderarmSeam1.EditValue = True
        optUnderarmSeam1.Enabled = False
        optUnderarmSeam1.Location = New Point(10, 12)
        optUnderarmSeam1.Name = "optUnderarmSeam1"
        optUnderarmSeam1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam1.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam1.Properties.Caption = "Tapered"
        optUnderarmSeam1.Properties.CheckStyle = CType((-1), DevExpress.XtraEditors.Controls.CheckStyles)
        optUnderarmSeam1.Properties.RadioGroupIndex = 1
        optUnderarmSeam1.Size = New Size(90, 22)
        optUnderarmSeam1.TabIndex = 0
        optUnderarmSeam1.Tag = "1"
        grpSlvSettings.Appearance.BackColor = Color.White
        grpSlvSettings.Appearance.Options.UseBackColor = True
        grpSlvSettings.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        grpSlvSettings.AppearanceCaption.Options.UseFont = True
        grpSlvSettings.Controls.Add(XtraScrollableControl24)
        grpSlvSettings.Location = New Point(606, 18)
        grpSlvSettings.Name = "grpSlvSettings"
        grpSlvSettings.Size = New Size(182, 295)
        grpSlvSettings.TabIndex = 47
        grpSlvSettings.Text = "Settings"
        XtraScrollableControl24.Appearance.BackColor = Color.White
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
        XtraScrollableControl24.Controls.Add(cmbSleeveCuffLength)
        XtraScrollableControl24.Controls.Add(LabelControl7)
        XtraScrollableControl24.Controls.Add(LabelControl35)
        XtraScrollableControl24.Controls.Add(LabelControl6)
        XtraScrollableControl24.Controls.Add(LabelControl5)
        XtraScrollableControl24.Controls.Add(LabelControl4)
        XtraScrollableControl24.Controls.Add(cmbSleeveLength)
        XtraScrollableControl24.Dock = DockStyle.Fill
        XtraScrollableControl24.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl24.Location = New Point(2, 29)
        XtraScrollableControl24.Name = "XtraScrollableControl24"
        XtraScrollableControl24.Size = New Size(178, 264)
        XtraScrollableControl24.TabIndex = 0
        cmbSleevePleatWidth.Enabled = False
        cmbSleevePleatWidth.Location = New Point(107, 164)
        cmbSleevePleatWidth.Name = "cmbSleevePleatWidth"
        cmbSleevePleatWidth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleevePleatWidth.Properties.Appearance.Options.UseFont = True
        cmbSleevePleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleevePleatWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbSleevePleatWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleevePleatWidth.Size = New Size(59, 24)
        cmbSleevePleatWidth.TabIndex = 35
        cmbSleeveFlare.Enabled = False
        cmbSleeveFlare.Location = New Point(107, 139)
        cmbSleeveFlare.Name = "cmbSleeveFlare"
        cmbSleeveFlare.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveFlare.Properties.Appearance.Options.UseFont = True
        cmbSleeveFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbSleeveFlare.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveFlare.Size = New Size(59, 24)
        cmbSleeveFlare.TabIndex = 34
        cmbSleeveElbow.Enabled = False
        cmbSleeveElbow.Location = New Point(107, 114)
        cmbSleeveElbow.Name = "cmbSleeveElbow"
        cmbSleeveElbow.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveElbow.Properties.Appearance.Options.UseFont = True
        cmbSleeveElbow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveElbow.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbSleeveElbow.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveElbow.Size = New Size(59, 24)
        cmbSleeveElbow.TabIndex = 33
        cmbSleeveElbowDepth.Enabled = False
        cmbSleeveElbowDepth.Location = New Point(107, 88)
        cmbSleeveElbowDepth.Name = "cmbSleeveElbowDepth"
        cmbSleeveElbowDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveElbowDepth.Properties.Appearance.Options.UseFont = True
        cmbSleeveElbowDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveElbowDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbSleeveElbowDepth.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveElbowDepth.Size = New Size(59, 24)
        cmbSleeveElbowDepth.TabIndex = 32
        cmbSleeveHemWidth.Enabled = False
        cmbSleeveHemWidth.Location = New Point(107, 62)
        cmbSleeveHemWidth.Name = "cmbSleeveHemWidth"
        cmbSleeveHemWidth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveHemWidth.Properties.Appearance.Options.UseFont = True
        cmbSleeveHemWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveHemWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbSleeveHemWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveHemWidth.Size = New Size(59, 24)
        cmbSleeveHemWidth.TabIndex = 31
        LabelControl3.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.Location = New Point(13, 213)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New Size(92, 18)
        LabelControl3.TabIndex = 21
        LabelControl3.Text = "Cuff Length:"
        cmbSleeveHemCir.Enabled = False
        cmbSleeveHemCir.Location = New Point(107, 37)
        cmbSleeveHemCir.Name = "cmbSleeveHemCir"
        cmbSleeveHemCir.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveHemCir.Properties.Appearance.Options.UseFont = True
        cmbSleeveHemCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveHemCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbSleeveHemCir.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveHemCir.Size = New Size(59, 24)
        cmbSleeveHemCir.TabIndex = 30
        LabelControl10.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl10.Appearance.Options.UseFont = True
        LabelControl10.Location = New Point(13, 167)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New Size(90, 18)
        LabelControl10.TabIndex = 29
        LabelControl10.Text = "Pleat Width:"
        LabelControl34.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl34.Appearance.Options.UseFont = True
        LabelControl34.Location = New Point(13, 241)
        LabelControl34.Name = "LabelControl34"
        LabelControl34.Size = New Size(84, 18)
        LabelControl34.TabIndex = 20
        LabelControl34.Text = "Cuff Width:"
        LabelControl9.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.Location = New Point(13, 142)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New Size(90, 18)
        LabelControl9.TabIndex = 28
        LabelControl9.Text = "Sleeve Flare"
        LabelControl8.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.Location = New Point(13, 117)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New Size(108, 18)
        LabelControl8.TabIndex = 27
        LabelControl8.Text = "Elbow Circum:"
        cmbSleeveCuffWidth.Enabled = False
        cmbSleeveCuffWidth.Location = New Point(107, 238)
        cmbSleeveCuffWidth.Name = "cmbSleeveCuffWidth"
        cmbSleeveCuffWidth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveCuffWidth.Properties.Appearance.Options.UseFont = True
        cmbSleeveCuffWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveCuffWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbSleeveCuffWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveCuffWidth.Size = New Size(59, 24)
        cmbSleeveCuffWidth.TabIndex = 19
        cmbSleeveCuffLength.Enabled = False
        cmbSleeveCuffLength.Location = New Point(107, 210)
        cmbSleeveCuffLength.Name = "cmbSleeveCuffLength"
        cmbSleeveCuffLength.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveCuffLength.Properties.Appearance.Options.UseFont = True
        cmbSleeveCuffLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveCuffLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbSleeveCuffLength.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveCuffLength.Size = New Size(59, 24)
        cmbSleeveCuffLength.TabIndex = 18
        LabelControl7.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Location = New Point(13, 91)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New Size(100, 18)
        LabelControl7.TabIndex = 26
        LabelControl7.Text = "Elbow Depth:"
        LabelControl35.Appearance.BackColor = Color.Gainsboro
        LabelControl35.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl35.Appearance.Options.UseBackColor = True
        LabelControl35.Appearance.Options.UseFont = True
        LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl35.Location = New Point(12, 197)
        LabelControl35.Name = "LabelControl35"
        LabelControl35.Size = New Size(150, 2)
        LabelControl35.TabIndex = 17
        LabelControl6.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl6.Appearance.Options.UseFont = True
        LabelControl6.Location = New Point(13, 65)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New Size(86, 18)
        LabelControl6.TabIndex = 25
        LabelControl6.Text = "Hem Allow:"
        LabelControl5.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.Location = New Point(12, 40)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New Size(99, 18)
        LabelControl5.TabIndex = 24
        LabelControl5.Text = "Hem Circum:"
        LabelControl4.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl4.Appearance.Options.UseFont = True
        LabelControl4.Location = New Point(12, 14)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New Size(111, 18)
        LabelControl4.TabIndex = 23
        LabelControl4.Text = "Sleeve Length:"
        cmbSleeveLength.Enabled = False
        cmbSleeveLength.Location = New Point(107, 11)
        cmbSleeveLength.Name = "cmbSleeveLength"
        cmbSleeveLength.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveLength.Properties.Appearance.Options.UseFont = True
        cmbSleeveLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbSleeveLength.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveLength.Size = New Size(59, 24)
        cmbSleeveLength.TabIndex = 22
        tabCollar.AutoScroll = True
        tabCollar.Controls.Add(GroupControl30)
        tabCollar.Controls.Add(GroupControl14)
        tabCollar.Controls.Add(grpCollarStyle)
        tabCollar.Controls.Add(grpCollarRoll)
        tabCollar.Controls.Add(grpCollarShawlNotch)
        tabCollar.ImageOptions.Image = CType(resources.GetObject("tabCollar.ImageOptions.Image"), Image)
        tabCollar.Name = "tabCollar"
        tabCollar.Size = New Size(1213, 741)
        tabCollar.Text = "Collar"
        GroupControl30.Appearance.Font = New Font("Verdana", 8.25!)
        GroupControl30.Appearance.Options.UseFont = True
        GroupControl30.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl30.AppearanceCaption.Options.UseFont = True
        GroupControl30.Controls.Add(lstCollarStyles)
        GroupControl30.Location = New Point(14, 23)
        GroupControl30.Name = "GroupControl30"
        GroupControl30.Size = New Size(165, 546)
        GroupControl30.TabIndex = 364
        GroupControl30.Text = "Collar Style"
        lstCollarStyles.Appearance.BackColor = Color.White
        lstCollarStyles.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lstCollarStyles.Appearance.Options.UseBackColor = True
        lstCollarStyles.Appearance.Options.UseFont = True
        lstCollarStyles.AppearanceHighlight.BackColor = Color.Transparent
        lstCollarStyles.AppearanceHighlight.Font = New Font("Verdana", 8.25!)
        lstCollarStyles.AppearanceHighlight.Options.UseBackColor = True
        lstCollarStyles.AppearanceHighlight.Options.UseFont = True
        lstCollarStyles.AppearanceSelected.BackColor = Color.Transparent
        lstCollarStyles.AppearanceSelected.Font = New Font("Verdana", 8.25!)
        lstCollarStyles.AppearanceSelected.Options.UseBackColor = True
        lstCollarStyles.AppearanceSelected.Options.UseFont = True
        lstCollarStyles.Dock = DockStyle.Fill
        lstCollarStyles.ImageList = imgStyles
        lstCollarStyles.Location = New Point(2, 29)
        lstCollarStyles.Name = "lstCollarStyles"
        lstCollarStyles.Size = New Size(161, 515)
        lstCollarStyles.TabIndex = 361
        GroupControl14.Appearance.BackColor = Color.White
        GroupControl14.Appearance.Options.UseBackColor = True
        GroupControl14.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl14.AppearanceCaption.Options.UseFont = True
        GroupControl14.Controls.Add(XtraScrollableControl6)
        GroupControl14.Location = New Point(197, 23)
        GroupControl14.Name = "GroupControl14"
        GroupControl14.Size = New Size(134, 122)
        GroupControl14.TabIndex = 46
        GroupControl14.Text = "Style Line"
        XtraScrollableControl6.Appearance.BackColor = Color.White
        XtraScrollableControl6.Appearance.Options.UseBackColor = True
        XtraScrollableControl6.Controls.Add(optCollarLine2)
        XtraScrollableControl6.Controls.Add(optCollarLine3)
        XtraScrollableControl6.Controls.Add(optCollarLine1)
        XtraScrollableControl6.Dock = DockStyle.Fill
        XtraScrollableControl6.Location = New Point(2, 29)
        XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl6.Name = "XtraScrollableControl6"
        XtraScrollableControl6.Size = New Size(130, 91)
        XtraScrollableControl6.TabIndex = 0
        optCollarLine2.Location = New Point(10, 36)
        optCollarLine2.Name = "optCollarLine2"
        optCollarLine2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optCollarLine2.Properties.Appearance.Options.UseFont = True
        optCollarLine2.Properties.Caption = "Curved"
        optCollarLine2.Properties.CheckStyle = CType((-1), DevExpress.XtraEditors.Controls.CheckStyles)
        optCollarLine2.Properties.RadioGroupIndex = 1
        optCollarLine2.Size = New Size(85, 22)
        optCollarLine2.TabIndex = 0
        optCollarLine2.TabStop = False
        optCollarLine2.Tag = "2"
        optCollarLine3.Location = New Point(10, 66)
        optCollarLine3.Name = "optCollarLine3"
        optCollarLine3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optCollarLine3.Properties.Appearance.Options.UseFont = True
        optCollarLine3.Properties.Caption = "Scalloped"
        optCollarLine3.Properties.CheckStyle = CType((-1), DevExpress.XtraEditors.Controls.CheckStyles)
        optCollarLine3.Properties.RadioGroupIndex = 1
        optCollarLine3.Size = New Size(85, 22)
        optCollarLine3.TabIndex = 1
        optCollarLine3.TabStop = False
        optCollarLine3.Tag = "3"
        optCollarLine1.EditValue = True
        optCollarLine1.Location = New Point(10, 6)
        optCollarLine1.Name = "optCollarLine1"
        optCollarLine1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optCollarLine1.Properties.Appearance.Options.UseFont = True
        optCollarLine1.Properties.Caption = "Straight"
        optCollarLine1.Properties.CheckStyle = CType((-1), DevExpress.XtraEditors.Controls.CheckStyles)
        optCollarLine1.Properties.RadioGroupIndex = 1
        optCollarLine1.Size = New Size(85, 22)
        optCollarLine1.TabIndex = 22
        optCollarLine1.Tag = "1"
        grpCollarStyle.Appearance.BackColor = Color.White
        grpCollarStyle.Appearance.Options.UseBackColor = True
        grpCollarStyle.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        grpCollarStyle.AppearanceCaption.Options.UseFont = True
        grpCollarStyle.Controls.Add(XtraScrollableControl31)
        grpCollarStyle.Location = New Point(352, 23)
        grpCollarStyle.Name = "grpCollarStyle"
        grpCollarStyle.Size = New Size(116, 434)
        grpCollarStyle.TabIndex = 44
        grpCollarStyle.Text = "Settings"
        XtraScrollableControl31.Appearance.BackColor = Color.White
        XtraScrollableControl31.Appearance.Options.UseBackColor = True
        XtraScrollableControl31.Controls.Add(Label3)
        XtraScrollableControl31.Controls.Add(cmbCollarBandHeight)
        XtraScrollableControl31.Controls.Add(Label2)
        XtraScrollableControl31.Controls.Add(cmbCollarBandWidth)
        XtraScrollableControl31.Controls.Add(chkCollarBand)
        XtraScrollableControl31.Controls.Add(Label1)
        XtraScrollableControl31.Controls.Add(cmbCollar)
        XtraScrollableControl31.Controls.Add(LabelControl21)
        XtraScrollableControl31.Controls.Add(LabelControl26)
        XtraScrollableControl31.Controls.Add(LabelControl22)
        XtraScrollableControl31.Controls.Add(LabelControl23)
        XtraScrollableControl31.Controls.Add(cmbCollarSpread)
        XtraScrollableControl31.Controls.Add(cmbCollarPoints)
        XtraScrollableControl31.Dock = DockStyle.Fill
        XtraScrollableControl31.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl31.Location = New Point(2, 29)
        XtraScrollableControl31.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl31.Name = "XtraScrollableControl31"
        XtraScrollableControl31.Size = New Size(112, 403)
        XtraScrollableControl31.TabIndex = 0
        Label3.AutoSize = True
        Label3.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label3.Location = New Point(17, 345)
        Label3.Name = "Label3"
        Label3.Size = New Size(107, 18)
        Label3.TabIndex = 48
        Label3.Text = "Height at CF:"
        cmbCollarBandHeight.Enabled = False
        cmbCollarBandHeight.Location = New Point(20, 372)
        cmbCollarBandHeight.Name = "cmbCollarBandHeight"
        cmbCollarBandHeight.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCollarBandHeight.Properties.Appearance.Options.UseFont = True
        cmbCollarBandHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarBandHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbCollarBandHeight.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCollarBandHeight.Size = New Size(70, 24)
        cmbCollarBandHeight.TabIndex = 47
        Label2.AutoSize = True
        Label2.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label2.Location = New Point(17, 283)
        Label2.Name = "Label2"
        Label2.Size = New Size(103, 18)
        Label2.TabIndex = 28
        Label2.Text = "Width at CB:"
        cmbCollarBandWidth.Enabled = False
        cmbCollarBandWidth.Location = New Point(20, 310)
        cmbCollarBandWidth.Name = "cmbCollarBandWidth"
        cmbCollarBandWidth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCollarBandWidth.Properties.Appearance.Options.UseFont = True
        cmbCollarBandWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarBandWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbCollarBandWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCollarBandWidth.Size = New Size(70, 24)
        cmbCollarBandWidth.TabIndex = 27
        chkCollarBand.Enabled = False
        chkCollarBand.Location = New Point(13, 245)
        chkCollarBand.Name = "chkCollarBand"
        chkCollarBand.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        chkCollarBand.Properties.Appearance.Options.UseFont = True
        chkCollarBand.Properties.Caption = "Collar Band"
        chkCollarBand.Size = New Size(95, 22)
        chkCollarBand.TabIndex = 26
        Label1.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New Point(8, 147)
        Label1.Name = "Label1"
        Label1.Size = New Size(100, 40)
        Label1.TabIndex = 25
        Label1.Text = "Collar Width at Center Back:"
    End Sub

End Class
