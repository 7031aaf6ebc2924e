Partial Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.optSlvLength4)
        Me.XtraScrollableControl8.Controls.Add(Me.Label7)
        Me.XtraScrollableControl8.Controls.Add(Me.optSlvLength3)
        Me.XtraScrollableControl8.Controls.Add(Me.optSlvLength2)
        Me.XtraScrollableControl8.Controls.Add(Me.Label8)
        Me.XtraScrollableControl8.Controls.Add(Me.optSlvLength1)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbSleeveThreeHem)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbSleeveElbowHem)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbSleeveShortHem)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbSleeveWristHem)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbSleeveWrist)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbSleeveThree)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbSleeveElbowLen)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbSleeveShort)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(235, 202)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'optSlvLength4
        '
        Me.optSlvLength4.Location = New System.Drawing.Point(9, 155)
        Me.optSlvLength4.Name = "optSlvLength4"
        Me.optSlvLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength4.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength4.Properties.Caption = "Wrist"
        Me.optSlvLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength4.Properties.RadioGroupIndex = 1
        Me.optSlvLength4.Size = New System.Drawing.Size(73, 19)
        Me.optSlvLength4.TabIndex = 6
        Me.optSlvLength4.TabStop = False
        Me.optSlvLength4.Tag = "4"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(170, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 26)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Hem Circum."
        '
        'optSlvLength3
        '
        Me.optSlvLength3.Location = New System.Drawing.Point(9, 121)
        Me.optSlvLength3.Name = "optSlvLength3"
        Me.optSlvLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength3.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength3.Properties.Caption = "Three Qtr"
        Me.optSlvLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength3.Properties.RadioGroupIndex = 1
        Me.optSlvLength3.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength3.TabIndex = 2
        Me.optSlvLength3.TabStop = False
        Me.optSlvLength3.Tag = "3"
        '
        'optSlvLength2
        '
        Me.optSlvLength2.Location = New System.Drawing.Point(10, 88)
        Me.optSlvLength2.Name = "optSlvLength2"
        Me.optSlvLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength2.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength2.Properties.Caption = "Elbow"
        Me.optSlvLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength2.Properties.RadioGroupIndex = 1
        Me.optSlvLength2.Size = New System.Drawing.Size(72, 19)
        Me.optSlvLength2.TabIndex = 1
        Me.optSlvLength2.TabStop = False
        Me.optSlvLength2.Tag = "2"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(101, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 26)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "Underarm Length"
        '
        'optSlvLength1
        '
        Me.optSlvLength1.Location = New System.Drawing.Point(10, 55)
        Me.optSlvLength1.Name = "optSlvLength1"
        Me.optSlvLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength1.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength1.Properties.Caption = "Short"
        Me.optSlvLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength1.Properties.RadioGroupIndex = 1
        Me.optSlvLength1.Size = New System.Drawing.Size(72, 19)
        Me.optSlvLength1.TabIndex = 0
        Me.optSlvLength1.TabStop = False
        Me.optSlvLength1.Tag = "1"
        '
        'cmbSleeveThreeHem
        '
        Me.cmbSleeveThreeHem.Location = New System.Drawing.Point(164, 121)
        Me.cmbSleeveThreeHem.Name = "cmbSleeveThreeHem"
        Me.cmbSleeveThreeHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveThreeHem.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveThreeHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveThreeHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveThreeHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveThreeHem.Size = New System.Drawing.Size(54, 20)
        Me.cmbSleeveThreeHem.TabIndex = 39
        '
        'cmbSleeveElbowHem
        '
        Me.cmbSleeveElbowHem.Location = New System.Drawing.Point(164, 89)
        Me.cmbSleeveElbowHem.Name = "cmbSleeveElbowHem"
        Me.cmbSleeveElbowHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveElbowHem.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveElbowHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveElbowHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveElbowHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveElbowHem.Size = New System.Drawing.Size(54, 20)
        Me.cmbSleeveElbowHem.TabIndex = 35
        '
        'cmbSleeveShortHem
        '
        Me.cmbSleeveShortHem.Location = New System.Drawing.Point(164, 56)
        Me.cmbSleeveShortHem.Name = "cmbSleeveShortHem"
        Me.cmbSleeveShortHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveShortHem.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveShortHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveShortHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveShortHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveShortHem.Size = New System.Drawing.Size(54, 20)
        Me.cmbSleeveShortHem.TabIndex = 34
        '
        'cmbSleeveWristHem
        '
        Me.cmbSleeveWristHem.Location = New System.Drawing.Point(164, 154)
        Me.cmbSleeveWristHem.Name = "cmbSleeveWristHem"
        Me.cmbSleeveWristHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveWristHem.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveWristHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveWristHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveWristHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveWristHem.Size = New System.Drawing.Size(54, 20)
        Me.cmbSleeveWristHem.TabIndex = 33
        '
        'cmbSleeveWrist
        '
        Me.cmbSleeveWrist.Location = New System.Drawing.Point(104, 153)
        Me.cmbSleeveWrist.Name = "cmbSleeveWrist"
        Me.cmbSleeveWrist.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveWrist.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveWrist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveWrist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveWrist.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveWrist.Size = New System.Drawing.Size(54, 20)
        Me.cmbSleeveWrist.TabIndex = 32
        '
        'cmbSleeveThree
        '
        Me.cmbSleeveThree.Location = New System.Drawing.Point(104, 120)
        Me.cmbSleeveThree.Name = "cmbSleeveThree"
        Me.cmbSleeveThree.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveThree.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveThree.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveThree.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveThree.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveThree.Size = New System.Drawing.Size(54, 20)
        Me.cmbSleeveThree.TabIndex = 31
        '
        'cmbSleeveElbowLen
        '
        Me.cmbSleeveElbowLen.Location = New System.Drawing.Point(104, 89)
        Me.cmbSleeveElbowLen.Name = "cmbSleeveElbowLen"
        Me.cmbSleeveElbowLen.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveElbowLen.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveElbowLen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveElbowLen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveElbowLen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveElbowLen.Size = New System.Drawing.Size(54, 20)
        Me.cmbSleeveElbowLen.TabIndex = 30
        '
        'cmbSleeveShort
        '
        Me.cmbSleeveShort.Location = New System.Drawing.Point(104, 56)
        Me.cmbSleeveShort.Name = "cmbSleeveShort"
        Me.cmbSleeveShort.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveShort.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveShort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveShort.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveShort.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveShort.Size = New System.Drawing.Size(54, 20)
        Me.cmbSleeveShort.TabIndex = 22
        '
        'GroupControl16
        '
        Me.GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl16.Appearance.Options.UseBackColor = True
        Me.GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl16.AppearanceCaption.Options.UseFont = True
        Me.GroupControl16.Controls.Add(Me.XtraScrollableControl17)
        Me.GroupControl16.Location = New System.Drawing.Point(266, 28)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(198, 224)
        Me.GroupControl16.TabIndex = 46
        Me.GroupControl16.Text = "Top Length Settings"
        '
        'XtraScrollableControl17
        '
        Me.XtraScrollableControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl17.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl17.Controls.Add(Me.Label12)
        Me.XtraScrollableControl17.Controls.Add(Me.optSheathLength6)
        Me.XtraScrollableControl17.Controls.Add(Me.optSheathLength5)
        Me.XtraScrollableControl17.Controls.Add(Me.optSheathLength4)
        Me.XtraScrollableControl17.Controls.Add(Me.cmbSheathBlouse)
        Me.XtraScrollableControl17.Controls.Add(Me.cmbSheathFloor)
        Me.XtraScrollableControl17.Controls.Add(Me.optSheathLength3)
        Me.XtraScrollableControl17.Controls.Add(Me.cmbSheathMaxi)
        Me.XtraScrollableControl17.Controls.Add(Me.optSheathLength2)
        Me.XtraScrollableControl17.Controls.Add(Me.cmbSheathMidi)
        Me.XtraScrollableControl17.Controls.Add(Me.optSheathLength1)
        Me.XtraScrollableControl17.Controls.Add(Me.cmbSheathKnee)
        Me.XtraScrollableControl17.Controls.Add(Me.cmbSheathMini)
        Me.XtraScrollableControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl17.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl17.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl17.Name = "XtraScrollableControl17"
        Me.XtraScrollableControl17.Size = New System.Drawing.Size(194, 202)
        Me.XtraScrollableControl17.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(119, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 13)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Length:"
        '
        'optSheathLength6
        '
        Me.optSheathLength6.Location = New System.Drawing.Point(17, 162)
        Me.optSheathLength6.Name = "optSheathLength6"
        Me.optSheathLength6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength6.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength6.Properties.Caption = "Floor"
        Me.optSheathLength6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength6.Properties.RadioGroupIndex = 1
        Me.optSheathLength6.Size = New System.Drawing.Size(68, 19)
        Me.optSheathLength6.TabIndex = 5
        Me.optSheathLength6.TabStop = False
        Me.optSheathLength6.Tag = "6"
        '
        'optSheathLength5
        '
        Me.optSheathLength5.Location = New System.Drawing.Point(17, 136)
        Me.optSheathLength5.Name = "optSheathLength5"
        Me.optSheathLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength5.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength5.Properties.Caption = "Maxi"
        Me.optSheathLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength5.Properties.RadioGroupIndex = 1
        Me.optSheathLength5.Size = New System.Drawing.Size(68, 19)
        Me.optSheathLength5.TabIndex = 4
        Me.optSheathLength5.TabStop = False
        Me.optSheathLength5.Tag = "5"
        '
        'optSheathLength4
        '
        Me.optSheathLength4.Location = New System.Drawing.Point(17, 110)
        Me.optSheathLength4.Name = "optSheathLength4"
        Me.optSheathLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength4.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength4.Properties.Caption = "Midi"
        Me.optSheathLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength4.Properties.RadioGroupIndex = 1
        Me.optSheathLength4.Size = New System.Drawing.Size(68, 19)
        Me.optSheathLength4.TabIndex = 3
        Me.optSheathLength4.TabStop = False
        Me.optSheathLength4.Tag = "4"
        '
        'cmbSheathBlouse
        '
        Me.cmbSheathBlouse.Location = New System.Drawing.Point(115, 33)
        Me.cmbSheathBlouse.Name = "cmbSheathBlouse"
        Me.cmbSheathBlouse.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSheathBlouse.Properties.Appearance.Options.UseFont = True
        Me.cmbSheathBlouse.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSheathBlouse.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSheathBlouse.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSheathBlouse.Size = New System.Drawing.Size(52, 20)
        Me.cmbSheathBlouse.TabIndex = 35
        '
        'cmbSheathFloor
        '
        Me.cmbSheathFloor.Location = New System.Drawing.Point(115, 162)
        Me.cmbSheathFloor.Name = "cmbSheathFloor"
        Me.cmbSheathFloor.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSheathFloor.Properties.Appearance.Options.UseFont = True
        Me.cmbSheathFloor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSheathFloor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSheathFloor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSheathFloor.Size = New System.Drawing.Size(54, 20)
        Me.cmbSheathFloor.TabIndex = 34
        '
        'optSheathLength3
        '
        Me.optSheathLength3.Location = New System.Drawing.Point(17, 85)
        Me.optSheathLength3.Name = "optSheathLength3"
        Me.optSheathLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength3.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength3.Properties.Caption = "Knee"
        Me.optSheathLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength3.Properties.RadioGroupIndex = 1
        Me.optSheathLength3.Size = New System.Drawing.Size(68, 19)
        Me.optSheathLength3.TabIndex = 2
        Me.optSheathLength3.TabStop = False
        Me.optSheathLength3.Tag = "3"
        '
        'cmbSheathMaxi
        '
        Me.cmbSheathMaxi.Location = New System.Drawing.Point(115, 136)
        Me.cmbSheathMaxi.Name = "cmbSheathMaxi"
        Me.cmbSheathMaxi.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSheathMaxi.Properties.Appearance.Options.UseFont = True
        Me.cmbSheathMaxi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSheathMaxi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSheathMaxi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSheathMaxi.Size = New System.Drawing.Size(54, 20)
        Me.cmbSheathMaxi.TabIndex = 32
        '
        'optSheathLength2
        '
        Me.optSheathLength2.Location = New System.Drawing.Point(17, 59)
        Me.optSheathLength2.Name = "optSheathLength2"
        Me.optSheathLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength2.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength2.Properties.Caption = "Mini"
        Me.optSheathLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength2.Properties.RadioGroupIndex = 1
        Me.optSheathLength2.Size = New System.Drawing.Size(68, 19)
        Me.optSheathLength2.TabIndex = 1
        Me.optSheathLength2.TabStop = False
        Me.optSheathLength2.Tag = "2"
        '
        'cmbSheathMidi
        '
        Me.cmbSheathMidi.Location = New System.Drawing.Point(115, 110)
        Me.cmbSheathMidi.Name = "cmbSheathMidi"
        Me.cmbSheathMidi.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSheathMidi.Properties.Appearance.Options.UseFont = True
        Me.cmbSheathMidi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSheathMidi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSheathMidi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSheathMidi.Size = New System.Drawing.Size(54, 20)
        Me.cmbSheathMidi.TabIndex = 31
        '
        'optSheathLength1
        '
        Me.optSheathLength1.Location = New System.Drawing.Point(16, 33)
        Me.optSheathLength1.Name = "optSheathLength1"
        Me.optSheathLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength1.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength1.Properties.Caption = "Short"
        Me.optSheathLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength1.Properties.RadioGroupIndex = 1
        Me.optSheathLength1.Size = New System.Drawing.Size(69, 19)
        Me.optSheathLength1.TabIndex = 0
        Me.optSheathLength1.TabStop = False
        Me.optSheathLength1.Tag = "1"
        '
        'cmbSheathKnee
        '
        Me.cmbSheathKnee.Location = New System.Drawing.Point(115, 85)
        Me.cmbSheathKnee.Name = "cmbSheathKnee"
        Me.cmbSheathKnee.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSheathKnee.Properties.Appearance.Options.UseFont = True
        Me.cmbSheathKnee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSheathKnee.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSheathKnee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSheathKnee.Size = New System.Drawing.Size(54, 20)
        Me.cmbSheathKnee.TabIndex = 30
        '
        'cmbSheathMini
        '
        Me.cmbSheathMini.Location = New System.Drawing.Point(115, 59)
        Me.cmbSheathMini.Name = "cmbSheathMini"
        Me.cmbSheathMini.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSheathMini.Properties.Appearance.Options.UseFont = True
        Me.cmbSheathMini.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSheathMini.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSheathMini.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSheathMini.Size = New System.Drawing.Size(54, 20)
        Me.cmbSheathMini.TabIndex = 22
        '
        'GroupControl9
        '
        Me.GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl9.Appearance.Options.UseBackColor = True
        Me.GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl9.AppearanceCaption.Options.UseFont = True
        Me.GroupControl9.Controls.Add(Me.XtraScrollableControl9)
        Me.GroupControl9.Location = New System.Drawing.Point(19, 258)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(239, 190)
        Me.GroupControl9.TabIndex = 44
        Me.GroupControl9.Text = "Pant Length/Hem Settings"
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.optPantLength5)
        Me.XtraScrollableControl9.Controls.Add(Me.cmbPantAnkleHem)
        Me.XtraScrollableControl9.Controls.Add(Me.optPantLength4)
        Me.XtraScrollableControl9.Controls.Add(Me.optPantLength3)
        Me.XtraScrollableControl9.Controls.Add(Me.cmbPantAnkle)
        Me.XtraScrollableControl9.Controls.Add(Me.optPantLength2)
        Me.XtraScrollableControl9.Controls.Add(Me.optPantLength1)
        Me.XtraScrollableControl9.Controls.Add(Me.Label9)
        Me.XtraScrollableControl9.Controls.Add(Me.Label10)
        Me.XtraScrollableControl9.Controls.Add(Me.cmbPantKneeHem)
        Me.XtraScrollableControl9.Controls.Add(Me.cmbPantBermudaHem)
        Me.XtraScrollableControl9.Controls.Add(Me.cmbPantShortsHem)
        Me.XtraScrollableControl9.Controls.Add(Me.cmbPantCapriHem)
        Me.XtraScrollableControl9.Controls.Add(Me.cmbPantCapri)
        Me.XtraScrollableControl9.Controls.Add(Me.cmbPantKnee)
        Me.XtraScrollableControl9.Controls.Add(Me.cmbPantBermuda)
        Me.XtraScrollableControl9.Controls.Add(Me.cmbPantShorts)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(235, 168)
        Me.XtraScrollableControl9.TabIndex = 0
        '
        'optPantLength5
        '
        Me.optPantLength5.Location = New System.Drawing.Point(7, 135)
        Me.optPantLength5.Name = "optPantLength5"
        Me.optPantLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength5.Properties.Appearance.Options.UseFont = True
        Me.optPantLength5.Properties.Caption = "Pant"
        Me.optPantLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength5.Properties.RadioGroupIndex = 1
        Me.optPantLength5.Size = New System.Drawing.Size(68, 19)
        Me.optPantLength5.TabIndex = 4
        Me.optPantLength5.TabStop = False
        Me.optPantLength5.Tag = "5"
        '
        'cmbPantAnkleHem
        '
        Me.cmbPantAnkleHem.Location = New System.Drawing.Point(161, 136)
        Me.cmbPantAnkleHem.Name = "cmbPantAnkleHem"
        Me.cmbPantAnkleHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantAnkleHem.Properties.Appearance.Options.UseFont = True
        Me.cmbPantAnkleHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantAnkleHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantAnkleHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantAnkleHem.Size = New System.Drawing.Size(54, 20)
        Me.cmbPantAnkleHem.TabIndex = 44
        '
        'optPantLength4
        '
        Me.optPantLength4.Location = New System.Drawing.Point(7, 109)
        Me.optPantLength4.Name = "optPantLength4"
        Me.optPantLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength4.Properties.Appearance.Options.UseFont = True
        Me.optPantLength4.Properties.Caption = "Capri"
        Me.optPantLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength4.Properties.RadioGroupIndex = 1
        Me.optPantLength4.Size = New System.Drawing.Size(68, 19)
        Me.optPantLength4.TabIndex = 3
        Me.optPantLength4.TabStop = False
        Me.optPantLength4.Tag = "4"
        '
        'optPantLength3
        '
        Me.optPantLength3.Location = New System.Drawing.Point(7, 83)
        Me.optPantLength3.Name = "optPantLength3"
        Me.optPantLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength3.Properties.Appearance.Options.UseFont = True
        Me.optPantLength3.Properties.Caption = "Knee"
        Me.optPantLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength3.Properties.RadioGroupIndex = 1
        Me.optPantLength3.Size = New System.Drawing.Size(68, 19)
        Me.optPantLength3.TabIndex = 2
        Me.optPantLength3.TabStop = False
        Me.optPantLength3.Tag = "3"
        '
        'cmbPantAnkle
        '
        Me.cmbPantAnkle.Location = New System.Drawing.Point(101, 135)
        Me.cmbPantAnkle.Name = "cmbPantAnkle"
        Me.cmbPantAnkle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantAnkle.Properties.Appearance.Options.UseFont = True
        Me.cmbPantAnkle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantAnkle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantAnkle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantAnkle.Size = New System.Drawing.Size(54, 20)
        Me.cmbPantAnkle.TabIndex = 43
        '
        'optPantLength2
        '
        Me.optPantLength2.Location = New System.Drawing.Point(7, 58)
        Me.optPantLength2.Name = "optPantLength2"
        Me.optPantLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength2.Properties.Appearance.Options.UseFont = True
        Me.optPantLength2.Properties.Caption = "Bermuda"
        Me.optPantLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength2.Properties.RadioGroupIndex = 1
        Me.optPantLength2.Size = New System.Drawing.Size(73, 19)
        Me.optPantLength2.TabIndex = 1
        Me.optPantLength2.TabStop = False
        Me.optPantLength2.Tag = "2"
        '
        'optPantLength1
        '
        Me.optPantLength1.Location = New System.Drawing.Point(7, 32)
        Me.optPantLength1.Name = "optPantLength1"
        Me.optPantLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength1.Properties.Appearance.Options.UseFont = True
        Me.optPantLength1.Properties.Caption = "Shorts"
        Me.optPantLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength1.Properties.RadioGroupIndex = 1
        Me.optPantLength1.Size = New System.Drawing.Size(73, 19)
        Me.optPantLength1.TabIndex = 0
        Me.optPantLength1.TabStop = False
        Me.optPantLength1.Tag = "1"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(162, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 26)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "Hem Circum:"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(98, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 26)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Inseam Length:"
        '
        'cmbPantKneeHem
        '
        Me.cmbPantKneeHem.Location = New System.Drawing.Point(161, 84)
        Me.cmbPantKneeHem.Name = "cmbPantKneeHem"
        Me.cmbPantKneeHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantKneeHem.Properties.Appearance.Options.UseFont = True
        Me.cmbPantKneeHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantKneeHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantKneeHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantKneeHem.Size = New System.Drawing.Size(54, 20)
        Me.cmbPantKneeHem.TabIndex = 39
        '
        'cmbPantBermudaHem
        '
        Me.cmbPantBermudaHem.Location = New System.Drawing.Point(161, 58)
        Me.cmbPantBermudaHem.Name = "cmbPantBermudaHem"
        Me.cmbPantBermudaHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantBermudaHem.Properties.Appearance.Options.UseFont = True
        Me.cmbPantBermudaHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantBermudaHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantBermudaHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantBermudaHem.Size = New System.Drawing.Size(54, 20)
        Me.cmbPantBermudaHem.TabIndex = 35
        '
        'cmbPantShortsHem
        '
        Me.cmbPantShortsHem.Location = New System.Drawing.Point(161, 32)
        Me.cmbPantShortsHem.Name = "cmbPantShortsHem"
        Me.cmbPantShortsHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantShortsHem.Properties.Appearance.Options.UseFont = True
        Me.cmbPantShortsHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantShortsHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantShortsHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantShortsHem.Size = New System.Drawing.Size(54, 20)
        Me.cmbPantShortsHem.TabIndex = 34
        '
        'cmbPantCapriHem
        '
        Me.cmbPantCapriHem.Location = New System.Drawing.Point(161, 110)
        Me.cmbPantCapriHem.Name = "cmbPantCapriHem"
        Me.cmbPantCapriHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantCapriHem.Properties.Appearance.Options.UseFont = True
        Me.cmbPantCapriHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantCapriHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantCapriHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantCapriHem.Size = New System.Drawing.Size(54, 20)
        Me.cmbPantCapriHem.TabIndex = 33
        '
        'cmbPantCapri
        '
        Me.cmbPantCapri.Location = New System.Drawing.Point(101, 109)
        Me.cmbPantCapri.Name = "cmbPantCapri"
        Me.cmbPantCapri.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantCapri.Properties.Appearance.Options.UseFont = True
        Me.cmbPantCapri.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantCapri.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantCapri.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantCapri.Size = New System.Drawing.Size(54, 20)
        Me.cmbPantCapri.TabIndex = 32
        '
        'cmbPantKnee
        '
        Me.cmbPantKnee.Location = New System.Drawing.Point(101, 83)
        Me.cmbPantKnee.Name = "cmbPantKnee"
        Me.cmbPantKnee.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantKnee.Properties.Appearance.Options.UseFont = True
        Me.cmbPantKnee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantKnee.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantKnee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantKnee.Size = New System.Drawing.Size(54, 20)
        Me.cmbPantKnee.TabIndex = 31
        '
        'cmbPantBermuda
        '
        Me.cmbPantBermuda.Location = New System.Drawing.Point(101, 58)
        Me.cmbPantBermuda.Name = "cmbPantBermuda"
        Me.cmbPantBermuda.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantBermuda.Properties.Appearance.Options.UseFont = True
        Me.cmbPantBermuda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantBermuda.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantBermuda.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantBermuda.Size = New System.Drawing.Size(54, 20)
        Me.cmbPantBermuda.TabIndex = 30
        '
        'cmbPantShorts
        '
        Me.cmbPantShorts.Location = New System.Drawing.Point(101, 32)
        Me.cmbPantShorts.Name = "cmbPantShorts"
        Me.cmbPantShorts.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantShorts.Properties.Appearance.Options.UseFont = True
        Me.cmbPantShorts.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantShorts.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantShorts.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantShorts.Size = New System.Drawing.Size(54, 20)
        Me.cmbPantShorts.TabIndex = 22
        '
        'GroupControl12
        '
        Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl12.Appearance.Options.UseBackColor = True
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
