Partial Public Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.XtraScrollableControl16)
        Me.GroupControl12.Location = New System.Drawing.Point(266, 258)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(198, 190)
        Me.GroupControl12.TabIndex = 45
        Me.GroupControl12.Text = "Skirt Length Settings"
        '
        'XtraScrollableControl16
        '
        Me.XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl16.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl16.Controls.Add(Me.Label11)
        Me.XtraScrollableControl16.Controls.Add(Me.optSkirtLength5)
        Me.XtraScrollableControl16.Controls.Add(Me.cmbSkirtFloor)
        Me.XtraScrollableControl16.Controls.Add(Me.optSkirtLength4)
        Me.XtraScrollableControl16.Controls.Add(Me.optSkirtLength3)
        Me.XtraScrollableControl16.Controls.Add(Me.optSkirtLength2)
        Me.XtraScrollableControl16.Controls.Add(Me.cmbSkirtMaxi)
        Me.XtraScrollableControl16.Controls.Add(Me.optSkirtLength1)
        Me.XtraScrollableControl16.Controls.Add(Me.cmbSkirtMidi)
        Me.XtraScrollableControl16.Controls.Add(Me.cmbSkirtKnee)
        Me.XtraScrollableControl16.Controls.Add(Me.cmbSkirtMini)
        Me.XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl16.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl16.Name = "XtraScrollableControl16"
        Me.XtraScrollableControl16.Size = New System.Drawing.Size(194, 168)
        Me.XtraScrollableControl16.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(114, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 17)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "Length:"
        '
        'optSkirtLength5
        '
        Me.optSkirtLength5.Location = New System.Drawing.Point(17, 135)
        Me.optSkirtLength5.Name = "optSkirtLength5"
        Me.optSkirtLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength5.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength5.Properties.Caption = "Floor"
        Me.optSkirtLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength5.Properties.RadioGroupIndex = 1
        Me.optSkirtLength5.Size = New System.Drawing.Size(68, 19)
        Me.optSkirtLength5.TabIndex = 4
        Me.optSkirtLength5.TabStop = False
        Me.optSkirtLength5.Tag = "5"
        '
        'cmbSkirtFloor
        '
        Me.cmbSkirtFloor.Location = New System.Drawing.Point(115, 135)
        Me.cmbSkirtFloor.Name = "cmbSkirtFloor"
        Me.cmbSkirtFloor.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSkirtFloor.Properties.Appearance.Options.UseFont = True
        Me.cmbSkirtFloor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSkirtFloor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSkirtFloor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSkirtFloor.Size = New System.Drawing.Size(54, 20)
        Me.cmbSkirtFloor.TabIndex = 34
        '
        'optSkirtLength4
        '
        Me.optSkirtLength4.Location = New System.Drawing.Point(17, 109)
        Me.optSkirtLength4.Name = "optSkirtLength4"
        Me.optSkirtLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength4.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength4.Properties.Caption = "Maxi"
        Me.optSkirtLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength4.Properties.RadioGroupIndex = 1
        Me.optSkirtLength4.Size = New System.Drawing.Size(68, 19)
        Me.optSkirtLength4.TabIndex = 3
        Me.optSkirtLength4.TabStop = False
        Me.optSkirtLength4.Tag = "4"
        '
        'optSkirtLength3
        '
        Me.optSkirtLength3.Location = New System.Drawing.Point(17, 83)
        Me.optSkirtLength3.Name = "optSkirtLength3"
        Me.optSkirtLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength3.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength3.Properties.Caption = "Midi"
        Me.optSkirtLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength3.Properties.RadioGroupIndex = 1
        Me.optSkirtLength3.Size = New System.Drawing.Size(68, 19)
        Me.optSkirtLength3.TabIndex = 2
        Me.optSkirtLength3.TabStop = False
        Me.optSkirtLength3.Tag = "3"
        '
        'optSkirtLength2
        '
        Me.optSkirtLength2.Location = New System.Drawing.Point(17, 56)
        Me.optSkirtLength2.Name = "optSkirtLength2"
        Me.optSkirtLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength2.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength2.Properties.Caption = "Knee"
        Me.optSkirtLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength2.Properties.RadioGroupIndex = 1
        Me.optSkirtLength2.Size = New System.Drawing.Size(68, 19)
        Me.optSkirtLength2.TabIndex = 1
        Me.optSkirtLength2.TabStop = False
        Me.optSkirtLength2.Tag = "2"
        '
        'cmbSkirtMaxi
        '
        Me.cmbSkirtMaxi.Location = New System.Drawing.Point(115, 109)
        Me.cmbSkirtMaxi.Name = "cmbSkirtMaxi"
        Me.cmbSkirtMaxi.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSkirtMaxi.Properties.Appearance.Options.UseFont = True
        Me.cmbSkirtMaxi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSkirtMaxi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSkirtMaxi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSkirtMaxi.Size = New System.Drawing.Size(54, 20)
        Me.cmbSkirtMaxi.TabIndex = 32
        '
        'optSkirtLength1
        '
        Me.optSkirtLength1.Location = New System.Drawing.Point(17, 31)
        Me.optSkirtLength1.Name = "optSkirtLength1"
        Me.optSkirtLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength1.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength1.Properties.Caption = "Mini"
        Me.optSkirtLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength1.Properties.RadioGroupIndex = 1
        Me.optSkirtLength1.Size = New System.Drawing.Size(57, 19)
        Me.optSkirtLength1.TabIndex = 0
        Me.optSkirtLength1.TabStop = False
        Me.optSkirtLength1.Tag = "1"
        '
        'cmbSkirtMidi
        '
        Me.cmbSkirtMidi.Location = New System.Drawing.Point(115, 83)
        Me.cmbSkirtMidi.Name = "cmbSkirtMidi"
        Me.cmbSkirtMidi.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSkirtMidi.Properties.Appearance.Options.UseFont = True
        Me.cmbSkirtMidi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSkirtMidi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSkirtMidi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSkirtMidi.Size = New System.Drawing.Size(54, 20)
        Me.cmbSkirtMidi.TabIndex = 31
        '
        'cmbSkirtKnee
        '
        Me.cmbSkirtKnee.Location = New System.Drawing.Point(115, 58)
        Me.cmbSkirtKnee.Name = "cmbSkirtKnee"
        Me.cmbSkirtKnee.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSkirtKnee.Properties.Appearance.Options.UseFont = True
        Me.cmbSkirtKnee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSkirtKnee.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSkirtKnee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSkirtKnee.Size = New System.Drawing.Size(54, 20)
        Me.cmbSkirtKnee.TabIndex = 30
        '
        'cmbSkirtMini
        '
        Me.cmbSkirtMini.Location = New System.Drawing.Point(115, 32)
        Me.cmbSkirtMini.Name = "cmbSkirtMini"
        Me.cmbSkirtMini.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSkirtMini.Properties.Appearance.Options.UseFont = True
        Me.cmbSkirtMini.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSkirtMini.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSkirtMini.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSkirtMini.Size = New System.Drawing.Size(54, 20)
        Me.cmbSkirtMini.TabIndex = 22
        '
        'tabOverlay
        '
        Me.tabOverlay.Controls.Add(Me.GroupControl27)
        Me.tabOverlay.Controls.Add(Me.LabelControl36)
        Me.tabOverlay.Controls.Add(Me.LabelControl35)
        Me.tabOverlay.Controls.Add(Me.GroupControl4)
        Me.tabOverlay.Controls.Add(Me.GroupControl3)
        Me.tabOverlay.Controls.Add(Me.GroupControl1)
        Me.tabOverlay.Name = "tabOverlay"
        Me.tabOverlay.Size = New System.Drawing.Size(710, 600)
        Me.tabOverlay.Text = "Overlay"
        '
        'GroupControl27
        '
        Me.GroupControl27.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl27.Appearance.Options.UseBackColor = True
        Me.GroupControl27.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl27.AppearanceCaption.Options.UseFont = True
        Me.GroupControl27.Controls.Add(Me.XtraScrollableControl27)
        Me.GroupControl27.Location = New System.Drawing.Point(494, 78)
        Me.GroupControl27.Name = "GroupControl27"
        Me.GroupControl27.Size = New System.Drawing.Size(111, 106)
        Me.GroupControl27.TabIndex = 65
        Me.GroupControl27.Text = "Front Darts"
        Me.GroupControl27.Visible = False
        '
        'XtraScrollableControl27
        '
        Me.XtraScrollableControl27.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl27.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl27.Controls.Add(Me.optShellFDarts0)
        Me.XtraScrollableControl27.Controls.Add(Me.optShellFDarts1)
        Me.XtraScrollableControl27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl27.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl27.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl27.Name = "XtraScrollableControl27"
        Me.XtraScrollableControl27.Size = New System.Drawing.Size(107, 84)
        Me.XtraScrollableControl27.TabIndex = 0
        '
        'optShellFDarts0
        '
        Me.optShellFDarts0.EditValue = True
        Me.optShellFDarts0.Location = New System.Drawing.Point(10, 18)
        Me.optShellFDarts0.Name = "optShellFDarts0"
        Me.optShellFDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShellFDarts0.Properties.Appearance.Options.UseFont = True
        Me.optShellFDarts0.Properties.Caption = "No Darts"
        Me.optShellFDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optShellFDarts0.Properties.RadioGroupIndex = 1
        Me.optShellFDarts0.Size = New System.Drawing.Size(90, 19)
        Me.optShellFDarts0.TabIndex = 0
        Me.optShellFDarts0.Tag = "0"
        '
        'optShellFDarts1
        '
        Me.optShellFDarts1.Location = New System.Drawing.Point(10, 47)
        Me.optShellFDarts1.Name = "optShellFDarts1"
        Me.optShellFDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShellFDarts1.Properties.Appearance.Options.UseFont = True
        Me.optShellFDarts1.Properties.Caption = "Side Bust"
        Me.optShellFDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optShellFDarts1.Properties.RadioGroupIndex = 1
        Me.optShellFDarts1.Size = New System.Drawing.Size(90, 19)
        Me.optShellFDarts1.TabIndex = 1
        Me.optShellFDarts1.TabStop = False
        Me.optShellFDarts1.Tag = "1"
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl36.Location = New System.Drawing.Point(24, 47)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(417, 16)
        Me.LabelControl36.TabIndex = 64
        Me.LabelControl36.Text = "They are only used to draft and display the red sloper overlay."
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl35.Location = New System.Drawing.Point(24, 25)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(413, 16)
        Me.LabelControl35.TabIndex = 63
        Me.LabelControl35.Text = "These overlay settings are not used to draft the fit garments."
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl4.Location = New System.Drawing.Point(24, 78)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(245, 80)
        Me.GroupControl4.TabIndex = 58
        Me.GroupControl4.Text = "Sheath Overlay Settings"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.Label6)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbShellLength)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(241, 58)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 13)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "Cb/Hem Length:"
        '
        'cmbShellLength
        '
        Me.cmbShellLength.Location = New System.Drawing.Point(159, 18)
        Me.cmbShellLength.Name = "cmbShellLength"
        Me.cmbShellLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShellLength.Properties.Appearance.Options.UseFont = True
        Me.cmbShellLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShellLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShellLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbShellLength.Size = New System.Drawing.Size(70, 20)
        Me.cmbShellLength.TabIndex = 52
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl3.Location = New System.Drawing.Point(276, 78)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(212, 194)
        Me.GroupControl3.TabIndex = 57
        Me.GroupControl3.Text = "Pant Overlay Settings"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl7)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbShellKneeWidth)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbShellPantHemCir)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl96)
        Me.XtraScrollableControl2.Controls.Add(Me.Label5)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl98)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbShellKneeDepth)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbShellPantLength)
        Me.XtraScrollableControl2.Controls.Add(Me.Label4)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(208, 172)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(15, 85)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(175, 2)
        Me.LabelControl7.TabIndex = 38
        '
        'cmbShellKneeWidth
        '
        Me.cmbShellKneeWidth.Location = New System.Drawing.Point(134, 17)
        Me.cmbShellKneeWidth.Name = "cmbShellKneeWidth"
        Me.cmbShellKneeWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShellKneeWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbShellKneeWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShellKneeWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShellKneeWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbShellKneeWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbShellKneeWidth.TabIndex = 52
        '
        'cmbShellPantHemCir
        '
        Me.cmbShellPantHemCir.Location = New System.Drawing.Point(134, 134)
        Me.cmbShellPantHemCir.Name = "cmbShellPantHemCir"
        Me.cmbShellPantHemCir.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShellPantHemCir.Properties.Appearance.Options.UseFont = True
        Me.cmbShellPantHemCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShellPantHemCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShellPantHemCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbShellPantHemCir.Size = New System.Drawing.Size(63, 20)
        Me.cmbShellPantHemCir.TabIndex = 44
        '
        'LabelControl96
        '
        Me.LabelControl96.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl96.Appearance.Options.UseFont = True
        Me.LabelControl96.Location = New System.Drawing.Point(13, 52)
        Me.LabelControl96.Name = "LabelControl96"
        Me.LabelControl96.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl96.TabIndex = 51
        Me.LabelControl96.Text = "Knee Depth:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 13)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "Inseam Length:"
        '
        'LabelControl98
        '
        Me.LabelControl98.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl98.Appearance.Options.UseFont = True
        Me.LabelControl98.Location = New System.Drawing.Point(13, 20)
        Me.LabelControl98.Name = "LabelControl98"
        Me.LabelControl98.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl98.TabIndex = 50
        Me.LabelControl98.Text = "Knee Width:"
        '
        'cmbShellKneeDepth
        '
        Me.cmbShellKneeDepth.Location = New System.Drawing.Point(134, 51)
        Me.cmbShellKneeDepth.Name = "cmbShellKneeDepth"
        Me.cmbShellKneeDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShellKneeDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbShellKneeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShellKneeDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShellKneeDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbShellKneeDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbShellKneeDepth.TabIndex = 53
        '
        'cmbShellPantLength
        '
        Me.cmbShellPantLength.Location = New System.Drawing.Point(134, 103)
        Me.cmbShellPantLength.Name = "cmbShellPantLength"
        Me.cmbShellPantLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShellPantLength.Properties.Appearance.Options.UseFont = True
        Me.cmbShellPantLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShellPantLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShellPantLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbShellPantLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbShellPantLength.TabIndex = 43
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 13)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Hem Circum:"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(24, 164)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(245, 108)
        Me.GroupControl1.TabIndex = 56
        Me.GroupControl1.Text = "Sleeve Overlay Settings"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.Label2)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbShellSleeveHemCir)
        Me.XtraScrollableControl1.Controls.Add(Me.Label3)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbShellSleeveLength)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(241, 86)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 13)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "Underarm Length:"
        '
        'cmbShellSleeveHemCir
        '
        Me.cmbShellSleeveHemCir.Location = New System.Drawing.Point(160, 46)
        Me.cmbShellSleeveHemCir.Name = "cmbShellSleeveHemCir"
        Me.cmbShellSleeveHemCir.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShellSleeveHemCir.Properties.Appearance.Options.UseFont = True
        Me.cmbShellSleeveHemCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShellSleeveHemCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShellSleeveHemCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbShellSleeveHemCir.Size = New System.Drawing.Size(70, 20)
        Me.cmbShellSleeveHemCir.TabIndex = 53
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 13)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "Hem Circumference:"
        '
        'cmbShellSleeveLength
        '
        Me.cmbShellSleeveLength.Location = New System.Drawing.Point(159, 17)
        Me.cmbShellSleeveLength.Name = "cmbShellSleeveLength"
        Me.cmbShellSleeveLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShellSleeveLength.Properties.Appearance.Options.UseFont = True
        Me.cmbShellSleeveLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShellSleeveLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShellSleeveLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbShellSleeveLength.Size = New System.Drawing.Size(70, 20)
        Me.cmbShellSleeveLength.TabIndex = 52
        '
        'tabNotes
        '
        Me.tabNotes.Controls.Add(Me.GroupControl8)
        Me.tabNotes.Name = "tabNotes"
        Me.tabNotes.Size = New System.Drawing.Size(710, 600)
        Me.tabNotes.Text = "Notes"
        '
        'GroupControl8
        '
        Me.GroupControl8.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl8.AppearanceCaption.Options.UseFont = True
        Me.GroupControl8.Controls.Add(Me.rtfNotes)
        Me.GroupControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl8.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(710, 600)
        Me.GroupControl8.TabIndex = 84
        '
        'rtfNotes
        '
        Me.rtfNotes.BackColor = System.Drawing.Color.White
        Me.rtfNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfNotes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfNotes.Location = New System.Drawing.Point(2, 20)
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.Size = New System.Drawing.Size(706, 578)
        Me.rtfNotes.TabIndex = 112
        Me.rtfNotes.Text = ""
        '
        'cmbShoulderLength
        '
        Me.cmbShoulderLength.Location = New System.Drawing.Point(389, 644)
        Me.cmbShoulderLength.Name = "cmbShoulderLength"
        Me.cmbShoulderLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShoulderLength.Properties.Appearance.Options.UseFont = True
        Me.cmbShoulderLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShoulderLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShoulderLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbShoulderLength.Size = New System.Drawing.Size(59, 20)
        Me.cmbShoulderLength.TabIndex = 33
        Me.cmbShoulderLength.Visible = False
        '
        'LabelControl80
        '
        Me.LabelControl80.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl80.Appearance.Options.UseFont = True
        Me.LabelControl80.Location = New System.Drawing.Point(284, 646)
        Me.LabelControl80.Name = "LabelControl80"
        Me.LabelControl80.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl80.TabIndex = 27
        Me.LabelControl80.Text = "Shoulder Length:"
        Me.LabelControl80.Visible = False
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl4)
        Me.GroupControl5.Location = New System.Drawing.Point(10, 11)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(240, 85)
        Me.GroupControl5.TabIndex = 24
        Me.GroupControl5.Text = "Chart Options"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.optSetDefaults1)
        Me.XtraScrollableControl4.Controls.Add(Me.optSetDefaults2)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 23)
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(236, 60)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'optSetDefaults1
        '
        Me.optSetDefaults1.EditValue = True
        Me.optSetDefaults1.Location = New System.Drawing.Point(16, 4)
        Me.optSetDefaults1.Name = "optSetDefaults1"
        Me.optSetDefaults1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSetDefaults1.Properties.Appearance.Options.UseFont = True
        Me.optSetDefaults1.Properties.Caption = "Save for this chart only"
        Me.optSetDefaults1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSetDefaults1.Properties.RadioGroupIndex = 1
        Me.optSetDefaults1.Size = New System.Drawing.Size(196, 19)
        Me.optSetDefaults1.TabIndex = 20
        Me.optSetDefaults1.Tag = "1"
        '
        'optSetDefaults2
        '
        Me.optSetDefaults2.Location = New System.Drawing.Point(16, 28)
        Me.optSetDefaults2.Name = "optSetDefaults2"
        Me.optSetDefaults2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSetDefaults2.Properties.Appearance.Options.UseFont = True
        Me.optSetDefaults2.Properties.Caption = "Save for all future charts"
        Me.optSetDefaults2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSetDefaults2.Properties.RadioGroupIndex = 1
        Me.optSetDefaults2.Size = New System.Drawing.Size(195, 19)
        Me.optSetDefaults2.TabIndex = 21
        Me.optSetDefaults2.TabStop = False
        Me.optSetDefaults2.Tag = "2"
        '
        'lblChart
        '
        Me.lblChart.Appearance.BackColor = System.Drawing.Color.White
        Me.lblChart.Appearance.Options.UseBackColor = True
        Me.lblChart.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChart.AppearanceCaption.Options.UseFont = True
        Me.lblChart.Controls.Add(Me.scrollGarments)
        Me.lblChart.Location = New System.Drawing.Point(286, 11)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(288, 85)
        Me.lblChart.TabIndex = 16
        Me.lblChart.Text = "Save defaults for:"
        '
        'scrollGarments
        '
        Me.scrollGarments.Appearance.BackColor = System.Drawing.Color.White
        Me.scrollGarments.Appearance.Options.UseBackColor = True
        Me.scrollGarments.Controls.Add(Me.chkGarment1)
        Me.scrollGarments.Controls.Add(Me.chkGarment6)
        Me.scrollGarments.Controls.Add(Me.chkGarment4)
        Me.scrollGarments.Controls.Add(Me.chkGarment5)
        Me.scrollGarments.Controls.Add(Me.chkGarment2)
        Me.scrollGarments.Controls.Add(Me.chkGarment3)
        Me.scrollGarments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scrollGarments.Location = New System.Drawing.Point(2, 23)
        Me.scrollGarments.LookAndFeel.UseDefaultLookAndFeel = False
        Me.scrollGarments.Name = "scrollGarments"
        Me.scrollGarments.Size = New System.Drawing.Size(284, 60)
        Me.scrollGarments.TabIndex = 1
        '
        'chkGarment1
        '
        Me.chkGarment1.Location = New System.Drawing.Point(26, 6)
        Me.chkGarment1.Name = "chkGarment1"
        Me.chkGarment1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarment1.Properties.Appearance.Options.UseFont = True
        Me.chkGarment1.Properties.Caption = "Fitting"
        Me.chkGarment1.Size = New System.Drawing.Size(70, 19)
        Me.chkGarment1.TabIndex = 58
        Me.chkGarment1.TabStop = False
        Me.chkGarment1.Tag = "1"
        '
        'chkGarment6
        '
        Me.chkGarment6.Location = New System.Drawing.Point(196, 31)
        Me.chkGarment6.Name = "chkGarment6"
        Me.chkGarment6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarment6.Properties.Appearance.Options.UseFont = True
        Me.chkGarment6.Properties.Caption = "Skirts"
        Me.chkGarment6.Size = New System.Drawing.Size(73, 19)
        Me.chkGarment6.TabIndex = 28
        Me.chkGarment6.TabStop = False
        Me.chkGarment6.Tag = "6"
        '
        'chkGarment4
        '
        Me.chkGarment4.Location = New System.Drawing.Point(101, 31)
        Me.chkGarment4.Name = "chkGarment4"
        Me.chkGarment4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarment4.Properties.Appearance.Options.UseFont = True
        Me.chkGarment4.Properties.Caption = "Jumpsuits"
        Me.chkGarment4.Size = New System.Drawing.Size(87, 19)
        Me.chkGarment4.TabIndex = 26
        Me.chkGarment4.TabStop = False
        Me.chkGarment4.Tag = "4"
        '
        'chkGarment5
        '
        Me.chkGarment5.Location = New System.Drawing.Point(196, 6)
        Me.chkGarment5.Name = "chkGarment5"
        Me.chkGarment5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarment5.Properties.Appearance.Options.UseFont = True
        Me.chkGarment5.Properties.Caption = "Pants"
        Me.chkGarment5.Size = New System.Drawing.Size(73, 19)
        Me.chkGarment5.TabIndex = 27
        Me.chkGarment5.TabStop = False
        Me.chkGarment5.Tag = "5"
        '
        'chkGarment2
        '
        Me.chkGarment2.Location = New System.Drawing.Point(26, 31)
        Me.chkGarment2.Name = "chkGarment2"
        Me.chkGarment2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarment2.Properties.Appearance.Options.UseFont = True
        Me.chkGarment2.Properties.Caption = "Tops"
        Me.chkGarment2.Size = New System.Drawing.Size(70, 19)
        Me.chkGarment2.TabIndex = 22
        Me.chkGarment2.TabStop = False
        Me.chkGarment2.Tag = "2"
        '
        'chkGarment3
        '
        Me.chkGarment3.Location = New System.Drawing.Point(101, 6)
        Me.chkGarment3.Name = "chkGarment3"
        Me.chkGarment3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarment3.Properties.Appearance.Options.UseFont = True
        Me.chkGarment3.Properties.Caption = "Dresses"
        Me.chkGarment3.Size = New System.Drawing.Size(87, 19)
        Me.chkGarment3.TabIndex = 23
        Me.chkGarment3.TabStop = False
        Me.chkGarment3.Tag = "3"
        '
        'cmbGarmentType
        '
        Me.cmbGarmentType.Location = New System.Drawing.Point(918, 74)
        Me.cmbGarmentType.Name = "cmbGarmentType"
        Me.cmbGarmentType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGarmentType.Properties.Appearance.Options.UseFont = True
        Me.cmbGarmentType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGarmentType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbGarmentType.Size = New System.Drawing.Size(224, 20)
        Me.cmbGarmentType.TabIndex = 60
        Me.cmbGarmentType.Visible = False
        '
        'lblGarmentType
        '
        Me.lblGarmentType.Appearance.BackColor = System.Drawing.Color.White
        Me.lblGarmentType.Appearance.Options.UseBackColor = True

    End Sub

End Class
