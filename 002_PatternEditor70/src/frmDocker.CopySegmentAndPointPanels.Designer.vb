Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.chkOF1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF1.Properties.Appearance.Options.UseFont = True
        Me.chkOF1.Properties.Caption = "0.25"
        Me.chkOF1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkOF1.Properties.RadioGroupIndex = 1
        Me.chkOF1.Size = New System.Drawing.Size(59, 20)
        Me.chkOF1.TabIndex = 335
        Me.chkOF1.TabStop = False
        Me.chkOF1.Tag = "1"
        '
        'chkOF0
        '
        Me.chkOF0.Location = New System.Drawing.Point(25, 33)
        Me.chkOF0.Name = "chkOF0"
        Me.chkOF0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF0.Properties.Appearance.Options.UseFont = True
        Me.chkOF0.Properties.Caption = "0.125"
        Me.chkOF0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkOF0.Properties.RadioGroupIndex = 1
        Me.chkOF0.Size = New System.Drawing.Size(57, 20)
        Me.chkOF0.TabIndex = 334
        Me.chkOF0.TabStop = False
        Me.chkOF0.Tag = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(7, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 13)
        Me.Label21.TabIndex = 333
        Me.Label21.Text = "Distance"
        '
        'lblOFUnits
        '
        Me.lblOFUnits.AutoSize = True
        Me.lblOFUnits.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOFUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOFUnits.Location = New System.Drawing.Point(99, 252)
        Me.lblOFUnits.Name = "lblOFUnits"
        Me.lblOFUnits.Size = New System.Drawing.Size(23, 13)
        Me.lblOFUnits.TabIndex = 113
        Me.lblOFUnits.Text = "ins"
        '
        'txtOF
        '
        Me.txtOF.CharacterOnly = False
        Me.txtOF.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtOF.EnterKey = False
        Me.txtOF.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOF.Location = New System.Drawing.Point(43, 249)
        Me.txtOF.Mandatory = False
        Me.txtOF.MandatoryColor = System.Drawing.Color.Empty
        Me.txtOF.Name = "txtOF"
        Me.txtOF.NumericOnly = True
        Me.txtOF.ReplaceApostrophe = False
        Me.txtOF.ReplaceChar = False
        Me.txtOF.SelectAllText = False
        Me.txtOF.Size = New System.Drawing.Size(50, 21)
        Me.txtOF.TabIndex = 111
        Me.txtOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl36.Appearance.Options.UseBackColor = True
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl36.Location = New System.Drawing.Point(12, 287)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl36.TabIndex = 110
        '
        'fraDC
        '
        Me.fraDC.Appearance.BackColor = System.Drawing.Color.White
        Me.fraDC.Appearance.Options.UseBackColor = True
        Me.fraDC.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraDC.AppearanceCaption.Options.UseFont = True
        Me.fraDC.Controls.Add(Me.XtraScrollableControl35)
        Me.fraDC.Location = New System.Drawing.Point(171, 969)
        Me.fraDC.Name = "fraDC"
        Me.fraDC.Size = New System.Drawing.Size(142, 332)
        Me.fraDC.TabIndex = 172
        Me.fraDC.Text = "Decimal Chart"
        Me.fraDC.Visible = False
        '
        'XtraScrollableControl35
        '
        Me.XtraScrollableControl35.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl35.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl37)
        Me.XtraScrollableControl35.Controls.Add(Me.Label15)
        Me.XtraScrollableControl35.Controls.Add(Me.Label14)
        Me.XtraScrollableControl35.Controls.Add(Me.Label13)
        Me.XtraScrollableControl35.Controls.Add(Me.Label16)
        Me.XtraScrollableControl35.Controls.Add(Me.Label17)
        Me.XtraScrollableControl35.Controls.Add(Me._Label10_2)
        Me.XtraScrollableControl35.Controls.Add(Me._Label9_1)
        Me.XtraScrollableControl35.Controls.Add(Me._Label8_2)
        Me.XtraScrollableControl35.Controls.Add(Me._Label7_2)
        Me.XtraScrollableControl35.Controls.Add(Me._Label6_1)
        Me.XtraScrollableControl35.Controls.Add(Me._Label5_1)
        Me.XtraScrollableControl35.Controls.Add(Me._Label4_0)
        Me.XtraScrollableControl35.Controls.Add(Me._Label3_2)
        Me.XtraScrollableControl35.Controls.Add(Me._Label2_1)
        Me.XtraScrollableControl35.Controls.Add(Me._Label1_5)
        Me.XtraScrollableControl35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl35.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl35.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl35.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl35.Name = "XtraScrollableControl35"
        Me.XtraScrollableControl35.Size = New System.Drawing.Size(138, 308)
        Me.XtraScrollableControl35.TabIndex = 0
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl37.Appearance.Options.UseBackColor = True
        Me.LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl37.Location = New System.Drawing.Point(9, 140)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl37.TabIndex = 111
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(35, 279)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(75, 13)
        Me.Label15.TabIndex = 100
        Me.Label15.Text = "15/16 = .94"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(35, 261)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(75, 13)
        Me.Label14.TabIndex = 99
        Me.Label14.Text = "13/16 = .81"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(35, 243)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 98
        Me.Label13.Text = "11/16 = .69"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(35, 225)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(72, 13)
        Me.Label16.TabIndex = 97
        Me.Label16.Text = " 9/16 = .56"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(35, 207)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(72, 13)
        Me.Label17.TabIndex = 96
        Me.Label17.Text = " 7/16 = .44"
        '
        '_Label10_2
        '
        Me._Label10_2.AutoSize = True
        Me._Label10_2.BackColor = System.Drawing.Color.Transparent
        Me._Label10_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label10_2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label10_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label10_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label10_2.Location = New System.Drawing.Point(35, 189)
        Me._Label10_2.Name = "_Label10_2"
        Me._Label10_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label10_2.Size = New System.Drawing.Size(72, 13)
        Me._Label10_2.TabIndex = 95
        Me._Label10_2.Text = " 5/16 = .31"
        '
        '_Label9_1
        '
        Me._Label9_1.AutoSize = True
        Me._Label9_1.BackColor = System.Drawing.Color.Transparent
        Me._Label9_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label9_1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label9_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label9_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label9_1.Location = New System.Drawing.Point(35, 171)
        Me._Label9_1.Name = "_Label9_1"
        Me._Label9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label9_1.Size = New System.Drawing.Size(72, 13)
        Me._Label9_1.TabIndex = 94
        Me._Label9_1.Text = " 3/16 = .19"
        '
        '_Label8_2
        '
        Me._Label8_2.AutoSize = True
        Me._Label8_2.BackColor = System.Drawing.Color.Transparent
        Me._Label8_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label8_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label8_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label8_2.Location = New System.Drawing.Point(35, 153)
        Me._Label8_2.Name = "_Label8_2"
        Me._Label8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_2.Size = New System.Drawing.Size(72, 13)
        Me._Label8_2.TabIndex = 93
        Me._Label8_2.Text = " 1/16 = .06"
        '
        '_Label7_2
        '
        Me._Label7_2.AutoSize = True
        Me._Label7_2.BackColor = System.Drawing.Color.Transparent
        Me._Label7_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label7_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label7_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label7_2.Location = New System.Drawing.Point(37, 118)
        Me._Label7_2.Name = "_Label7_2"
        Me._Label7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_2.Size = New System.Drawing.Size(68, 13)
        Me._Label7_2.TabIndex = 92
        Me._Label7_2.Text = "7/8 = .875"
        '
        '_Label6_1
        '
        Me._Label6_1.AutoSize = True
        Me._Label6_1.BackColor = System.Drawing.Color.Transparent
        Me._Label6_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label6_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label6_1.Location = New System.Drawing.Point(37, 100)
        Me._Label6_1.Name = "_Label6_1"
        Me._Label6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_1.Size = New System.Drawing.Size(61, 13)
        Me._Label6_1.TabIndex = 91
        Me._Label6_1.Text = "6/8 = .75"
        '
        '_Label5_1
        '
        Me._Label5_1.AutoSize = True
        Me._Label5_1.BackColor = System.Drawing.Color.Transparent
        Me._Label5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label5_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label5_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label5_1.Location = New System.Drawing.Point(37, 82)
        Me._Label5_1.Name = "_Label5_1"
        Me._Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_1.Size = New System.Drawing.Size(68, 13)
        Me._Label5_1.TabIndex = 90
        Me._Label5_1.Text = "5/8 = .625"
        '
        '_Label4_0
        '
        Me._Label4_0.AutoSize = True
        Me._Label4_0.BackColor = System.Drawing.Color.Transparent
        Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label4_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label4_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label4_0.Location = New System.Drawing.Point(37, 64)
        Me._Label4_0.Name = "_Label4_0"
        Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_0.Size = New System.Drawing.Size(54, 13)
        Me._Label4_0.TabIndex = 89
        Me._Label4_0.Text = "4/8 = .5"
        '
        '_Label3_2
        '
        Me._Label3_2.AutoSize = True
        Me._Label3_2.BackColor = System.Drawing.Color.Transparent
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label3_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label3_2.Location = New System.Drawing.Point(37, 46)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(68, 13)
        Me._Label3_2.TabIndex = 88
        Me._Label3_2.Text = "3/8 = .375"
        '
        '_Label2_1
        '
        Me._Label2_1.AutoSize = True
        Me._Label2_1.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label2_1.Location = New System.Drawing.Point(37, 28)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(61, 13)
        Me._Label2_1.TabIndex = 87
        Me._Label2_1.Text = "2/8 = .25"
        '
        '_Label1_5
        '
        Me._Label1_5.AutoSize = True
        Me._Label1_5.BackColor = System.Drawing.Color.Transparent
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label1_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label1_5.Location = New System.Drawing.Point(37, 10)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(68, 13)
        Me._Label1_5.TabIndex = 86
        Me._Label1_5.Text = "1/8 = .125"
        '
        'fraCO
        '
        Me.fraCO.Appearance.BackColor = System.Drawing.Color.White
        Me.fraCO.Appearance.Options.UseBackColor = True
        Me.fraCO.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraCO.AppearanceCaption.Options.UseFont = True
        Me.fraCO.Controls.Add(Me.XtraScrollableControl36)
        Me.fraCO.Location = New System.Drawing.Point(781, 971)
        Me.fraCO.Name = "fraCO"
        Me.fraCO.Size = New System.Drawing.Size(142, 133)
        Me.fraCO.TabIndex = 171
        Me.fraCO.Text = "Copy Objects"
        '
        'XtraScrollableControl36
        '
        Me.XtraScrollableControl36.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl36.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl36.Controls.Add(Me.cmdCOApply)
        Me.XtraScrollableControl36.Controls.Add(Me.Label19)
        Me.XtraScrollableControl36.Controls.Add(Me.txtCO)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl38)
        Me.XtraScrollableControl36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl36.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl36.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl36.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl36.Name = "XtraScrollableControl36"
        Me.XtraScrollableControl36.Size = New System.Drawing.Size(138, 109)
        Me.XtraScrollableControl36.TabIndex = 0
        '
        'cmdCOApply
        '
        Me.cmdCOApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdCOApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCOApply.Appearance.Options.UseBackColor = True
        Me.cmdCOApply.Appearance.Options.UseFont = True
        Me.cmdCOApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCOApply.ImageOptions.Image = CType(resources.GetObject("cmdCOApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCOApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdCOApply.Location = New System.Drawing.Point(28, 58)
        Me.cmdCOApply.Name = "cmdCOApply"
        Me.cmdCOApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdCOApply.TabIndex = 396
        Me.cmdCOApply.Text = "Apply"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(10, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(46, 13)
        Me.Label19.TabIndex = 112
        Me.Label19.Text = "Copies"
        '
        'txtCO
        '
        Me.txtCO.CharacterOnly = False
        Me.txtCO.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtCO.EnterKey = False
        Me.txtCO.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCO.Location = New System.Drawing.Point(70, 14)
        Me.txtCO.Mandatory = False
        Me.txtCO.MandatoryColor = System.Drawing.Color.Empty
        Me.txtCO.Name = "txtCO"
        Me.txtCO.NumericOnly = True
        Me.txtCO.ReplaceApostrophe = False
        Me.txtCO.ReplaceChar = False
        Me.txtCO.SelectAllText = False
        Me.txtCO.Size = New System.Drawing.Size(43, 21)
        Me.txtCO.TabIndex = 111
        Me.txtCO.Text = "1"
        Me.txtCO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl38.Appearance.Options.UseBackColor = True
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Location = New System.Drawing.Point(10, 50)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl38.TabIndex = 110
        '
        'fraSG
        '
        Me.fraSG.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSG.Appearance.Options.UseBackColor = True
        Me.fraSG.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSG.AppearanceCaption.Options.UseFont = True
        Me.fraSG.Controls.Add(Me.XtraScrollableControl37)
        Me.fraSG.Location = New System.Drawing.Point(894, 153)
        Me.fraSG.Name = "fraSG"
        Me.fraSG.Size = New System.Drawing.Size(142, 138)
        Me.fraSG.TabIndex = 170
        Me.fraSG.Text = "Segment"
        Me.fraSG.Visible = False
        '
        'XtraScrollableControl37
        '
        Me.XtraScrollableControl37.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl37.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl37.Controls.Add(Me.cmdSGApply)
        Me.XtraScrollableControl37.Controls.Add(Me.Label20)
        Me.XtraScrollableControl37.Controls.Add(Me.txtSG)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl39)
        Me.XtraScrollableControl37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl37.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl37.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl37.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl37.Name = "XtraScrollableControl37"
        Me.XtraScrollableControl37.Size = New System.Drawing.Size(138, 114)
        Me.XtraScrollableControl37.TabIndex = 0
        '
        'cmdSGApply
        '
        Me.cmdSGApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSGApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSGApply.Appearance.Options.UseBackColor = True
        Me.cmdSGApply.Appearance.Options.UseFont = True
        Me.cmdSGApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSGApply.ImageOptions.Image = CType(resources.GetObject("cmdSGApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSGApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdSGApply.Location = New System.Drawing.Point(28, 70)
        Me.cmdSGApply.Name = "cmdSGApply"
        Me.cmdSGApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdSGApply.TabIndex = 396
        Me.cmdSGApply.Text = "Apply"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(8, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 32)
        Me.Label20.TabIndex = 112
        Me.Label20.Text = "Number of Segments:"
        '
        'txtSG
        '
        Me.txtSG.CharacterOnly = False
        Me.txtSG.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSG.EnterKey = False
        Me.txtSG.Location = New System.Drawing.Point(83, 18)
        Me.txtSG.Mandatory = False
        Me.txtSG.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSG.Name = "txtSG"
        Me.txtSG.NumericOnly = True
        Me.txtSG.ReplaceApostrophe = False
        Me.txtSG.ReplaceChar = False
        Me.txtSG.SelectAllText = False
        Me.txtSG.Size = New System.Drawing.Size(43, 21)
        Me.txtSG.TabIndex = 111
        Me.txtSG.Text = "1"
        Me.txtSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl39.Appearance.Options.UseBackColor = True
        Me.LabelControl39.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl39.Location = New System.Drawing.Point(8, 56)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl39.TabIndex = 110
        '
        'fraLP
        '
        Me.fraLP.Appearance.BackColor = System.Drawing.Color.White
        Me.fraLP.Appearance.Options.UseBackColor = True
        Me.fraLP.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraLP.AppearanceCaption.Options.UseFont = True
        Me.fraLP.Controls.Add(Me.XtraScrollableControl38)
        Me.fraLP.Location = New System.Drawing.Point(1271, 4)
        Me.fraLP.Name = "fraLP"
        Me.fraLP.Size = New System.Drawing.Size(157, 263)
        Me.fraLP.TabIndex = 169
        Me.fraLP.Text = "Locate Points"
        Me.fraLP.Visible = False
        '
        'XtraScrollableControl38
        '
        Me.XtraScrollableControl38.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl38.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl38.Controls.Add(Me.cmdLPApply)
        Me.XtraScrollableControl38.Controls.Add(Me.LabelControl40)
        Me.XtraScrollableControl38.Controls.Add(Me._Label1_3)
        Me.XtraScrollableControl38.Controls.Add(Me.lblLPUnits)
        Me.XtraScrollableControl38.Controls.Add(Me._Label1_2)
        Me.XtraScrollableControl38.Controls.Add(Me.txtLP1)
        Me.XtraScrollableControl38.Controls.Add(Me.txtLP0)
        Me.XtraScrollableControl38.Controls.Add(Me.LabelControl41)
        Me.XtraScrollableControl38.Controls.Add(Me.optLP1)
        Me.XtraScrollableControl38.Controls.Add(Me.optLP0)
        Me.XtraScrollableControl38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl38.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl38.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl38.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl38.Name = "XtraScrollableControl38"
        Me.XtraScrollableControl38.Size = New System.Drawing.Size(153, 239)
        Me.XtraScrollableControl38.TabIndex = 0
        '
        'cmdLPApply
        '
        Me.cmdLPApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdLPApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLPApply.Appearance.Options.UseBackColor = True
        Me.cmdLPApply.Appearance.Options.UseFont = True
        Me.cmdLPApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdLPApply.ImageOptions.Image = CType(resources.GetObject("cmdLPApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdLPApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdLPApply.Location = New System.Drawing.Point(36, 186)
        Me.cmdLPApply.Name = "cmdLPApply"
        Me.cmdLPApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdLPApply.TabIndex = 396
        Me.cmdLPApply.Text = "Apply"
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl40.Appearance.Options.UseBackColor = True
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl40.Location = New System.Drawing.Point(18, 174)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl40.TabIndex = 116
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.Color.Transparent
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label1_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label1_3.Location = New System.Drawing.Point(16, 131)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(68, 34)
        Me._Label1_3.TabIndex = 115
        Me._Label1_3.Text = "Number of Points:"
        '
        'lblLPUnits
        '
        Me.lblLPUnits.AutoSize = True
        Me.lblLPUnits.BackColor = System.Drawing.Color.Transparent
        Me.lblLPUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLPUnits.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLPUnits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLPUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLPUnits.Location = New System.Drawing.Point(105, 48)
        Me.lblLPUnits.Name = "lblLPUnits"
        Me.lblLPUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLPUnits.Size = New System.Drawing.Size(23, 13)
        Me.lblLPUnits.TabIndex = 114
        Me.lblLPUnits.Text = "ins"
        '
        '_Label1_2
        '
        Me._Label1_2.AutoSize = True
        Me._Label1_2.BackColor = System.Drawing.Color.Transparent
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label1_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label1_2.Location = New System.Drawing.Point(18, 46)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(34, 13)
        Me._Label1_2.TabIndex = 113
        Me._Label1_2.Text = "Dist:"
        '
        'txtLP1
        '
        Me.txtLP1.CharacterOnly = False
        Me.txtLP1.Enabled = False
        Me.txtLP1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLP1.EnterKey = False
        Me.txtLP1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLP1.Location = New System.Drawing.Point(88, 136)
        Me.txtLP1.Mandatory = False
        Me.txtLP1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLP1.Name = "txtLP1"
        Me.txtLP1.NumericOnly = True
        Me.txtLP1.ReplaceApostrophe = False
        Me.txtLP1.ReplaceChar = False
        Me.txtLP1.SelectAllText = False
        Me.txtLP1.Size = New System.Drawing.Size(47, 21)
        Me.txtLP1.TabIndex = 112
        Me.txtLP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLP0
        '
        Me.txtLP0.AcceptsReturn = True
        Me.txtLP0.CharacterOnly = False
        Me.txtLP0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLP0.EnterKey = False
        Me.txtLP0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLP0.Location = New System.Drawing.Point(56, 45)
        Me.txtLP0.Mandatory = False
        Me.txtLP0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLP0.Name = "txtLP0"
        Me.txtLP0.NumericOnly = True
        Me.txtLP0.ReplaceApostrophe = False
        Me.txtLP0.ReplaceChar = False
        Me.txtLP0.SelectAllText = False
        Me.txtLP0.Size = New System.Drawing.Size(47, 21)
        Me.txtLP0.TabIndex = 111
        Me.txtLP0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl41.Appearance.Options.UseBackColor = True
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl41.Location = New System.Drawing.Point(18, 87)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl41.TabIndex = 110
        '
        'optLP1
        '
        Me.optLP1.Location = New System.Drawing.Point(13, 100)
        Me.optLP1.Name = "optLP1"
        Me.optLP1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLP1.Properties.Appearance.Options.UseFont = True
        Me.optLP1.Properties.Caption = "Multiple Points"
        Me.optLP1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLP1.Properties.RadioGroupIndex = 1
        Me.optLP1.Size = New System.Drawing.Size(117, 20)
        Me.optLP1.TabIndex = 1
        Me.optLP1.TabStop = False
        Me.optLP1.Tag = "1"
        '
        'optLP0
        '
        Me.optLP0.EditValue = True
        Me.optLP0.Location = New System.Drawing.Point(13, 17)
        Me.optLP0.Name = "optLP0"
        Me.optLP0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLP0.Properties.Appearance.Options.UseFont = True
        Me.optLP0.Properties.Caption = "Single Point"
        Me.optLP0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLP0.Properties.RadioGroupIndex = 1
        Me.optLP0.Size = New System.Drawing.Size(97, 20)
        Me.optLP0.TabIndex = 0
        Me.optLP0.Tag = "0"
        '
        'fraMA
        '
        Me.fraMA.Appearance.BackColor = System.Drawing.Color.White
        Me.fraMA.Appearance.Options.UseBackColor = True
        Me.fraMA.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraMA.AppearanceCaption.Options.UseFont = True
        Me.fraMA.Controls.Add(Me.XtraScrollableControl39)
        Me.fraMA.Location = New System.Drawing.Point(929, 972)
        Me.fraMA.Name = "fraMA"
        Me.fraMA.Size = New System.Drawing.Size(142, 96)
        Me.fraMA.TabIndex = 168
        Me.fraMA.Text = "Measure Angle"
        Me.fraMA.Visible = False
        '
        'XtraScrollableControl39
        '
        Me.XtraScrollableControl39.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl39.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl39.Controls.Add(Me.lblMSDist4)
        Me.XtraScrollableControl39.Controls.Add(Me.lblMSDist5)
        Me.XtraScrollableControl39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl39.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl39.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl39.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl39.Name = "XtraScrollableControl39"
        Me.XtraScrollableControl39.Size = New System.Drawing.Size(138, 72)
        Me.XtraScrollableControl39.TabIndex = 0
        '
        'lblMSDist4
        '
        Me.lblMSDist4.AutoSize = True
        Me.lblMSDist4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSDist4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMSDist4.Location = New System.Drawing.Point(43, 39)
        Me.lblMSDist4.Name = "lblMSDist4"
        Me.lblMSDist4.Size = New System.Drawing.Size(39, 13)
        Me.lblMSDist4.TabIndex = 25
        Me.lblMSDist4.Text = "00.00"
        '
        'lblMSDist5
        '
        Me.lblMSDist5.AutoSize = True
        Me.lblMSDist5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSDist5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMSDist5.Location = New System.Drawing.Point(15, 15)
        Me.lblMSDist5.Name = "lblMSDist5"
        Me.lblMSDist5.Size = New System.Drawing.Size(44, 13)
        Me.lblMSDist5.TabIndex = 24
        Me.lblMSDist5.Text = "Angle:"
        '
        'fraSE
        '
        Me.fraSE.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSE.Appearance.Options.UseBackColor = True
        Me.fraSE.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSE.AppearanceCaption.Options.UseFont = True
        Me.fraSE.Controls.Add(Me.XtraScrollableControl40)
        Me.fraSE.Location = New System.Drawing.Point(693, 778)
        Me.fraSE.Name = "fraSE"
        Me.fraSE.Size = New System.Drawing.Size(191, 167)
        Me.fraSE.TabIndex = 167
        Me.fraSE.Text = "Selection"
        Me.fraSE.Visible = False
        '
        'XtraScrollableControl40
        '
        Me.XtraScrollableControl40.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl40.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSEApply)
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSE3)
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSE2)
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSE1)
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSE0)
        Me.XtraScrollableControl40.Controls.Add(Me.LabelControl42)
        Me.XtraScrollableControl40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl40.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl40.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl40.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl40.Name = "XtraScrollableControl40"
        Me.XtraScrollableControl40.Size = New System.Drawing.Size(187, 143)
        Me.XtraScrollableControl40.TabIndex = 0
        '
        'cmdSEApply
        '
        Me.cmdSEApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSEApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSEApply.Appearance.Options.UseBackColor = True
        Me.cmdSEApply.Appearance.Options.UseFont = True
        Me.cmdSEApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSEApply.ImageOptions.Image = CType(resources.GetObject("cmdSEApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSEApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdSEApply.Location = New System.Drawing.Point(47, 85)
        Me.cmdSEApply.Name = "cmdSEApply"
        Me.cmdSEApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdSEApply.TabIndex = 396
        Me.cmdSEApply.Text = "Apply"
        '
        'cmdSE3
        '
        Me.cmdSE3.GroupIndex = 5
        Me.cmdSE3.ImageOptions.Image = CType(resources.GetObject("cmdSE3.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSE3.Location = New System.Drawing.Point(140, 24)
        Me.cmdSE3.Name = "cmdSE3"
        Me.cmdSE3.Size = New System.Drawing.Size(32, 32)
        Me.cmdSE3.TabIndex = 261
        Me.cmdSE3.TabStop = False
        Me.cmdSE3.Tag = "3"
        Me.cmdSE3.ToolTip = "Select Adjoining (SJ)"
        '
        'cmdSE2
        '
        Me.cmdSE2.GroupIndex = 5
        Me.cmdSE2.ImageOptions.Image = CType(resources.GetObject("cmdSE2.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSE2.Location = New System.Drawing.Point(99, 24)
        Me.cmdSE2.Name = "cmdSE2"
        Me.cmdSE2.Size = New System.Drawing.Size(32, 32)
        Me.cmdSE2.TabIndex = 260
        Me.cmdSE2.TabStop = False
        Me.cmdSE2.Tag = "2"
        Me.cmdSE2.ToolTip = "Select Window (SW)"
        '
        'cmdSE1
        '
        Me.cmdSE1.GroupIndex = 5
        Me.cmdSE1.ImageOptions.Image = CType(resources.GetObject("cmdSE1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSE1.Location = New System.Drawing.Point(56, 24)
        Me.cmdSE1.Name = "cmdSE1"
        Me.cmdSE1.Size = New System.Drawing.Size(32, 32)
        Me.cmdSE1.TabIndex = 259
        Me.cmdSE1.TabStop = False
        Me.cmdSE1.Tag = "1"
        Me.cmdSE1.ToolTip = "Select Crossing (SC)"
        '
        'cmdSE0
        '
        Me.cmdSE0.GroupIndex = 5
        Me.cmdSE0.ImageOptions.Image = CType(resources.GetObject("cmdSE0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSE0.Location = New System.Drawing.Point(15, 23)
        Me.cmdSE0.Name = "cmdSE0"
        Me.cmdSE0.Size = New System.Drawing.Size(32, 32)
        Me.cmdSE0.TabIndex = 258
        Me.cmdSE0.TabStop = False
        Me.cmdSE0.Tag = "0"
        Me.cmdSE0.ToolTip = "Select All (SA)"
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl42.Appearance.Options.UseBackColor = True
        Me.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl42.Location = New System.Drawing.Point(28, 73)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(140, 2)
        Me.LabelControl42.TabIndex = 110
        '
        'fraTEChange
        '
        Me.fraTEChange.Appearance.BackColor = System.Drawing.Color.White
        Me.fraTEChange.Appearance.Options.UseBackColor = True
        Me.fraTEChange.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraTEChange.AppearanceCaption.Options.UseFont = True
        Me.fraTEChange.Controls.Add(Me.XtraScrollableControl29)
        Me.fraTEChange.Location = New System.Drawing.Point(1381, 971)
        Me.fraTEChange.Name = "fraTEChange"
        Me.fraTEChange.Size = New System.Drawing.Size(192, 269)
        Me.fraTEChange.TabIndex = 166
        Me.fraTEChange.Text = "Text Change"
        Me.fraTEChange.Visible = False
        '
        'XtraScrollableControl29
        '
        Me.XtraScrollableControl29.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl29.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl29.Controls.Add(Me.cmdTEChangeApply)
        Me.XtraScrollableControl29.Controls.Add(Me.cboTEColorEdit)
        Me.XtraScrollableControl29.Controls.Add(Me.cboTEChangeHeight)
        Me.XtraScrollableControl29.Controls.Add(Me.cboTEChangeFont)
        Me.XtraScrollableControl29.Controls.Add(Me._Label1_23)
        Me.XtraScrollableControl29.Controls.Add(Me.lblNull3)
        Me.XtraScrollableControl29.Controls.Add(Me.lblNull2)
        Me.XtraScrollableControl29.Controls.Add(Me.lblNull1)
        Me.XtraScrollableControl29.Controls.Add(Me.txtTEChangeRotation)
        Me.XtraScrollableControl29.Controls.Add(Me.LabelControl32)
        Me.XtraScrollableControl29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl29.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl29.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl29.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl29.Name = "XtraScrollableControl29"
        Me.XtraScrollableControl29.Size = New System.Drawing.Size(188, 245)
        Me.XtraScrollableControl29.TabIndex = 0
        '
        'cmdTEChangeApply
        '
        Me.cmdTEChangeApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdTEChangeApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTEChangeApply.Appearance.Options.UseBackColor = True
        Me.cmdTEChangeApply.Appearance.Options.UseFont = True
        Me.cmdTEChangeApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdTEChangeApply.ImageOptions.Image = CType(resources.GetObject("cmdTEChangeApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdTEChangeApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdTEChangeApply.Location = New System.Drawing.Point(58, 192)
        Me.cmdTEChangeApply.Name = "cmdTEChangeApply"
        Me.cmdTEChangeApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdTEChangeApply.TabIndex = 396
        Me.cmdTEChangeApply.Text = "Apply"
        '
        'cboTEColorEdit
        '
        Me.cboTEColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboTEColorEdit.Location = New System.Drawing.Point(17, 86)
        Me.cboTEColorEdit.Name = "cboTEColorEdit"
        Me.cboTEColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTEColorEdit.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
