<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLayoutDetails
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLayoutDetails))
        Me.tvStyles = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbGarmentType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblSpreadType = New System.Windows.Forms.Label()
        Me.lblSelvage1 = New System.Windows.Forms.Label()
        Me.lblUnits1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblSelvage0 = New System.Windows.Forms.Label()
        Me.lblUnits0 = New System.Windows.Forms.Label()
        Me.lblBottom = New System.Windows.Forms.Label()
        Me.lblTop = New System.Windows.Forms.Label()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.lblLength = New System.Windows.Forms.Label()
        Me.grpFabricDesc = New DevExpress.XtraEditors.GroupControl()
        Me.txtFabrics = New System.Windows.Forms.TextBox()
        Me.grpSwatch = New DevExpress.XtraEditors.GroupControl()
        Me.picSwatch = New System.Windows.Forms.PictureBox()
        Me.CD1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblLengthYds = New System.Windows.Forms.Label()
        Me.lblUnits2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtLayoutName = New FocusedTextBox.FocusedTextBox()
        Me.btnClearSwatch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpenSwatch = New DevExpress.XtraEditors.SimpleButton()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        CType(Me.cmbGarmentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFabricDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFabricDesc.SuspendLayout()
        CType(Me.grpSwatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSwatch.SuspendLayout()
        CType(Me.picSwatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tvStyles
        '
        Me.tvStyles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvStyles.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvStyles.ImageIndex = 0
        Me.tvStyles.ImageList = Me.ImageList1
        Me.tvStyles.Location = New System.Drawing.Point(2, 22)
        Me.tvStyles.Name = "tvStyles"
        Me.tvStyles.SelectedImageIndex = 0
        Me.tvStyles.Size = New System.Drawing.Size(281, 441)
        Me.tvStyles.TabIndex = 329
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Color1.png")
        Me.ImageList1.Images.SetKeyName(1, "Color2.png")
        Me.ImageList1.Images.SetKeyName(2, "Color3.png")
        Me.ImageList1.Images.SetKeyName(3, "Color4.png")
        Me.ImageList1.Images.SetKeyName(4, "Color5.png")
        Me.ImageList1.Images.SetKeyName(5, "Color6.png")
        Me.ImageList1.Images.SetKeyName(6, "Color7.png")
        Me.ImageList1.Images.SetKeyName(7, "Color8.png")
        Me.ImageList1.Images.SetKeyName(8, "Color9.png")
        Me.ImageList1.Images.SetKeyName(9, "Color10.png")
        Me.ImageList1.Images.SetKeyName(10, "Color11.png")
        Me.ImageList1.Images.SetKeyName(11, "Color12.png")
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(8, 125)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(96, 13)
        Me.LabelControl1.TabIndex = 331
        Me.LabelControl1.Text = "Garment Type:"
        '
        'cmbGarmentType
        '
        Me.cmbGarmentType.Location = New System.Drawing.Point(9, 147)
        Me.cmbGarmentType.Name = "cmbGarmentType"
        Me.cmbGarmentType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGarmentType.Properties.Appearance.Options.UseFont = True
        Me.cmbGarmentType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGarmentType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbGarmentType.Size = New System.Drawing.Size(285, 20)
        Me.cmbGarmentType.TabIndex = 330
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(147, 68)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 118
        Me.Label10.Text = "Bottom:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(11, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 118
        Me.Label1.Text = "Length:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(147, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 13)
        Me.Label9.TabIndex = 118
        Me.Label9.Text = "Selvages"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(11, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 13)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Fabric Dimensions"
        '
        'lblSpreadType
        '
        Me.lblSpreadType.AutoSize = True
        Me.lblSpreadType.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpreadType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSpreadType.Location = New System.Drawing.Point(147, 97)
        Me.lblSpreadType.Name = "lblSpreadType"
        Me.lblSpreadType.Size = New System.Drawing.Size(88, 13)
        Me.lblSpreadType.TabIndex = 118
        Me.lblSpreadType.Text = "Spread Type: "
        '
        'lblSelvage1
        '
        Me.lblSelvage1.AutoSize = True
        Me.lblSelvage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelvage1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSelvage1.Location = New System.Drawing.Point(254, 68)
        Me.lblSelvage1.Name = "lblSelvage1"
        Me.lblSelvage1.Size = New System.Drawing.Size(23, 13)
        Me.lblSelvage1.TabIndex = 118
        Me.lblSelvage1.Text = "ins"
        '
        'lblUnits1
        '
        Me.lblUnits1.AutoSize = True
        Me.lblUnits1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnits1.Location = New System.Drawing.Point(112, 68)
        Me.lblUnits1.Name = "lblUnits1"
        Me.lblUnits1.Size = New System.Drawing.Size(23, 13)
        Me.lblUnits1.TabIndex = 118
        Me.lblUnits1.Text = "ins"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(147, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 118
        Me.Label6.Text = "Top:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(11, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 118
        Me.Label5.Text = "Width:"
        '
        'lblSelvage0
        '
        Me.lblSelvage0.AutoSize = True
        Me.lblSelvage0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelvage0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSelvage0.Location = New System.Drawing.Point(254, 38)
        Me.lblSelvage0.Name = "lblSelvage0"
        Me.lblSelvage0.Size = New System.Drawing.Size(23, 13)
        Me.lblSelvage0.TabIndex = 118
        Me.lblSelvage0.Text = "ins"
        '
        'lblUnits0
        '
        Me.lblUnits0.AutoSize = True
        Me.lblUnits0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnits0.Location = New System.Drawing.Point(112, 38)
        Me.lblUnits0.Name = "lblUnits0"
        Me.lblUnits0.Size = New System.Drawing.Size(23, 13)
        Me.lblUnits0.TabIndex = 118
        Me.lblUnits0.Text = "ins"
        '
        'lblBottom
        '
        Me.lblBottom.BackColor = System.Drawing.Color.Ivory
        Me.lblBottom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBottom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBottom.Location = New System.Drawing.Point(201, 70)
        Me.lblBottom.Name = "lblBottom"
        Me.lblBottom.Size = New System.Drawing.Size(47, 21)
        Me.lblBottom.TabIndex = 336
        Me.lblBottom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTop
        '
        Me.lblTop.BackColor = System.Drawing.Color.Ivory
        Me.lblTop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTop.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTop.Location = New System.Drawing.Point(201, 40)
        Me.lblTop.Name = "lblTop"
        Me.lblTop.Size = New System.Drawing.Size(47, 21)
        Me.lblTop.TabIndex = 337
        Me.lblTop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWidth
        '
        Me.lblWidth.BackColor = System.Drawing.Color.Ivory
        Me.lblWidth.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWidth.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWidth.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblWidth.Location = New System.Drawing.Point(61, 37)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(47, 21)
        Me.lblWidth.TabIndex = 338
        Me.lblWidth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLength
        '
        Me.lblLength.BackColor = System.Drawing.Color.Ivory
        Me.lblLength.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLength.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLength.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLength.Location = New System.Drawing.Point(61, 65)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.Size = New System.Drawing.Size(47, 21)
        Me.lblLength.TabIndex = 339
        Me.lblLength.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpFabricDesc
        '
        Me.grpFabricDesc.Appearance.BackColor = System.Drawing.Color.White
        Me.grpFabricDesc.Appearance.Options.UseBackColor = True
        Me.grpFabricDesc.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFabricDesc.AppearanceCaption.Options.UseFont = True
        Me.grpFabricDesc.Controls.Add(Me.txtFabrics)
        Me.grpFabricDesc.Location = New System.Drawing.Point(632, 125)
        Me.grpFabricDesc.Name = "grpFabricDesc"
        Me.grpFabricDesc.Size = New System.Drawing.Size(195, 158)
        Me.grpFabricDesc.TabIndex = 340
        Me.grpFabricDesc.Text = "Fabric Description"
        '
        'txtFabrics
        '
        Me.txtFabrics.BackColor = System.Drawing.Color.White
        Me.txtFabrics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFabrics.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFabrics.Location = New System.Drawing.Point(2, 22)
        Me.txtFabrics.Multiline = True
        Me.txtFabrics.Name = "txtFabrics"
        Me.txtFabrics.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFabrics.Size = New System.Drawing.Size(191, 134)
        Me.txtFabrics.TabIndex = 2
        '
        'grpSwatch
        '
        Me.grpSwatch.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSwatch.Appearance.BackColor2 = System.Drawing.Color.White
        Me.grpSwatch.Appearance.Options.UseBackColor = True
        Me.grpSwatch.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSwatch.AppearanceCaption.Options.UseFont = True
        Me.grpSwatch.Controls.Add(Me.picSwatch)
        Me.grpSwatch.Location = New System.Drawing.Point(318, 334)
        Me.grpSwatch.Name = "grpSwatch"
        Me.grpSwatch.Size = New System.Drawing.Size(299, 313)
        Me.grpSwatch.TabIndex = 341
        Me.grpSwatch.Text = "Swatch"
        '
        'picSwatch
        '
        Me.picSwatch.BackColor = System.Drawing.Color.White
        Me.picSwatch.Location = New System.Drawing.Point(12, 33)
        Me.picSwatch.Name = "picSwatch"
        Me.picSwatch.Size = New System.Drawing.Size(277, 269)
        Me.picSwatch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picSwatch.TabIndex = 107
        Me.picSwatch.TabStop = False
        '
        'CD1
        '
        Me.CD1.FileName = "CD1"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.tvStyles)
        Me.GroupControl1.Location = New System.Drawing.Point(9, 182)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(285, 465)
        Me.GroupControl1.TabIndex = 362
        Me.GroupControl1.Text = "Styles with Layouts"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl2.Location = New System.Drawing.Point(318, 125)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(299, 158)
        Me.GroupControl2.TabIndex = 367
        Me.GroupControl2.Text = "Layout Details"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.lblLengthYds)
        Me.XtraScrollableControl1.Controls.Add(Me.lblUnits2)
        Me.XtraScrollableControl1.Controls.Add(Me.Label8)
        Me.XtraScrollableControl1.Controls.Add(Me.lblUnits0)
        Me.XtraScrollableControl1.Controls.Add(Me.lblSelvage0)
        Me.XtraScrollableControl1.Controls.Add(Me.Label5)
        Me.XtraScrollableControl1.Controls.Add(Me.Label6)
        Me.XtraScrollableControl1.Controls.Add(Me.lblLength)
        Me.XtraScrollableControl1.Controls.Add(Me.lblUnits1)
        Me.XtraScrollableControl1.Controls.Add(Me.lblWidth)
        Me.XtraScrollableControl1.Controls.Add(Me.lblSelvage1)
        Me.XtraScrollableControl1.Controls.Add(Me.lblTop)
        Me.XtraScrollableControl1.Controls.Add(Me.lblSpreadType)
        Me.XtraScrollableControl1.Controls.Add(Me.lblBottom)
        Me.XtraScrollableControl1.Controls.Add(Me.Label2)
        Me.XtraScrollableControl1.Controls.Add(Me.Label10)
        Me.XtraScrollableControl1.Controls.Add(Me.Label9)
        Me.XtraScrollableControl1.Controls.Add(Me.Label1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(295, 134)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'lblLengthYds
        '
        Me.lblLengthYds.BackColor = System.Drawing.Color.Ivory
        Me.lblLengthYds.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLengthYds.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLengthYds.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLengthYds.Location = New System.Drawing.Point(61, 94)
        Me.lblLengthYds.Name = "lblLengthYds"
        Me.lblLengthYds.Size = New System.Drawing.Size(47, 21)
        Me.lblLengthYds.TabIndex = 342
        Me.lblLengthYds.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnits2
        '
        Me.lblUnits2.AutoSize = True
        Me.lblUnits2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnits2.Location = New System.Drawing.Point(112, 97)
        Me.lblUnits2.Name = "lblUnits2"
        Me.lblUnits2.Size = New System.Drawing.Size(27, 13)
        Me.lblUnits2.TabIndex = 341
        Me.lblUnits2.Text = "yds"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(11, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 13)
        Me.Label8.TabIndex = 340
        Me.Label8.Text = "Length:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(5, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 13)
        Me.Label3.TabIndex = 373
        Me.Label3.Text = "Layout Name:"
        Me.Label3.Visible = False
        '
        'txtLayoutName
        '
        Me.txtLayoutName.CharacterOnly = True
        Me.txtLayoutName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLayoutName.EnterKey = True
        Me.txtLayoutName.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtLayoutName.ForeColor = System.Drawing.Color.Black
        Me.txtLayoutName.Location = New System.Drawing.Point(8, 85)
        Me.txtLayoutName.Mandatory = False
        Me.txtLayoutName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLayoutName.MaxLength = 100
        Me.txtLayoutName.Name = "txtLayoutName"
        Me.txtLayoutName.NumericOnly = False
        Me.txtLayoutName.ReadOnly = True
        Me.txtLayoutName.ReplaceApostrophe = False
        Me.txtLayoutName.ReplaceChar = True
        Me.txtLayoutName.Size = New System.Drawing.Size(284, 21)
        Me.txtLayoutName.TabIndex = 372
        Me.txtLayoutName.Visible = False
        '
        'btnClearSwatch
        '
        Me.btnClearSwatch.Appearance.BackColor = System.Drawing.Color.White
        Me.btnClearSwatch.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearSwatch.Appearance.Options.UseBackColor = True
        Me.btnClearSwatch.Appearance.Options.UseFont = True
        Me.btnClearSwatch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClearSwatch.Enabled = False
        Me.btnClearSwatch.ImageOptions.Image = CType(resources.GetObject("btnClearSwatch.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClearSwatch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClearSwatch.Location = New System.Drawing.Point(577, 296)
        Me.btnClearSwatch.Name = "btnClearSwatch"
        Me.btnClearSwatch.Size = New System.Drawing.Size(32, 32)
        Me.btnClearSwatch.TabIndex = 382
        Me.btnClearSwatch.Tag = "4"
        Me.btnClearSwatch.ToolTip = "Clear Swatch"
        '
        'btnOpenSwatch
        '
        Me.btnOpenSwatch.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpenSwatch.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenSwatch.Appearance.Options.UseBackColor = True
        Me.btnOpenSwatch.Appearance.Options.UseFont = True
        Me.btnOpenSwatch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpenSwatch.Enabled = False
        Me.btnOpenSwatch.ImageOptions.Image = CType(resources.GetObject("btnOpenSwatch.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpenSwatch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOpenSwatch.Location = New System.Drawing.Point(539, 296)
        Me.btnOpenSwatch.Name = "btnOpenSwatch"
        Me.btnOpenSwatch.Size = New System.Drawing.Size(32, 32)
        Me.btnOpenSwatch.TabIndex = 381
        Me.btnOpenSwatch.Tag = "4"
        Me.btnOpenSwatch.ToolTip = "Open Swatch"
        '
        'barTools
        '
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce"))})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnDone, Me.btnSave, Me.btnHelp, Me.lblScreen, Me.btnDelete})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDelete, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Layout Details"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save"
        Me.btnSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnSave.Id = 12
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSave.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Tag = ""
        '
        'btnDelete
        '
        Me.btnDelete.Caption = "Delete"
        Me.btnDelete.Id = 20
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDelete.Name = "btnDelete"
        '
        'btnDone
        '
        Me.btnDone.Caption = "Done"
        Me.btnDone.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDone.Id = 8
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDone.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Tag = ""
        '
        'btnHelp
        '
        Me.btnHelp.Caption = "Help"
        Me.btnHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnHelp.Id = 13
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Tag = ""
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(875, 49)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 668)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(875, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 49)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 619)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(875, 49)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 619)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblSepHorz.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSepHorz.Location = New System.Drawing.Point(0, 49)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(875, 2)
        Me.lblSepHorz.TabIndex = 385
        '
        'frmLayoutDetails
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(875, 668)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSepHorz)
        Me.Controls.Add(Me.btnClearSwatch)
        Me.Controls.Add(Me.btnOpenSwatch)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtLayoutName)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.grpFabricDesc)
        Me.Controls.Add(Me.grpSwatch)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.cmbGarmentType)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmLayoutDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PatternMaster v7 Layout Details"
        CType(Me.cmbGarmentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFabricDesc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFabricDesc.ResumeLayout(False)
        Me.grpFabricDesc.PerformLayout()
        CType(Me.grpSwatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSwatch.ResumeLayout(False)
        CType(Me.picSwatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tvStyles As TreeView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbGarmentType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label10 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblSpreadType As Label
    Friend WithEvents lblSelvage1 As Label
    Friend WithEvents lblUnits1 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblSelvage0 As Label
    Friend WithEvents lblUnits0 As Label
    Friend WithEvents lblBottom As Label
    Friend WithEvents lblTop As Label
    Friend WithEvents lblWidth As Label
    Friend WithEvents lblLength As Label
    Friend WithEvents grpFabricDesc As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtFabrics As TextBox
    Friend WithEvents grpSwatch As DevExpress.XtraEditors.GroupControl
    Friend WithEvents picSwatch As PictureBox
    Friend WithEvents CD1 As OpenFileDialog
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label3 As Label
    Friend WithEvents txtLayoutName As FocusedTextBox.FocusedTextBox
    Friend WithEvents btnClearSwatch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpenSwatch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents lblLengthYds As Label
    Friend WithEvents lblUnits2 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
End Class
