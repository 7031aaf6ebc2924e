Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports CadEngineCameo
Imports DevExpress.XtraEditors
Imports DevExpress.Skins
Imports System.Drawing
Imports DevExpress.Utils.Menu


Partial Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSkirts))
        Dim SlideFadeTransition2 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        GroupControl51.Dock = DockStyle.Fill
        GroupControl51.Location = New System.Drawing.Point(0, 0)
        GroupControl51.Name = "GroupControl51"
        GroupControl51.Size = New System.Drawing.Size(755, 702)
        GroupControl51.TabIndex = 117
        webSummary.Dock = System.Windows.Forms.DockStyle.Fill
        webSummary.IsWebBrowserContextMenuEnabled = False
        webSummary.Location = New System.Drawing.Point(2, 29)
        webSummary.MinimumSize = New System.Drawing.Size(23, 20)
        webSummary.Name = "webSummary"
        webSummary.Size = New System.Drawing.Size(751, 671)
        webSummary.TabIndex = 1
        webPrint.Location = New System.Drawing.Point(1053, 61)
        webPrint.MinimumSize = New System.Drawing.Size(23, 20)
        webPrint.Name = "webPrint"
        webPrint.Size = New System.Drawing.Size(83, 48)
        webPrint.TabIndex = 116
        webPrint.Visible = False
        tabDefaults.Controls.Add(GroupControl17)
        tabDefaults.ImageOptions.Image = CType(resources.GetObject("tabDefaults.ImageOptions.Image"), Image)
        tabDefaults.Name = "tabDefaults"
        tabDefaults.Size = New System.Drawing.Size(755, 702)
        tabDefaults.Text = "Defaults"
        GroupControl17.Appearance.BackColor = System.Drawing.Color.White
        GroupControl17.Appearance.Options.UseBackColor = True
        GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl17.AppearanceCaption.Options.UseFont = True
        GroupControl17.Controls.Add(Me.webFitDefaults)
        GroupControl17.Dock = DockStyle.Fill
        GroupControl17.Location = New System.Drawing.Point(0, 0)
        GroupControl17.Name = "GroupControl17"
        GroupControl17.Size = New System.Drawing.Size(755, 702)
        GroupControl17.TabIndex = 10
        webFitDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        webFitDefaults.IsWebBrowserContextMenuEnabled = False
        webFitDefaults.Location = New System.Drawing.Point(2, 29)
        webFitDefaults.MinimumSize = New System.Drawing.Size(23, 20)
        webFitDefaults.Name = "webFitDefaults"
        webFitDefaults.Size = New System.Drawing.Size(751, 671)
        webFitDefaults.TabIndex = 3
        tabDimensions.Controls.Add(GroupControl20)
        tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), Image)
        tabDimensions.Name = "tabDimensions"
        tabDimensions.Size = New System.Drawing.Size(755, 702)
        tabDimensions.Text = "Dimensions"
        GroupControl20.Appearance.BackColor = System.Drawing.Color.White
        GroupControl20.Appearance.Options.UseBackColor = True
        GroupControl20.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl20.AppearanceCaption.Options.UseFont = True
        GroupControl20.Controls.Add(Me.webDimensions)
        GroupControl20.Dock = DockStyle.Fill
        GroupControl20.Location = New System.Drawing.Point(0, 0)
        GroupControl20.Name = "GroupControl20"
        GroupControl20.Size = New System.Drawing.Size(755, 702)
        GroupControl20.TabIndex = 10
        webDimensions.Dock = System.Windows.Forms.DockStyle.Fill
        webDimensions.IsWebBrowserContextMenuEnabled = False
        webDimensions.Location = New System.Drawing.Point(2, 29)
        webDimensions.MinimumSize = New System.Drawing.Size(23, 20)
        webDimensions.Name = "webDimensions"
        webDimensions.Size = New System.Drawing.Size(751, 671)
        webDimensions.TabIndex = 3
        XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl1.Appearance.Options.UseBackColor = True
        XtraScrollableControl1.Controls.Add(Me.tabAll)
        XtraScrollableControl1.Dock = DockStyle.Fill
        XtraScrollableControl1.Location = New System.Drawing.Point(766, 23)
        XtraScrollableControl1.Name = "XtraScrollableControl1"
        XtraScrollableControl1.Size = New System.Drawing.Size(867, 748)
        XtraScrollableControl1.TabIndex = 1
        tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tabAll.AppearancePage.Header.Options.UseFont = True
        tabAll.Dock = DockStyle.Fill
        tabAll.Location = New System.Drawing.Point(0, 0)
        tabAll.Name = "tabAll"
        tabAll.SelectedTabPage = Me.XtraTabPage1
        tabAll.Size = New System.Drawing.Size(867, 748)
        tabAll.TabIndex = 20
        tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage4, Me.XtraTabPage6, Me.XtraTabPage7})
        tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.True
        tabAll.Transition.TransitionType = SlideFadeTransition2
        XtraTabPage1.AutoScroll = True
        XtraTabPage1.Controls.Add(Me.GroupControl22)
        XtraTabPage1.Controls.Add(Me.optClosure15)
        XtraTabPage1.Controls.Add(Me.grpUClosure)
        XtraTabPage1.Controls.Add(Me.grpWaistFit)
        XtraTabPage1.Controls.Add(Me.GroupControl4)
        XtraTabPage1.Controls.Add(Me.GroupControl10)
        XtraTabPage1.Controls.Add(Me.GroupControl9)
        XtraTabPage1.Controls.Add(Me.GroupControl6)
        XtraTabPage1.Controls.Add(Me.GroupControl5)
        XtraTabPage1.Controls.Add(Me.GroupControl16)
        XtraTabPage1.Controls.Add(Me.GroupControl12)
        XtraTabPage1.Controls.Add(grpHemSweep)
        XtraTabPage1.Controls.Add(grpUYoke)
        XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), Image)
        XtraTabPage1.Name = "XtraTabPage1"
        XtraTabPage1.Size = New System.Drawing.Size(865, 702)
        XtraTabPage1.Text = "Style"
        GroupControl22.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        GroupControl22.Appearance.Options.UseFont = True
        GroupControl22.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl22.AppearanceCaption.Options.UseFont = True
        GroupControl22.Controls.Add(Me.lstMainStyles)
        GroupControl22.Location = New System.Drawing.Point(26, 14)
        GroupControl22.Name = "GroupControl22"
        GroupControl22.Size = New System.Drawing.Size(148, 480)
        GroupControl22.TabIndex = 364
        GroupControl22.Text = "Style"
        lstMainStyles.Appearance.BackColor = System.Drawing.Color.White
        lstMainStyles.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lstMainStyles.Appearance.Options.UseBackColor = True
        lstMainStyles.Appearance.Options.UseFont = True
        lstMainStyles.AppearanceHighlight.BackColor = System.Drawing.Color.Transparent
        lstMainStyles.AppearanceHighlight.Font = New System.Drawing.Font("Verdana", 8.25!)
        lstMainStyles.AppearanceHighlight.Options.UseBackColor = True
        lstMainStyles.AppearanceHighlight.Options.UseFont = True
        lstMainStyles.AppearanceSelected.BackColor = System.Drawing.Color.Transparent
        lstMainStyles.AppearanceSelected.Font = New System.Drawing.Font("Verdana", 8.25!)
        lstMainStyles.AppearanceSelected.Options.UseBackColor = True
        lstMainStyles.AppearanceSelected.Options.UseFont = True
        lstMainStyles.Dock = DockStyle.Fill
        lstMainStyles.ImageList = Me.imgStyles
        lstMainStyles.Location = New System.Drawing.Point(2, 29)
        lstMainStyles.Name = "lstMainStyles"
        lstMainStyles.Size = New System.Drawing.Size(144, 449)
        lstMainStyles.TabIndex = 361
        imgStyles.ImageStream = CType(resources.GetObject("imgStyles.ImageStream"), System.Windows.Forms.ImageListStreamer)
        imgStyles.TransparentColor = System.Drawing.Color.Transparent
        imgStyles.Images.SetKeyName(0, "b1.png")
        imgStyles.Images.SetKeyName(1, "b2.png")
        imgStyles.Images.SetKeyName(2, "b3.png")
        imgStyles.Images.SetKeyName(3, "b4.png")
        imgStyles.Images.SetKeyName(4, "b5.png")
        imgStyles.Images.SetKeyName(5, "b6.png")
        imgStyles.Images.SetKeyName(6, "b7.png")
        imgStyles.Images.SetKeyName(7, "b8.png")
        imgStyles.Images.SetKeyName(8, "b9.png")
        imgStyles.Images.SetKeyName(9, "b10.png")
        optClosure15.Enabled = False
        optClosure15.Location = New System.Drawing.Point(139, 620)
        optClosure15.Name = "optClosure15"
        optClosure15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure15.Properties.Appearance.Options.UseFont = True
        optClosure15.Properties.Caption = "Side Button"
        optClosure15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure15.Properties.RadioGroupIndex = 1
        optClosure15.Size = New System.Drawing.Size(103, 22)
        optClosure15.TabIndex = 36
        optClosure15.TabStop = False
        optClosure15.Tag = "15"
        optClosure15.Visible = False
        grpUClosure.Appearance.BackColor = System.Drawing.Color.White
        grpUClosure.Appearance.Options.UseBackColor = True
        grpUClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpUClosure.AppearanceCaption.Options.UseFont = True
        grpUClosure.Controls.Add(Me.XtraScrollableControl5)
        grpUClosure.Location = New System.Drawing.Point(188, 226)
        grpUClosure.Name = "grpUClosure"
        grpUClosure.Size = New System.Drawing.Size(132, 180)
        grpUClosure.TabIndex = 6
        grpUClosure.Text = "Closure"
        XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl5.Appearance.Options.UseBackColor = True
        XtraScrollableControl5.Controls.Add(Me.optClosure0)
        XtraScrollableControl5.Controls.Add(Me.optClosure16)
        XtraScrollableControl5.Controls.Add(Me.optClosure6)
        XtraScrollableControl5.Controls.Add(Me.optClosure1)
        XtraScrollableControl5.Controls.Add(Me.optClosure2)
        XtraScrollableControl5.Dock = DockStyle.Fill
        XtraScrollableControl5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl5.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl5.Name = "XtraScrollableControl5"
        XtraScrollableControl5.Size = New System.Drawing.Size(128, 149)
        XtraScrollableControl5.TabIndex = 0
        optClosure0.EditValue = True
        optClosure0.Location = New System.Drawing.Point(11, 4)
        optClosure0.Name = "optClosure0"
        optClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure0.Properties.Appearance.Options.UseFont = True
        optClosure0.Properties.Caption = "No Closure"
        optClosure0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure0.Properties.RadioGroupIndex = 1
        optClosure0.Size = New System.Drawing.Size(105, 25)
        optClosure0.TabIndex = 32
        optClosure0.Tag = "0"
        optClosure16.Location = New System.Drawing.Point(11, 107)
        optClosure16.Name = "optClosure16"
        optClosure16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure16.Properties.Appearance.Options.UseFont = True
        optClosure16.Properties.Caption = "Side Gusset"
        optClosure16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure16.Properties.RadioGroupIndex = 1
        optClosure16.Size = New System.Drawing.Size(103, 25)
        optClosure16.TabIndex = 36
        optClosure16.TabStop = False
        optClosure16.Tag = "16"
        optClosure6.Location = New System.Drawing.Point(11, 82)
        optClosure6.Name = "optClosure6"
        optClosure6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure6.Properties.Appearance.Options.UseFont = True
        optClosure6.Properties.Caption = "Side Zipper"
        optClosure6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure6.Properties.RadioGroupIndex = 1
        optClosure6.Size = New System.Drawing.Size(105, 25)
        optClosure6.TabIndex = 8
        optClosure6.TabStop = False
        optClosure6.Tag = "6"
        optClosure1.Location = New System.Drawing.Point(11, 32)
        optClosure1.Name = "optClosure1"
        optClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure1.Properties.Appearance.Options.UseFont = True
        optClosure1.Properties.Caption = "Back Zipper"
        optClosure1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure1.Properties.RadioGroupIndex = 1
        optClosure1.Size = New System.Drawing.Size(105, 25)
        optClosure1.TabIndex = 7
        optClosure1.TabStop = False
        optClosure1.Tag = "1"
        optClosure2.Location = New System.Drawing.Point(11, 57)
        optClosure2.Name = "optClosure2"
        optClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure2.Properties.Appearance.Options.UseFont = True
        optClosure2.Properties.Caption = "Front Zipper"
        optClosure2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure2.Properties.RadioGroupIndex = 1
        optClosure2.Size = New System.Drawing.Size(105, 25)
        optClosure2.TabIndex = 6
        optClosure2.TabStop = False
        optClosure2.Tag = "2"
        grpWaistFit.Appearance.BackColor = System.Drawing.Color.White
        grpWaistFit.Appearance.Options.UseBackColor = True
        grpWaistFit.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpWaistFit.AppearanceCaption.Options.UseFont = True
        grpWaistFit.Controls.Add(Me.XtraScrollableControl13)
        grpWaistFit.Controls.Add(Me.optWaist10)
        grpWaistFit.Location = New System.Drawing.Point(189, 418)
        grpWaistFit.Name = "grpWaistFit"
        grpWaistFit.Size = New System.Drawing.Size(131, 119)
        grpWaistFit.TabIndex = 26
        grpWaistFit.Text = "Waist Fit"
        XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl13.Appearance.Options.UseBackColor = True
        XtraScrollableControl13.Controls.Add(Me.optWaistFit3)
        XtraScrollableControl13.Controls.Add(Me.optWaistFit2)
        XtraScrollableControl13.Controls.Add(Me.optWaistFit1)
        XtraScrollableControl13.Dock = DockStyle.Fill
        XtraScrollableControl13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl13.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl13.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl13.Name = "XtraScrollableControl13"
        XtraScrollableControl13.Size = New System.Drawing.Size(127, 88)
        XtraScrollableControl13.TabIndex = 0
        optWaistFit3.Location = New System.Drawing.Point(10, 56)
        optWaistFit3.Name = "optWaistFit3"
        optWaistFit3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWaistFit3.Properties.Appearance.Options.UseFont = True
        optWaistFit3.Properties.Caption = "Unfitted"
        optWaistFit3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWaistFit3.Properties.RadioGroupIndex = 1
        optWaistFit3.Size = New System.Drawing.Size(105, 22)
        optWaistFit3.TabIndex = 6
        optWaistFit3.TabStop = False
        optWaistFit3.Tag = "3"
        optWaistFit2.Location = New System.Drawing.Point(10, 31)
        optWaistFit2.Name = "optWaistFit2"
        optWaistFit2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWaistFit2.Properties.Appearance.Options.UseFont = True
        optWaistFit2.Properties.Caption = "Semi-Fitted"
        optWaistFit2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWaistFit2.Properties.RadioGroupIndex = 1
        optWaistFit2.Size = New System.Drawing.Size(105, 22)
        optWaistFit2.TabIndex = 2
        optWaistFit2.TabStop = False
        optWaistFit2.Tag = "2"
        optWaistFit1.EditValue = True
        optWaistFit1.Location = New System.Drawing.Point(10, 6)
        optWaistFit1.Name = "optWaistFit1"
        optWaistFit1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWaistFit1.Properties.Appearance.Options.UseFont = True
        optWaistFit1.Properties.Caption = "Fitted"
        optWaistFit1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWaistFit1.Properties.RadioGroupIndex = 1
        optWaistFit1.Size = New System.Drawing.Size(105, 22)
        optWaistFit1.TabIndex = 1
        optWaistFit1.Tag = "1"
        optWaist10.Location = New System.Drawing.Point(21, 262)
        optWaist10.Name = "optWaist10"
        optWaist10.Properties.Caption = "Curved"
        optWaist10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWaist10.Properties.RadioGroupIndex = 1
        optWaist10.Size = New System.Drawing.Size(93, 20)
        optWaist10.TabIndex = 9
        optWaist10.TabStop = False
        optWaist10.Tag = "10"
        optWaist10.Visible = False
        GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        GroupControl4.Appearance.Options.UseBackColor = True
        GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl4.AppearanceCaption.Options.UseFont = True
        GroupControl4.Controls.Add(Me.optGores4)
        GroupControl4.Controls.Add(Me.XtraScrollableControl2)
        GroupControl4.Controls.Add(Me.optGores3)
        GroupControl4.Location = New System.Drawing.Point(625, 112)
        GroupControl4.Name = "GroupControl4"
        GroupControl4.Size = New System.Drawing.Size(117, 97)
        GroupControl4.TabIndex = 29
        GroupControl4.Text = "Num Gores"
        optGores4.Enabled = False
        optGores4.Location = New System.Drawing.Point(8, 135)
        optGores4.Name = "optGores4"
        optGores4.Properties.Caption = "12 Gore"
        optGores4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optGores4.Properties.RadioGroupIndex = 1
        optGores4.Size = New System.Drawing.Size(105, 20)
        optGores4.TabIndex = 7
        optGores4.TabStop = False
        optGores4.Tag = "4"
        optGores4.Visible = False
        XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl2.Appearance.Options.UseBackColor = True
        XtraScrollableControl2.Controls.Add(Me.optGores2)
        XtraScrollableControl2.Controls.Add(Me.optGores1)
        XtraScrollableControl2.Dock = DockStyle.Fill
        XtraScrollableControl2.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl2.Name = "XtraScrollableControl2"
        XtraScrollableControl2.Size = New System.Drawing.Size(113, 66)
        XtraScrollableControl2.TabIndex = 0
        optGores2.Enabled = False
        optGores2.Location = New System.Drawing.Point(10, 36)
        optGores2.Name = "optGores2"
        optGores2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optGores2.Properties.Appearance.Options.UseFont = True
        optGores2.Properties.Caption = "10 Gores"
        optGores2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optGores2.Properties.RadioGroupIndex = 1
        optGores2.Size = New System.Drawing.Size(86, 22)
        optGores2.TabIndex = 2
        optGores2.TabStop = False
        optGores2.Tag = "2"
        optGores1.EditValue = True
        optGores1.Enabled = False
        optGores1.Location = New System.Drawing.Point(10, 6)
        optGores1.Name = "optGores1"
        optGores1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optGores1.Properties.Appearance.Options.UseFont = True
        optGores1.Properties.Caption = "6 Gores"
        optGores1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optGores1.Properties.RadioGroupIndex = 1
        optGores1.Size = New System.Drawing.Size(86, 22)
        optGores1.TabIndex = 1
        optGores1.Tag = "1"
        optGores3.Enabled = False
        optGores3.Location = New System.Drawing.Point(8, 116)
        optGores3.Name = "optGores3"
        optGores3.Properties.Caption = "10 Gores"
        optGores3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optGores3.Properties.RadioGroupIndex = 1
        optGores3.Size = New System.Drawing.Size(105, 20)
        optGores3.TabIndex = 6
        optGores3.TabStop = False
        optGores3.Tag = "3"
        optGores3.Visible = False
        GroupControl10.Appearance.BackColor = System.Drawing.Color.White
        GroupControl10.Appearance.Options.UseBackColor = True
        GroupControl10.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl10.AppearanceCaption.Options.UseFont = True
        GroupControl10.Controls.Add(Me.XtraScrollableControl12)
        GroupControl10.Location = New System.Drawing.Point(478, 226)
        GroupControl10.Name = "GroupControl10"
        GroupControl10.Size = New System.Drawing.Size(131, 153)
        GroupControl10.TabIndex = 33
        GroupControl10.Text = "Flounce Style"
        XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl12.Appearance.Options.UseBackColor = True
        XtraScrollableControl12.Controls.Add(Me.optFlounce5)
        XtraScrollableControl12.Controls.Add(Me.optFlounce4)
        XtraScrollableControl12.Controls.Add(Me.optFlounce2)
        XtraScrollableControl12.Controls.Add(Me.optFlounce1)
        XtraScrollableControl12.Dock = DockStyle.Fill
        XtraScrollableControl12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl12.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl12.Name = "XtraScrollableControl12"
        XtraScrollableControl12.Size = New System.Drawing.Size(127, 122)
        XtraScrollableControl12.TabIndex = 0
        optFlounce5.Enabled = False
        optFlounce5.Location = New System.Drawing.Point(10, 85)
        optFlounce5.Name = "optFlounce5"
        optFlounce5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFlounce5.Properties.Appearance.Options.UseFont = True
        optFlounce5.Properties.Caption = "Petal"
        optFlounce5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFlounce5.Properties.RadioGroupIndex = 1
        optFlounce5.Size = New System.Drawing.Size(105, 22)
        optFlounce5.TabIndex = 7
        optFlounce5.TabStop = False
        optFlounce5.Tag = "5"
        optFlounce4.Enabled = False
        optFlounce4.Location = New System.Drawing.Point(10, 58)
        optFlounce4.Name = "optFlounce4"
        optFlounce4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFlounce4.Properties.Appearance.Options.UseFont = True
        optFlounce4.Properties.Caption = "Handkerchief"
        optFlounce4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFlounce4.Properties.RadioGroupIndex = 1
        optFlounce4.Size = New System.Drawing.Size(105, 22)
        optFlounce4.TabIndex = 7
        optFlounce4.TabStop = False
        optFlounce4.Tag = "4"
        optFlounce2.Enabled = False
        optFlounce2.Location = New System.Drawing.Point(10, 33)
        optFlounce2.Name = "optFlounce2"
        optFlounce2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFlounce2.Properties.Appearance.Options.UseFont = True
        optFlounce2.Properties.Caption = "Gathered"
        optFlounce2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFlounce2.Properties.RadioGroupIndex = 1
        optFlounce2.Size = New System.Drawing.Size(105, 22)
        optFlounce2.TabIndex = 2
        optFlounce2.TabStop = False
        optFlounce2.Tag = "2"
        optFlounce1.EditValue = True
        optFlounce1.Enabled = False
        optFlounce1.Location = New System.Drawing.Point(10, 8)
        optFlounce1.Name = "optFlounce1"
        optFlounce1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFlounce1.Properties.Appearance.Options.UseFont = True
        optFlounce1.Properties.Caption = "Circular"
        optFlounce1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFlounce1.Properties.RadioGroupIndex = 1
        optFlounce1.Size = New System.Drawing.Size(105, 22)
        optFlounce1.TabIndex = 1
        optFlounce1.Tag = "1"
        GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        GroupControl9.Appearance.Options.UseBackColor = True
        GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl9.AppearanceCaption.Options.UseFont = True
        GroupControl9.Controls.Add(Me.XtraScrollableControl9)
        GroupControl9.Location = New System.Drawing.Point(478, 14)
        GroupControl9.Name = "GroupControl9"
        GroupControl9.Size = New System.Drawing.Size(131, 195)
        GroupControl9.TabIndex = 32
        GroupControl9.Text = "Wrap Shape"
        XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl9.Appearance.Options.UseBackColor = True
        XtraScrollableControl9.Controls.Add(Me.optWrapShape6)
        XtraScrollableControl9.Controls.Add(Me.optWrapShape5)
        XtraScrollableControl9.Controls.Add(Me.optWrapShape4)
        XtraScrollableControl9.Controls.Add(Me.optWrapShape3)
        XtraScrollableControl9.Controls.Add(Me.optWrapShape2)
        XtraScrollableControl9.Controls.Add(Me.optWrapShape1)
        XtraScrollableControl9.Dock = DockStyle.Fill
        XtraScrollableControl9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl9.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl9.Name = "XtraScrollableControl9"
        XtraScrollableControl9.Size = New System.Drawing.Size(127, 164)
        XtraScrollableControl9.TabIndex = 0
        optWrapShape6.Enabled = False
        optWrapShape6.Location = New System.Drawing.Point(10, 133)
        optWrapShape6.Name = "optWrapShape6"
        optWrapShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWrapShape6.Properties.Appearance.Options.UseFont = True
        optWrapShape6.Properties.Caption = "Petal"
        optWrapShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWrapShape6.Properties.RadioGroupIndex = 1
        optWrapShape6.Size = New System.Drawing.Size(100, 22)
        optWrapShape6.TabIndex = 2
        optWrapShape6.TabStop = False
        optWrapShape6.Tag = "6"
        optWrapShape5.Enabled = False
        optWrapShape5.Location = New System.Drawing.Point(10, 108)
        optWrapShape5.Name = "optWrapShape5"
        optWrapShape5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWrapShape5.Properties.Appearance.Options.UseFont = True
        optWrapShape5.Properties.Caption = "Scalloped"
        optWrapShape5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWrapShape5.Properties.RadioGroupIndex = 1
        optWrapShape5.Size = New System.Drawing.Size(100, 22)
        optWrapShape5.TabIndex = 2
        optWrapShape5.TabStop = False
        optWrapShape5.Tag = "5"
        optWrapShape4.Enabled = False
        optWrapShape4.Location = New System.Drawing.Point(10, 83)
        optWrapShape4.Name = "optWrapShape4"
        optWrapShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWrapShape4.Properties.Appearance.Options.UseFont = True
        optWrapShape4.Properties.Caption = "Curved"
        optWrapShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWrapShape4.Properties.RadioGroupIndex = 1
        optWrapShape4.Size = New System.Drawing.Size(100, 22)
        optWrapShape4.TabIndex = 2
        optWrapShape4.TabStop = False
        optWrapShape4.Tag = "4"
        optWrapShape3.Enabled = False
        optWrapShape3.Location = New System.Drawing.Point(10, 58)
        optWrapShape3.Name = "optWrapShape3"
        optWrapShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWrapShape3.Properties.Appearance.Options.UseFont = True
        optWrapShape3.Properties.Caption = "Rounded"
        optWrapShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWrapShape3.Properties.RadioGroupIndex = 1
        optWrapShape3.Size = New System.Drawing.Size(100, 22)
        optWrapShape3.TabIndex = 2
        optWrapShape3.TabStop = False
        optWrapShape3.Tag = "3"
        optWrapShape2.Enabled = False
        optWrapShape2.Location = New System.Drawing.Point(10, 33)
        optWrapShape2.Name = "optWrapShape2"
        optWrapShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWrapShape2.Properties.Appearance.Options.UseFont = True
        optWrapShape2.Properties.Caption = "Diagonal"
        optWrapShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWrapShape2.Properties.RadioGroupIndex = 1
        optWrapShape2.Size = New System.Drawing.Size(100, 22)
        optWrapShape2.TabIndex = 1
        optWrapShape2.TabStop = False
        optWrapShape2.Tag = "2"
        optWrapShape1.EditValue = True
        optWrapShape1.Enabled = False
        optWrapShape1.Location = New System.Drawing.Point(10, 8)
        optWrapShape1.Name = "optWrapShape1"
        optWrapShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWrapShape1.Properties.Appearance.Options.UseFont = True
        optWrapShape1.Properties.Caption = "Straight"
        optWrapShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWrapShape1.Properties.RadioGroupIndex = 1
        optWrapShape1.Size = New System.Drawing.Size(100, 22)
        optWrapShape1.TabIndex = 0
        optWrapShape1.Tag = "1"
        GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        GroupControl6.Appearance.Options.UseBackColor = True
        GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl6.AppearanceCaption.Options.UseFont = True
        GroupControl6.Controls.Add(Me.XtraScrollableControl4)
        GroupControl6.Location = New System.Drawing.Point(625, 17)
        GroupControl6.Name = "GroupControl6"
        GroupControl6.Size = New System.Drawing.Size(117, 84)
        GroupControl6.TabIndex = 31
        GroupControl6.Text = "Inset Hem"
        XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl4.Appearance.Options.UseBackColor = True
        XtraScrollableControl4.Controls.Add(Me.optInsetPleats2)
        XtraScrollableControl4.Controls.Add(Me.optInsetPleats1)
        XtraScrollableControl4.Dock = DockStyle.Fill
        XtraScrollableControl4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl4.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl4.Name = "XtraScrollableControl4"
        XtraScrollableControl4.Size = New System.Drawing.Size(113, 53)
        XtraScrollableControl4.TabIndex = 0
        optInsetPleats2.Enabled = False
        optInsetPleats2.Location = New System.Drawing.Point(10, 31)
        optInsetPleats2.Name = "optInsetPleats2"
        optInsetPleats2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optInsetPleats2.Properties.Appearance.Options.UseFont = True
        optInsetPleats2.Properties.Caption = "Back Panel"
        optInsetPleats2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optInsetPleats2.Properties.RadioGroupIndex = 1
        optInsetPleats2.Size = New System.Drawing.Size(100, 22)
        optInsetPleats2.TabIndex = 2
        optInsetPleats2.TabStop = False
        optInsetPleats2.Tag = "2"
        optInsetPleats1.EditValue = True
        optInsetPleats1.Enabled = False
        optInsetPleats1.Location = New System.Drawing.Point(10, 6)
        optInsetPleats1.Name = "optInsetPleats1"
        optInsetPleats1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optInsetPleats1.Properties.Appearance.Options.UseFont = True
        optInsetPleats1.Properties.Caption = "Side Panel"
        optInsetPleats1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optInsetPleats1.Properties.RadioGroupIndex = 1
        optInsetPleats1.Size = New System.Drawing.Size(100, 22)
        optInsetPleats1.TabIndex = 1
        optInsetPleats1.Tag = "1"
        GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        GroupControl5.Appearance.Options.UseBackColor = True
        GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl5.AppearanceCaption.Options.UseFont = True
        GroupControl5.Controls.Add(Me.XtraScrollableControl3)
        GroupControl5.Location = New System.Drawing.Point(625, 226)
        GroupControl5.Name = "GroupControl5"
        GroupControl5.Size = New System.Drawing.Size(117, 117)
        GroupControl5.TabIndex = 30
        GroupControl5.Text = "Num Tiers"
        XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl3.Appearance.Options.UseBackColor = True
        XtraScrollableControl3.Controls.Add(Me.optTiers3)
        XtraScrollableControl3.Controls.Add(Me.optTiers2)
        XtraScrollableControl3.Controls.Add(Me.optTiers1)
        XtraScrollableControl3.Dock = DockStyle.Fill
        XtraScrollableControl3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl3.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl3.Name = "XtraScrollableControl3"
        XtraScrollableControl3.Size = New System.Drawing.Size(113, 86)
        XtraScrollableControl3.TabIndex = 0
        optTiers3.Enabled = False
        optTiers3.Location = New System.Drawing.Point(10, 58)
        optTiers3.Name = "optTiers3"
        optTiers3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTiers3.Properties.Appearance.Options.UseFont = True
        optTiers3.Properties.Caption = "5 Tiers"
        optTiers3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optTiers3.Properties.RadioGroupIndex = 1
        optTiers3.Size = New System.Drawing.Size(86, 22)
        optTiers3.TabIndex = 6
        optTiers3.TabStop = False
        optTiers3.Tag = "3"
        optTiers2.Enabled = False
        optTiers2.Location = New System.Drawing.Point(10, 33)
        optTiers2.Name = "optTiers2"
        optTiers2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTiers2.Properties.Appearance.Options.UseFont = True
        optTiers2.Properties.Caption = "4 Tiers"
        optTiers2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optTiers2.Properties.RadioGroupIndex = 1
        optTiers2.Size = New System.Drawing.Size(86, 22)
        optTiers2.TabIndex = 2
        optTiers2.TabStop = False
        optTiers2.Tag = "2"
        optTiers1.EditValue = True
        optTiers1.Enabled = False
    End Sub

End Class
