Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()

        optCrotchCut3.Tag = "3"
        '
        'optCrotchCut2
        '
        optCrotchCut2.Location = New System.Drawing.Point(9, 36)
        optCrotchCut2.Name = "optCrotchCut2"
        optCrotchCut2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCrotchCut2.Properties.Appearance.Options.UseFont = True
        optCrotchCut2.Properties.Caption = "Trouser Cut"
        optCrotchCut2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optCrotchCut2.Properties.RadioGroupIndex = 1
        optCrotchCut2.Size = New System.Drawing.Size(95, 22)
        optCrotchCut2.TabIndex = 1
        optCrotchCut2.TabStop = False
        optCrotchCut2.Tag = "2"
        '
        'optCrotchCut1
        '
        optCrotchCut1.EditValue = True
        optCrotchCut1.Location = New System.Drawing.Point(10, 11)
        optCrotchCut1.Name = "optCrotchCut1"
        optCrotchCut1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCrotchCut1.Properties.Appearance.Options.UseFont = True
        optCrotchCut1.Properties.Caption = "Slack Cut"
        optCrotchCut1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optCrotchCut1.Properties.RadioGroupIndex = 1
        optCrotchCut1.Size = New System.Drawing.Size(95, 22)
        optCrotchCut1.TabIndex = 0
        optCrotchCut1.Tag = "1"
        '
        'GroupControl39
        '
        GroupControl39.Appearance.BackColor = System.Drawing.Color.White
        GroupControl39.Appearance.Options.UseBackColor = True
        GroupControl39.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl39.AppearanceCaption.Options.UseFont = True
        GroupControl39.Controls.Add(XtraScrollableControl38)
        GroupControl39.Location = New System.Drawing.Point(301, 10)
        GroupControl39.Name = "GroupControl39"
        GroupControl39.Size = New System.Drawing.Size(131, 299)
        GroupControl39.TabIndex = 41
        GroupControl39.Text = "Hemline"
        '
        'XtraScrollableControl38
        '
        XtraScrollableControl38.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl38.Appearance.Options.UseBackColor = True
        XtraScrollableControl38.Controls.Add(optHem0)
        XtraScrollableControl38.Controls.Add(optHemCasing10)
        XtraScrollableControl38.Controls.Add(optHem8)
        XtraScrollableControl38.Controls.Add(optHem7)
        XtraScrollableControl38.Controls.Add(optHem6)
        XtraScrollableControl38.Controls.Add(optHem5)
        XtraScrollableControl38.Controls.Add(optHem4)
        XtraScrollableControl38.Controls.Add(optHem3)
        XtraScrollableControl38.Controls.Add(optHem2)
        XtraScrollableControl38.Controls.Add(optHem1)
        XtraScrollableControl38.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl38.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl38.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl38.Name = "XtraScrollableControl38"
        XtraScrollableControl38.Size = New System.Drawing.Size(127, 268)
        XtraScrollableControl38.TabIndex = 0
        '
        'optHem0
        '
        optHem0.EditValue = True
        optHem0.Location = New System.Drawing.Point(10, 11)
        optHem0.Name = "optHem0"
        optHem0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHem0.Properties.Appearance.Options.UseFont = True
        optHem0.Properties.Caption = "None"
        optHem0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optHem0.Properties.RadioGroupIndex = 1
        optHem0.Size = New System.Drawing.Size(105, 25)
        optHem0.TabIndex = 11
        optHem0.Tag = "0"
        '
        'optHem8
        '
        optHem8.Location = New System.Drawing.Point(10, 211)
        optHem8.Name = "optHem8"
        optHem8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHem8.Properties.Appearance.Options.UseFont = True
        optHem8.Properties.Caption = "Ribbing"
        optHem8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optHem8.Properties.RadioGroupIndex = 1
        optHem8.Size = New System.Drawing.Size(105, 25)
        optHem8.TabIndex = 10
        optHem8.TabStop = False
        optHem8.Tag = "8"
        '
        'optHem7
        '
        optHem7.Location = New System.Drawing.Point(10, 186)
        optHem7.Name = "optHem7"
        optHem7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHem7.Properties.Appearance.Options.UseFont = True
        optHem7.Properties.Caption = "Handkerchief"
        optHem7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optHem7.Properties.RadioGroupIndex = 1
        optHem7.Size = New System.Drawing.Size(105, 25)
        optHem7.TabIndex = 9
        optHem7.TabStop = False
        optHem7.Tag = "7"
        '
        'optHem6
        '
        optHem6.Location = New System.Drawing.Point(10, 161)
        optHem6.Name = "optHem6"
        optHem6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHem6.Properties.Appearance.Options.UseFont = True
        optHem6.Properties.Caption = "Ruffles"
        optHem6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optHem6.Properties.RadioGroupIndex = 1
        optHem6.Size = New System.Drawing.Size(105, 25)
        optHem6.TabIndex = 8
        optHem6.TabStop = False
        optHem6.Tag = "6"
        '
        'optHem5
        '
        optHem5.Location = New System.Drawing.Point(10, 136)
        optHem5.Name = "optHem5"
        optHem5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHem5.Properties.Appearance.Options.UseFont = True
        optHem5.Properties.Caption = "Cuffs"
        optHem5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optHem5.Properties.RadioGroupIndex = 1
        optHem5.Size = New System.Drawing.Size(105, 25)
        optHem5.TabIndex = 7
        optHem5.TabStop = False
        optHem5.Tag = "5"
        '
        'optHem4
        '
        optHem4.Location = New System.Drawing.Point(10, 111)
        optHem4.Name = "optHem4"
        optHem4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHem4.Properties.Appearance.Options.UseFont = True
        optHem4.Properties.Caption = "Flounce"
        optHem4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optHem4.Properties.RadioGroupIndex = 1
        optHem4.Size = New System.Drawing.Size(105, 25)
        optHem4.TabIndex = 6
        optHem4.TabStop = False
        optHem4.Tag = "4"
        '
        'optHem3
        '
        optHem3.Location = New System.Drawing.Point(10, 86)
        optHem3.Name = "optHem3"
        optHem3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHem3.Properties.Appearance.Options.UseFont = True
        optHem3.Properties.Caption = "Godets"
        optHem3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optHem3.Properties.RadioGroupIndex = 1
        optHem3.Size = New System.Drawing.Size(105, 25)
        optHem3.TabIndex = 2
        optHem3.TabStop = False
        optHem3.Tag = "3"
        '
        'optHem2
        '
        optHem2.Location = New System.Drawing.Point(10, 61)
        optHem2.Name = "optHem2"
        optHem2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHem2.Properties.Appearance.Options.UseFont = True
        optHem2.Properties.Caption = "Band"
        optHem2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optHem2.Properties.RadioGroupIndex = 1
        optHem2.Size = New System.Drawing.Size(105, 25)
        optHem2.TabIndex = 1
        optHem2.TabStop = False
        optHem2.Tag = "2"
        '
        'optHem1
        '
        optHem1.Location = New System.Drawing.Point(10, 36)
        optHem1.Name = "optHem1"
        optHem1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHem1.Properties.Appearance.Options.UseFont = True
        optHem1.Properties.Caption = "Stirrups"
        optHem1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optHem1.Properties.RadioGroupIndex = 1
        optHem1.Size = New System.Drawing.Size(105, 25)
        optHem1.TabIndex = 0
        optHem1.TabStop = False
        optHem1.Tag = "1"
        '
        'GroupControl1
        '
        GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        GroupControl1.Appearance.Options.UseBackColor = True
        GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl1.AppearanceCaption.Options.UseFont = True
        GroupControl1.Controls.Add(cmbPointDepth)
        GroupControl1.Controls.Add(LabelControl74)
        GroupControl1.Controls.Add(XtraScrollableControl13)
        GroupControl1.Location = New System.Drawing.Point(459, 360)
        GroupControl1.Name = "GroupControl1"
        GroupControl1.Size = New System.Drawing.Size(200, 164)
        GroupControl1.TabIndex = 35
        GroupControl1.Text = "Settings"
        '
        'cmbPointDepth
        '
        cmbPointDepth.Enabled = False
        cmbPointDepth.Location = New System.Drawing.Point(99, 190)
        cmbPointDepth.Name = "cmbPointDepth"
        cmbPointDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPointDepth.Size = New System.Drawing.Size(63, 24)
        cmbPointDepth.TabIndex = 97
        '
        'LabelControl74
        '
        LabelControl74.Location = New System.Drawing.Point(8, 191)
        LabelControl74.Name = "LabelControl74"
        LabelControl74.Size = New System.Drawing.Size(62, 16)
        LabelControl74.TabIndex = 96
        LabelControl74.Text = "Pt/Scallop:"
        '
        'XtraScrollableControl13
        '
        XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl13.Appearance.Options.UseBackColor = True
        XtraScrollableControl13.Controls.Add(cmbCuffWidth)
        XtraScrollableControl13.Controls.Add(LabelControl53)
        XtraScrollableControl13.Controls.Add(cmbGodetWidth)
        XtraScrollableControl13.Controls.Add(cmbGodetHeight)
        XtraScrollableControl13.Controls.Add(cmbRuffleGathers)
        XtraScrollableControl13.Controls.Add(LabelControl51)
        XtraScrollableControl13.Controls.Add(LabelControl52)
        XtraScrollableControl13.Controls.Add(LabelControl54)
        XtraScrollableControl13.Controls.Add(LabelControl55)
        XtraScrollableControl13.Controls.Add(cmbFlounceWidth)
        XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl13.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl13.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl13.Name = "XtraScrollableControl13"
        XtraScrollableControl13.Size = New System.Drawing.Size(196, 133)
        XtraScrollableControl13.TabIndex = 0
        '
        'cmbCuffWidth
        '
        cmbCuffWidth.Enabled = False
        cmbCuffWidth.Location = New System.Drawing.Point(117, 6)
        cmbCuffWidth.Name = "cmbCuffWidth"
        cmbCuffWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCuffWidth.Properties.Appearance.Options.UseFont = True
        cmbCuffWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCuffWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCuffWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCuffWidth.Size = New System.Drawing.Size(63, 24)
        cmbCuffWidth.TabIndex = 95
        '
        'LabelControl53
        '
        LabelControl53.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl53.Appearance.Options.UseFont = True
        LabelControl53.Location = New System.Drawing.Point(7, 10)
        LabelControl53.Name = "LabelControl53"
        LabelControl53.Size = New System.Drawing.Size(84, 18)
        LabelControl53.TabIndex = 94
        LabelControl53.Text = "Cuff Width:"
        '
        'cmbGodetWidth
        '
        cmbGodetWidth.Enabled = False
        cmbGodetWidth.Location = New System.Drawing.Point(117, 109)
        cmbGodetWidth.Name = "cmbGodetWidth"
        cmbGodetWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbGodetWidth.Properties.Appearance.Options.UseFont = True
        cmbGodetWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbGodetWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbGodetWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbGodetWidth.Size = New System.Drawing.Size(63, 24)
        cmbGodetWidth.TabIndex = 93
        '
        'cmbGodetHeight
        '
        cmbGodetHeight.Enabled = False
        cmbGodetHeight.Location = New System.Drawing.Point(117, 83)
        cmbGodetHeight.Name = "cmbGodetHeight"
        cmbGodetHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbGodetHeight.Properties.Appearance.Options.UseFont = True
        cmbGodetHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbGodetHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbGodetHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbGodetHeight.Size = New System.Drawing.Size(63, 24)
        cmbGodetHeight.TabIndex = 92
        '
        'cmbRuffleGathers
        '
        cmbRuffleGathers.Enabled = False
        cmbRuffleGathers.Location = New System.Drawing.Point(117, 58)
        cmbRuffleGathers.Name = "cmbRuffleGathers"
        cmbRuffleGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbRuffleGathers.Properties.Appearance.Options.UseFont = True
        cmbRuffleGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbRuffleGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbRuffleGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbRuffleGathers.Size = New System.Drawing.Size(63, 24)
        cmbRuffleGathers.TabIndex = 91
        '
        'LabelControl51
        '
        LabelControl51.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl51.Appearance.Options.UseFont = True
        LabelControl51.Location = New System.Drawing.Point(7, 111)
        LabelControl51.Name = "LabelControl51"
        LabelControl51.Size = New System.Drawing.Size(100, 18)
        LabelControl51.TabIndex = 90
        LabelControl51.Text = "Godet Width:"
        '
        'LabelControl52
        '
        LabelControl52.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl52.Appearance.Options.UseFont = True
        LabelControl52.Location = New System.Drawing.Point(7, 87)
        LabelControl52.Name = "LabelControl52"
        LabelControl52.Size = New System.Drawing.Size(105, 18)
        LabelControl52.TabIndex = 89
        LabelControl52.Text = "Godet Height:"
        '
        'LabelControl54
        '
        LabelControl54.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl54.Appearance.Options.UseFont = True
        LabelControl54.Location = New System.Drawing.Point(7, 60)
        LabelControl54.Name = "LabelControl54"
        LabelControl54.Size = New System.Drawing.Size(130, 18)
        LabelControl54.TabIndex = 88
        LabelControl54.Text = "Hemline Gathers:"
        '
        'LabelControl55
        '
        LabelControl55.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl55.Appearance.Options.UseFont = True
        LabelControl55.Location = New System.Drawing.Point(7, 34)
        LabelControl55.Name = "LabelControl55"
        LabelControl55.Size = New System.Drawing.Size(113, 18)
        LabelControl55.TabIndex = 87
        LabelControl55.Text = "Hemline Width:"
        '
        'cmbFlounceWidth
        '
        cmbFlounceWidth.Enabled = False
        cmbFlounceWidth.Location = New System.Drawing.Point(117, 32)
        cmbFlounceWidth.Name = "cmbFlounceWidth"
        cmbFlounceWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFlounceWidth.Properties.Appearance.Options.UseFont = True
        cmbFlounceWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFlounceWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFlounceWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFlounceWidth.Size = New System.Drawing.Size(63, 24)
        cmbFlounceWidth.TabIndex = 86
        '
        'GroupControl12
        '
        GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        GroupControl12.Appearance.Options.UseBackColor = True
        GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl12.AppearanceCaption.Options.UseFont = True
        GroupControl12.Controls.Add(XtraScrollableControl59)
        GroupControl12.Location = New System.Drawing.Point(9, 307)
        GroupControl12.Name = "GroupControl12"
        GroupControl12.Size = New System.Drawing.Size(142, 164)
        GroupControl12.TabIndex = 34
        GroupControl12.Text = "Pant Length"
        '
        'XtraScrollableControl59
        '
        XtraScrollableControl59.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl59.Appearance.Options.UseBackColor = True
        XtraScrollableControl59.Controls.Add(optPantLength5)
        XtraScrollableControl59.Controls.Add(optPantLength4)
        XtraScrollableControl59.Controls.Add(optPantLength3)
        XtraScrollableControl59.Controls.Add(optPantLength2)
        XtraScrollableControl59.Controls.Add(optPantLength1)
        XtraScrollableControl59.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl59.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl59.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl59.Name = "XtraScrollableControl59"
        XtraScrollableControl59.Size = New System.Drawing.Size(138, 133)
        XtraScrollableControl59.TabIndex = 0
        '
        'optPantLength5
        '
        optPantLength5.EditValue = True
        optPantLength5.Location = New System.Drawing.Point(10, 107)
        optPantLength5.Name = "optPantLength5"
        optPantLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPantLength5.Properties.Appearance.Options.UseFont = True
        optPantLength5.Properties.Caption = "Pant"
        optPantLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optPantLength5.Properties.RadioGroupIndex = 1
        optPantLength5.Size = New System.Drawing.Size(100, 22)
        optPantLength5.TabIndex = 4
        optPantLength5.Tag = "5"
        '
        'optPantLength4
        '
        optPantLength4.Location = New System.Drawing.Point(10, 82)
        optPantLength4.Name = "optPantLength4"
        optPantLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPantLength4.Properties.Appearance.Options.UseFont = True
        optPantLength4.Properties.Caption = "Capri"
        optPantLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optPantLength4.Properties.RadioGroupIndex = 1
        optPantLength4.Size = New System.Drawing.Size(100, 22)
        optPantLength4.TabIndex = 3
        optPantLength4.TabStop = False
        optPantLength4.Tag = "4"
        '
        'optPantLength3
        '
        optPantLength3.Location = New System.Drawing.Point(10, 57)
        optPantLength3.Name = "optPantLength3"
        optPantLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPantLength3.Properties.Appearance.Options.UseFont = True
        optPantLength3.Properties.Caption = "Knee"
        optPantLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optPantLength3.Properties.RadioGroupIndex = 1
        optPantLength3.Size = New System.Drawing.Size(100, 22)
        optPantLength3.TabIndex = 2
        optPantLength3.TabStop = False
        optPantLength3.Tag = "3"
        '
        'optPantLength2
        '
        optPantLength2.Location = New System.Drawing.Point(10, 32)
        optPantLength2.Name = "optPantLength2"
        optPantLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPantLength2.Properties.Appearance.Options.UseFont = True
        optPantLength2.Properties.Caption = "Bermuda"
        optPantLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optPantLength2.Properties.RadioGroupIndex = 1
        optPantLength2.Size = New System.Drawing.Size(100, 22)
        optPantLength2.TabIndex = 1
        optPantLength2.TabStop = False
        optPantLength2.Tag = "2"
        '
        'optPantLength1
        '
        optPantLength1.Location = New System.Drawing.Point(10, 7)
        optPantLength1.Name = "optPantLength1"
        optPantLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPantLength1.Properties.Appearance.Options.UseFont = True
        optPantLength1.Properties.Caption = "Shorts"
        optPantLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optPantLength1.Properties.RadioGroupIndex = 1
        optPantLength1.Size = New System.Drawing.Size(100, 22)
        optPantLength1.TabIndex = 0
        optPantLength1.TabStop = False
        optPantLength1.Tag = "1"
        '
        'grpLegCut1
        '
        grpLegCut1.Appearance.BackColor = System.Drawing.Color.White
        grpLegCut1.Appearance.Options.UseBackColor = True
        grpLegCut1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpLegCut1.AppearanceCaption.Options.UseFont = True
        grpLegCut1.Controls.Add(grpLegCut)
        grpLegCut1.Location = New System.Drawing.Point(164, 193)
        grpLegCut1.Name = "grpLegCut1"
        grpLegCut1.Size = New System.Drawing.Size(126, 171)
        grpLegCut1.TabIndex = 29
        grpLegCut1.Text = "Pant Leg Style"
        '
        'grpLegCut
        '
        grpLegCut.Appearance.BackColor = System.Drawing.Color.White
        grpLegCut.Appearance.Options.UseBackColor = True
        grpLegCut.Controls.Add(optLegCut5)
        grpLegCut.Controls.Add(optLegCut4)
        grpLegCut.Controls.Add(optLegCut3)
        grpLegCut.Controls.Add(optLegCut2)
        grpLegCut.Controls.Add(optLegCut1)
        grpLegCut.Dock = System.Windows.Forms.DockStyle.Fill
        grpLegCut.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpLegCut.Location = New System.Drawing.Point(2, 29)
        grpLegCut.LookAndFeel.UseDefaultLookAndFeel = False
        grpLegCut.Name = "grpLegCut"
        grpLegCut.Size = New System.Drawing.Size(122, 140)
        grpLegCut.TabIndex = 0
        '
        'optLegCut5
        '
        optLegCut5.Location = New System.Drawing.Point(10, 111)
        optLegCut5.Name = "optLegCut5"
        optLegCut5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLegCut5.Properties.Appearance.Options.UseFont = True
        optLegCut5.Properties.Caption = "Boot Cut"
        optLegCut5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optLegCut5.Properties.RadioGroupIndex = 1
        optLegCut5.Size = New System.Drawing.Size(94, 22)
        optLegCut5.TabIndex = 7
        optLegCut5.TabStop = False
        optLegCut5.Tag = "5"
        '
        'optLegCut4
        '
        optLegCut4.Location = New System.Drawing.Point(10, 85)
        optLegCut4.Name = "optLegCut4"
        optLegCut4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLegCut4.Properties.Appearance.Options.UseFont = True
        optLegCut4.Properties.Caption = "Straight"
        optLegCut4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optLegCut4.Properties.RadioGroupIndex = 1
        optLegCut4.Size = New System.Drawing.Size(94, 22)
        optLegCut4.TabIndex = 6
        optLegCut4.TabStop = False
        optLegCut4.Tag = "4"
        '
        'optLegCut3
        '
        optLegCut3.Location = New System.Drawing.Point(10, 60)
        optLegCut3.Name = "optLegCut3"
        optLegCut3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLegCut3.Properties.Appearance.Options.UseFont = True
        optLegCut3.Properties.Caption = "Flared"
        optLegCut3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optLegCut3.Properties.RadioGroupIndex = 1
        optLegCut3.Size = New System.Drawing.Size(94, 22)
        optLegCut3.TabIndex = 2
        optLegCut3.TabStop = False
        optLegCut3.Tag = "3"
        '
        'optLegCut2
        '
        optLegCut2.Location = New System.Drawing.Point(10, 35)
        optLegCut2.Name = "optLegCut2"
        optLegCut2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLegCut2.Properties.Appearance.Options.UseFont = True
        optLegCut2.Properties.Caption = "Tapered"
        optLegCut2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optLegCut2.Properties.RadioGroupIndex = 1
        optLegCut2.Size = New System.Drawing.Size(94, 22)
        optLegCut2.TabIndex = 1
        optLegCut2.TabStop = False
        optLegCut2.Tag = "2"
        '
        'optLegCut1
        '
        optLegCut1.EditValue = True
        optLegCut1.Location = New System.Drawing.Point(10, 10)
        optLegCut1.Name = "optLegCut1"
        optLegCut1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLegCut1.Properties.Appearance.Options.UseFont = True
        optLegCut1.Properties.Caption = "Slim Cut"
        optLegCut1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optLegCut1.Properties.RadioGroupIndex = 1
        optLegCut1.Size = New System.Drawing.Size(94, 22)
        optLegCut1.TabIndex = 0
        optLegCut1.Tag = "1"
        '
        'GroupControl40
        '
        GroupControl40.Appearance.BackColor = System.Drawing.Color.White
        GroupControl40.Appearance.Options.UseBackColor = True
        GroupControl40.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl40.AppearanceCaption.Options.UseFont = True
        GroupControl40.Controls.Add(XtraScrollableControl39)
        GroupControl40.Location = New System.Drawing.Point(301, 323)
        GroupControl40.Name = "GroupControl40"
        GroupControl40.Size = New System.Drawing.Size(131, 117)
        GroupControl40.TabIndex = 27
        GroupControl40.Text = "Godet Style"
        '
        'XtraScrollableControl39
        '
        XtraScrollableControl39.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl39.Appearance.Options.UseBackColor = True
        XtraScrollableControl39.Controls.Add(optGodetStyle3)
        XtraScrollableControl39.Controls.Add(optGodetStyle2)
        XtraScrollableControl39.Controls.Add(optGodetStyle1)
        XtraScrollableControl39.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl39.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl39.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl39.Name = "XtraScrollableControl39"
        XtraScrollableControl39.Size = New System.Drawing.Size(127, 86)
        XtraScrollableControl39.TabIndex = 0
        '
        'optGodetStyle3
        '
        optGodetStyle3.Enabled = False
        optGodetStyle3.Location = New System.Drawing.Point(10, 60)
        optGodetStyle3.Name = "optGodetStyle3"
        optGodetStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optGodetStyle3.Properties.Appearance.Options.UseFont = True
        optGodetStyle3.Properties.Caption = "Circle"
        optGodetStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optGodetStyle3.Properties.RadioGroupIndex = 1
        optGodetStyle3.Size = New System.Drawing.Size(105, 22)
        optGodetStyle3.TabIndex = 2
        optGodetStyle3.TabStop = False
        optGodetStyle3.Tag = "3"
        '
        'optGodetStyle2
        '
        optGodetStyle2.Enabled = False
        optGodetStyle2.Location = New System.Drawing.Point(10, 34)
        optGodetStyle2.Name = "optGodetStyle2"
        optGodetStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optGodetStyle2.Properties.Appearance.Options.UseFont = True
        optGodetStyle2.Properties.Caption = "Semi-Circle"
        optGodetStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optGodetStyle2.Properties.RadioGroupIndex = 1
        optGodetStyle2.Size = New System.Drawing.Size(105, 22)
        optGodetStyle2.TabIndex = 1
        optGodetStyle2.TabStop = False
        optGodetStyle2.Tag = "2"
        '
        'optGodetStyle1
        '
        optGodetStyle1.EditValue = True
        optGodetStyle1.Enabled = False
        optGodetStyle1.Location = New System.Drawing.Point(10, 9)
        optGodetStyle1.Name = "optGodetStyle1"
        optGodetStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optGodetStyle1.Properties.Appearance.Options.UseFont = True
        optGodetStyle1.Properties.Caption = "Triangle"
        optGodetStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UndefinedStyle
        optGodetStyle1.Properties.RadioGroupIndex = 1
        optGodetStyle1.Size = New System.Drawing.Size(105, 22)
        optGodetStyle1.TabIndex = 0
        optGodetStyle1.Tag = "1"
        '
        'GroupControl2
        '
        GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        GroupControl2.Appearance.Options.UseBackColor = True
        GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl2.AppearanceCaption.Options.UseFont = True
        GroupControl2.Controls.Add(XtraScrollableControl49)
        GroupControl2.Location = New System.Drawing.Point(459, 10)
        GroupControl2.Name = "GroupControl2"
        GroupControl2.Size = New System.Drawing.Size(200, 338)
        GroupControl2.TabIndex = 24
        GroupControl2.Text = "Settings"
        '
        'XtraScrollableControl49
        '
        XtraScrollableControl49.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl49.Appearance.Options.UseBackColor = True
        XtraScrollableControl49.Controls.Add(LabelControl36)
        XtraScrollableControl49.Controls.Add(cmbPantHemMove)
        XtraScrollableControl49.Controls.Add(LabelControl84)
        XtraScrollableControl49.Controls.Add(LabelControl83)
        XtraScrollableControl49.Controls.Add(cmbFlare)
        XtraScrollableControl49.Controls.Add(LabelControl42)
        XtraScrollableControl49.Controls.Add(cmbKneeDepth)
        XtraScrollableControl49.Controls.Add(cmbKneeWidth)
        XtraScrollableControl49.Controls.Add(cmbHemCir)
        XtraScrollableControl49.Controls.Add(LabelControl96)
        XtraScrollableControl49.Controls.Add(LabelControl98)
        XtraScrollableControl49.Controls.Add(LabelControl99)
        XtraScrollableControl49.Controls.Add(LabelControl100)
        XtraScrollableControl49.Controls.Add(cmbLength)
        XtraScrollableControl49.Controls.Add(cmbHipDepth)
        XtraScrollableControl49.Controls.Add(LabelControl79)
        XtraScrollableControl49.Controls.Add(cmbBCrotchExt)
        XtraScrollableControl49.Controls.Add(cmbFCrotchExt)
        XtraScrollableControl49.Controls.Add(cmbHipShape)
        XtraScrollableControl49.Controls.Add(LabelControl71)
        XtraScrollableControl49.Controls.Add(LabelControl72)
        XtraScrollableControl49.Controls.Add(LabelControl73)
        XtraScrollableControl49.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl49.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl49.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl49.Name = "XtraScrollableControl49"
        XtraScrollableControl49.Size = New System.Drawing.Size(196, 307)
        XtraScrollableControl49.TabIndex = 0
        '
        'LabelControl36
        '
        LabelControl36.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl36.Appearance.Options.UseFont = True
        LabelControl36.Location = New System.Drawing.Point(6, 275)
        LabelControl36.Name = "LabelControl36"
        LabelControl36.Size = New System.Drawing.Size(112, 18)
        LabelControl36.TabIndex = 136
        LabelControl36.Text = "Hemline Move:"
        '
        'cmbPantHemMove
        '
        cmbPantHemMove.Location = New System.Drawing.Point(117, 272)
        cmbPantHemMove.Name = "cmbPantHemMove"
        cmbPantHemMove.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPantHemMove.Properties.Appearance.Options.UseFont = True
        cmbPantHemMove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPantHemMove.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPantHemMove.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPantHemMove.Size = New System.Drawing.Size(63, 24)
        cmbPantHemMove.TabIndex = 135
        '
        'LabelControl84
        '
        LabelControl84.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl84.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl84.Appearance.Options.UseBackColor = True
        LabelControl84.Appearance.Options.UseFont = True
        LabelControl84.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl84.Location = New System.Drawing.Point(21, 130)
        LabelControl84.Name = "LabelControl84"
        LabelControl84.Size = New System.Drawing.Size(134, 2)
        LabelControl84.TabIndex = 112
        '
        'LabelControl83
        '
        LabelControl83.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl83.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl83.Appearance.Options.UseBackColor = True
        LabelControl83.Appearance.Options.UseFont = True
        LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl83.Location = New System.Drawing.Point(21, 62)
        LabelControl83.Name = "LabelControl83"
        LabelControl83.Size = New System.Drawing.Size(134, 2)
        LabelControl83.TabIndex = 111
        '
        'cmbFlare
        '
        cmbFlare.Location = New System.Drawing.Point(116, 246)
        cmbFlare.Name = "cmbFlare"
        cmbFlare.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFlare.Properties.Appearance.Options.UseFont = True
        cmbFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    End Sub

End Class
