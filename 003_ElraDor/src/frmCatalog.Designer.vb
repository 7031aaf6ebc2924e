Partial Public Class frmCatalog
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCatalog))
        Me.chkExpand = New DevExpress.XtraEditors.CheckEdit()
        Me.chkStyleActive = New DevExpress.XtraEditors.CheckEdit()
        Me.chkShowAllStyles = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDifficulty = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.cmbBodyShape = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.tabCatalog = New DevExpress.XtraTab.XtraTabPage()
        Me.webCatalog = New System.Windows.Forms.WebBrowser()
        Me.tabSummary = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl7 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.grpSummary = New DevExpress.XtraEditors.GroupControl()
        Me.webOpenSummary = New System.Windows.Forms.WebBrowser()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.CAD3 = New CADEngine.NET.CADControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.CAD2 = New CADEngine.NET.CADControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tabGuideSheet = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.webGuideSheet = New System.Windows.Forms.WebBrowser()
        Me.tabPhotos = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnSave3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpen2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpen1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear0 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpen0 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.picFront = New System.Windows.Forms.PictureBox()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.picSide = New System.Windows.Forms.PictureBox()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.picBack = New System.Windows.Forms.PictureBox()
        Me.tabNotes = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnHome = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.btnUpdate = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrintGuideSheet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrintYardage = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReprint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReport = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPE = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYC = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.txtStyleDescription = New FocusedTextBox.FocusedTextBox()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.txtNotes = New FocusedTextBox.FocusedTextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.picStylePicFront = New System.Windows.Forms.PictureBox()
        Me.picStylePicBack = New System.Windows.Forms.PictureBox()
        Me.tabYardage = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl8 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.grpFabricDesc = New DevExpress.XtraEditors.GroupControl()
        Me.txtFabrics = New FocusedTextBox.FocusedTextBox()
        Me.btnSaveLayout = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZoomWin = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClearSwatch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZoomAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpenSwatch = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbLayouts = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grpLayoutDetails = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl9 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblLengthYds = New System.Windows.Forms.Label()
        Me.lblUnits2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblBottom = New System.Windows.Forms.Label()
        Me.lblUnits0 = New System.Windows.Forms.Label()
        Me.lblUnits1 = New System.Windows.Forms.Label()
        Me.lblSelvage1 = New System.Windows.Forms.Label()
        Me.lblLength = New System.Windows.Forms.Label()
        Me.lblTop = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblSelvage0 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblSpreadType = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpLayoutPic = New DevExpress.XtraEditors.GroupControl()
        Me.CADLayout = New CADEngine.NET.CADControl()
        Me.grpSwatch = New DevExpress.XtraEditors.GroupControl()
        Me.picSwatch = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tabYardageSummary = New DevExpress.XtraTab.XtraTabPage()
        Me.webYardage = New System.Windows.Forms.WebBrowser()
        Me.lblChart = New DevExpress.XtraEditors.LabelControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.navbarGarments = New DevExpress.XtraNavBar.NavBarControl()
        Me.barSlopers = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barBlouses = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barDresses = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barJumpsuits = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barPants = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barSkirts = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barAccessory = New DevExpress.XtraNavBar.NavBarGroup()
        Me.ImageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.CD1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.chkExpand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStyleActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowAllStyles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDifficulty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBodyShape.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAll.SuspendLayout()
        Me.tabCatalog.SuspendLayout()
        Me.tabSummary.SuspendLayout()
        Me.XtraScrollableControl7.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.grpSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSummary.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.tabGuideSheet.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        Me.tabPhotos.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.picFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.picSide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabNotes.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl10.SuspendLayout()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabYardage.SuspendLayout()
        Me.XtraScrollableControl8.SuspendLayout()
        CType(Me.grpFabricDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFabricDesc.SuspendLayout()
        CType(Me.cmbLayouts.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLayoutDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLayoutDetails.SuspendLayout()
        Me.XtraScrollableControl9.SuspendLayout()
        CType(Me.grpLayoutPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLayoutPic.SuspendLayout()
        CType(Me.grpSwatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSwatch.SuspendLayout()
        CType(Me.picSwatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabYardageSummary.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.navbarGarments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkExpand
        '
        Me.chkExpand.Location = New System.Drawing.Point(16, 14)
        Me.chkExpand.Name = "chkExpand"
        Me.chkExpand.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExpand.Properties.Appearance.Options.UseFont = True
        Me.chkExpand.Properties.Caption = "Expand all garment categories"
        Me.chkExpand.Size = New System.Drawing.Size(321, 27)
        Me.chkExpand.TabIndex = 292
        Me.chkExpand.TabStop = False
        Me.chkExpand.Tag = "6"
        '
        'chkStyleActive
        '
        Me.chkStyleActive.EditValue = True
        Me.chkStyleActive.Location = New System.Drawing.Point(16, 8)
        Me.chkStyleActive.Name = "chkStyleActive"
        Me.chkStyleActive.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStyleActive.Properties.Appearance.Options.UseFont = True
        Me.chkStyleActive.Properties.Caption = "Style is Active"
        Me.chkStyleActive.Size = New System.Drawing.Size(162, 29)
        Me.chkStyleActive.TabIndex = 102
        '
        'chkShowAllStyles
        '
        Me.chkShowAllStyles.Location = New System.Drawing.Point(16, 49)
        Me.chkShowAllStyles.Name = "chkShowAllStyles"
        Me.chkShowAllStyles.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowAllStyles.Properties.Appearance.Options.UseFont = True
        Me.chkShowAllStyles.Properties.Caption = "Show all styles"
        Me.chkShowAllStyles.Size = New System.Drawing.Size(194, 27)
        Me.chkShowAllStyles.TabIndex = 103
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(143, 540)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(91, 17)
        Me.LabelControl2.TabIndex = 59
        Me.LabelControl2.Text = "Body Shape:"
        Me.LabelControl2.Visible = False
        '
        'cmbDifficulty
        '
        Me.cmbDifficulty.Location = New System.Drawing.Point(252, 563)
        Me.cmbDifficulty.Name = "cmbDifficulty"
        Me.cmbDifficulty.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDifficulty.Properties.Appearance.Options.UseFont = True
        Me.cmbDifficulty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDifficulty.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("All", CType(0, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Super Easy", CType(1, Object), 10), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Easy", CType(2, Object), 8), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Medium", CType(3, Object), 7), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Difficult", CType(4, Object), 9), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Advanced", CType(5, Object), 11)})
        Me.cmbDifficulty.Size = New System.Drawing.Size(149, 24)
        Me.cmbDifficulty.TabIndex = 113
        Me.cmbDifficulty.Visible = False
        '
        'cmbBodyShape
        '
        Me.cmbBodyShape.Location = New System.Drawing.Point(252, 537)
        Me.cmbBodyShape.Name = "cmbBodyShape"
        Me.cmbBodyShape.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBodyShape.Properties.Appearance.Options.UseFont = True
        Me.cmbBodyShape.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBodyShape.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("All", CType(0, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Balanced", CType(1, Object), 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Diamond", CType(2, Object), 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Inverted Triangle", CType(3, Object), 4), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Rectangle", CType(4, Object), 5), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Triangle", CType(5, Object), 6)})
        Me.cmbBodyShape.Size = New System.Drawing.Size(149, 24)
        Me.cmbBodyShape.TabIndex = 113
        Me.cmbBodyShape.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(141, 566)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(106, 17)
        Me.LabelControl4.TabIndex = 108
        Me.LabelControl4.Text = "Difficulty Level:"
        Me.LabelControl4.Visible = False
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(1063, 78)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(567, 159)
        Me.XtraScrollableControl2.TabIndex = 50
        '
        'tabAll
        '
        Me.tabAll.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.Appearance.Options.UseFont = True
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabAll.Location = New System.Drawing.Point(359, 23)
        Me.tabAll.Name = "tabAll"
        Me.TableLayoutPanel1.SetRowSpan(Me.tabAll, 2)
        Me.tabAll.SelectedTabPage = Me.tabCatalog
        Me.tabAll.Size = New System.Drawing.Size(1125, 617)
        Me.tabAll.TabIndex = 149
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabCatalog, Me.tabSummary, Me.tabGuideSheet, Me.tabPhotos, Me.tabNotes, Me.tabYardage, Me.tabYardageSummary})
        Me.tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabAll.Transition.TransitionType = SlideFadeTransition1
        '
        'tabCatalog
        '
        Me.tabCatalog.Controls.Add(Me.webCatalog)
        Me.tabCatalog.Name = "tabCatalog"
        Me.tabCatalog.Size = New System.Drawing.Size(1123, 578)
        Me.tabCatalog.Text = "View Catalog"
        '
        'webCatalog
        '
        Me.webCatalog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webCatalog.IsWebBrowserContextMenuEnabled = False
        Me.webCatalog.Location = New System.Drawing.Point(0, 0)
        Me.webCatalog.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webCatalog.Name = "webCatalog"
        Me.webCatalog.Size = New System.Drawing.Size(1123, 578)
        Me.webCatalog.TabIndex = 1
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.XtraScrollableControl7)
        Me.tabSummary.Controls.Add(Me.XtraScrollableControl2)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(1114, 561)
        Me.tabSummary.Text = "Style Summary"
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Controls.Add(Me.TableLayoutPanel2)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(1114, 561)
        Me.XtraScrollableControl7.TabIndex = 51
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 69.40726!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.59273!))
        Me.TableLayoutPanel2.Controls.Add(Me.grpSummary, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl4, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.XtraScrollableControl1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1114, 561)
        Me.TableLayoutPanel2.TabIndex = 119
        '
        'grpSummary
        '
        Me.grpSummary.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSummary.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSummary.Appearance.Options.UseBackColor = True
        Me.grpSummary.Appearance.Options.UseFont = True
        Me.grpSummary.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSummary.AppearanceCaption.Options.UseFont = True
        Me.grpSummary.Controls.Add(Me.webOpenSummary)
        Me.grpSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSummary.Location = New System.Drawing.Point(3, 43)
        Me.grpSummary.Name = "grpSummary"
        Me.TableLayoutPanel2.SetRowSpan(Me.grpSummary, 2)
        Me.grpSummary.Size = New System.Drawing.Size(767, 515)
        Me.grpSummary.TabIndex = 118
        '
        'webOpenSummary
        '
        Me.webOpenSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webOpenSummary.IsWebBrowserContextMenuEnabled = False
        Me.webOpenSummary.Location = New System.Drawing.Point(2, 28)
        Me.webOpenSummary.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webOpenSummary.Name = "webOpenSummary"
        Me.webOpenSummary.Size = New System.Drawing.Size(763, 485)
        Me.webOpenSummary.TabIndex = 1
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.CAD3)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(776, 303)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(335, 255)
        Me.PanelControl4.TabIndex = 41
        '
        'CAD3
        '
        Me.CAD3.BackColor = System.Drawing.Color.White
        Me.CAD3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD3.Location = New System.Drawing.Point(2, 2)
        Me.CAD3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(331, 251)
        Me.CAD3.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.CAD2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(776, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(335, 254)
        Me.PanelControl1.TabIndex = 40
        '
        'CAD2
        '
        Me.CAD2.BackColor = System.Drawing.Color.White
        Me.CAD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD2.Location = New System.Drawing.Point(2, 2)
        Me.CAD2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(331, 250)
        Me.CAD2.TabIndex = 0
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.chkStyleActive)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(3, 3)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(767, 34)
        Me.XtraScrollableControl1.TabIndex = 119
        '
        'tabGuideSheet
        '
        Me.tabGuideSheet.Controls.Add(Me.XtraScrollableControl6)
        Me.tabGuideSheet.Name = "tabGuideSheet"
        Me.tabGuideSheet.Size = New System.Drawing.Size(1114, 561)
        Me.tabGuideSheet.Text = "Guide Sheet"
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Controls.Add(Me.webGuideSheet)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(1114, 561)
        Me.XtraScrollableControl6.TabIndex = 16
        '
        'webGuideSheet
        '
        Me.webGuideSheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webGuideSheet.IsWebBrowserContextMenuEnabled = False
        Me.webGuideSheet.Location = New System.Drawing.Point(0, 0)
        Me.webGuideSheet.MinimumSize = New System.Drawing.Size(27, 20)
        Me.webGuideSheet.Name = "webGuideSheet"
        Me.webGuideSheet.Size = New System.Drawing.Size(1114, 561)
        Me.webGuideSheet.TabIndex = 1
        '
        'tabPhotos
        '
        Me.tabPhotos.Controls.Add(Me.XtraScrollableControl5)
        Me.tabPhotos.Name = "tabPhotos"
        Me.tabPhotos.Size = New System.Drawing.Size(1114, 561)
        Me.tabPhotos.Text = "Photos"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Controls.Add(Me.btnSave3)
        Me.XtraScrollableControl5.Controls.Add(Me.btnSave2)
        Me.XtraScrollableControl5.Controls.Add(Me.btnSave1)
        Me.XtraScrollableControl5.Controls.Add(Me.btnClear2)
        Me.XtraScrollableControl5.Controls.Add(Me.btnOpen2)
        Me.XtraScrollableControl5.Controls.Add(Me.btnClear1)
        Me.XtraScrollableControl5.Controls.Add(Me.btnOpen1)
        Me.XtraScrollableControl5.Controls.Add(Me.btnClear0)
        Me.XtraScrollableControl5.Controls.Add(Me.btnOpen0)
        Me.XtraScrollableControl5.Controls.Add(Me.GroupControl8)
        Me.XtraScrollableControl5.Controls.Add(Me.GroupControl2)
        Me.XtraScrollableControl5.Controls.Add(Me.GroupControl6)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(1114, 561)
        Me.XtraScrollableControl5.TabIndex = 19
        '
        'btnSave3
        '
        Me.btnSave3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSave3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave3.Appearance.Options.UseBackColor = True
        Me.btnSave3.Appearance.Options.UseFont = True
        Me.btnSave3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSave3.ImageOptions.Image = CType(resources.GetObject("btnSave3.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave3.Location = New System.Drawing.Point(801, 24)
        Me.btnSave3.Name = "btnSave3"
        Me.btnSave3.Size = New System.Drawing.Size(37, 32)
        Me.btnSave3.TabIndex = 173
        Me.btnSave3.Tag = "3"
        Me.btnSave3.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnSave3.ToolTip = "Save"
        Me.btnSave3.Visible = False
        '
        'btnSave2
        '
        Me.btnSave2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSave2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave2.Appearance.Options.UseBackColor = True
        Me.btnSave2.Appearance.Options.UseFont = True
        Me.btnSave2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSave2.ImageOptions.Image = CType(resources.GetObject("btnSave2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave2.Location = New System.Drawing.Point(471, 24)
        Me.btnSave2.Name = "btnSave2"
        Me.btnSave2.Size = New System.Drawing.Size(37, 32)
        Me.btnSave2.TabIndex = 172
        Me.btnSave2.Tag = "2"
        Me.btnSave2.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnSave2.ToolTip = "Save"
        Me.btnSave2.Visible = False
        '
        'btnSave1
        '
        Me.btnSave1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSave1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave1.Appearance.Options.UseBackColor = True
        Me.btnSave1.Appearance.Options.UseFont = True
        Me.btnSave1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSave1.ImageOptions.Image = CType(resources.GetObject("btnSave1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave1.Location = New System.Drawing.Point(131, 24)
        Me.btnSave1.Name = "btnSave1"
        Me.btnSave1.Size = New System.Drawing.Size(37, 32)
        Me.btnSave1.TabIndex = 171
        Me.btnSave1.Tag = "1"
        Me.btnSave1.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnSave1.ToolTip = "Save"
        Me.btnSave1.Visible = False
        '
        'btnClear2
        '
        Me.btnClear2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClear2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear2.Appearance.Options.UseBackColor = True
        Me.btnClear2.Appearance.Options.UseFont = True
        Me.btnClear2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClear2.ImageOptions.Image = CType(resources.GetObject("btnClear2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear2.Location = New System.Drawing.Point(955, 26)
        Me.btnClear2.Name = "btnClear2"
        Me.btnClear2.Size = New System.Drawing.Size(37, 32)
        Me.btnClear2.TabIndex = 168
        Me.btnClear2.Tag = "3"
        Me.btnClear2.ToolTip = "Clear Photo"
        '
        'btnOpen2
        '
        Me.btnOpen2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpen2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen2.Appearance.Options.UseBackColor = True
        Me.btnOpen2.Appearance.Options.UseFont = True
        Me.btnOpen2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpen2.ImageOptions.Image = CType(resources.GetObject("btnOpen2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOpen2.Location = New System.Drawing.Point(911, 26)
        Me.btnOpen2.Name = "btnOpen2"
        Me.btnOpen2.Size = New System.Drawing.Size(37, 32)
        Me.btnOpen2.TabIndex = 166
        Me.btnOpen2.Tag = "3"
        Me.btnOpen2.ToolTip = "Open Photo"
        '
        'btnClear1
        '
        Me.btnClear1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClear1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear1.Appearance.Options.UseBackColor = True
        Me.btnClear1.Appearance.Options.UseFont = True
        Me.btnClear1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClear1.ImageOptions.Image = CType(resources.GetObject("btnClear1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear1.Location = New System.Drawing.Point(622, 26)
        Me.btnClear1.Name = "btnClear1"
        Me.btnClear1.Size = New System.Drawing.Size(37, 32)
        Me.btnClear1.TabIndex = 170
        Me.btnClear1.Tag = "2"
        Me.btnClear1.ToolTip = "Clear Photo"
        '
        'btnOpen1
        '
        Me.btnOpen1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpen1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen1.Appearance.Options.UseBackColor = True
        Me.btnOpen1.Appearance.Options.UseFont = True
        Me.btnOpen1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpen1.ImageOptions.Image = CType(resources.GetObject("btnOpen1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOpen1.Location = New System.Drawing.Point(577, 27)
        Me.btnOpen1.Name = "btnOpen1"
        Me.btnOpen1.Size = New System.Drawing.Size(37, 32)
        Me.btnOpen1.TabIndex = 165
        Me.btnOpen1.Tag = "2"
        Me.btnOpen1.ToolTip = "Open Photo"
        '
        'btnClear0
        '
        Me.btnClear0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClear0.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear0.Appearance.Options.UseBackColor = True
        Me.btnClear0.Appearance.Options.UseFont = True
        Me.btnClear0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClear0.ImageOptions.Image = CType(resources.GetObject("btnClear0.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear0.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear0.Location = New System.Drawing.Point(288, 26)
        Me.btnClear0.Name = "btnClear0"
        Me.btnClear0.Size = New System.Drawing.Size(37, 32)
        Me.btnClear0.TabIndex = 169
        Me.btnClear0.Tag = "1"
        Me.btnClear0.ToolTip = "Clear Photo"
        '
        'btnOpen0
        '
        Me.btnOpen0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpen0.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen0.Appearance.Options.UseBackColor = True
        Me.btnOpen0.Appearance.Options.UseFont = True
        Me.btnOpen0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpen0.ImageOptions.Image = CType(resources.GetObject("btnOpen0.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen0.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOpen0.Location = New System.Drawing.Point(244, 26)
        Me.btnOpen0.Name = "btnOpen0"
        Me.btnOpen0.Size = New System.Drawing.Size(37, 32)
        Me.btnOpen0.TabIndex = 167
        Me.btnOpen0.Tag = "1"
        Me.btnOpen0.ToolTip = "Open Photo"
        '
        'GroupControl8
        '
        Me.GroupControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl8.Appearance.Options.UseBackColor = True
        Me.GroupControl8.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl8.AppearanceCaption.Options.UseFont = True
        Me.GroupControl8.Controls.Add(Me.picFront)
        Me.GroupControl8.Location = New System.Drawing.Point(12, 60)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(327, 490)
        Me.GroupControl8.TabIndex = 15
        Me.GroupControl8.Text = "Front View"
        '
        'picFront
        '
        Me.picFront.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picFront.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFront.Location = New System.Drawing.Point(2, 28)
        Me.picFront.Name = "picFront"
        Me.picFront.Size = New System.Drawing.Size(323, 460)
        Me.picFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFront.TabIndex = 1
        Me.picFront.TabStop = False
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.picSide)
        Me.GroupControl2.Location = New System.Drawing.Point(679, 60)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(327, 490)
        Me.GroupControl2.TabIndex = 18
        Me.GroupControl2.Text = "Side View"
        '
        'picSide
        '
        Me.picSide.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picSide.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picSide.Location = New System.Drawing.Point(2, 28)
        Me.picSide.Name = "picSide"
        Me.picSide.Size = New System.Drawing.Size(323, 460)
        Me.picSide.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picSide.TabIndex = 1
        Me.picSide.TabStop = False
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl6.Appearance.Options.UseBackColor = True
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.picBack)
        Me.GroupControl6.Location = New System.Drawing.Point(345, 60)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(327, 490)
        Me.GroupControl6.TabIndex = 16
        Me.GroupControl6.Text = "Back View"
        '
        'picBack
        '
        Me.picBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picBack.Location = New System.Drawing.Point(2, 28)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(323, 460)
        Me.picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBack.TabIndex = 1
        Me.picBack.TabStop = False
        '
        'tabNotes
        '
        Me.tabNotes.Controls.Add(Me.XtraScrollableControl4)
        Me.tabNotes.Controls.Add(Me.PictureBox1)
        Me.tabNotes.Controls.Add(Me.PictureBox2)
        Me.tabNotes.Controls.Add(Me.LabelControl2)
        Me.tabNotes.Controls.Add(Me.picStylePicFront)
        Me.tabNotes.Controls.Add(Me.picStylePicBack)
        Me.tabNotes.Controls.Add(Me.cmbDifficulty)
        Me.tabNotes.Controls.Add(Me.cmbBodyShape)
        Me.tabNotes.Controls.Add(Me.LabelControl4)
        Me.tabNotes.Name = "tabNotes"
        Me.tabNotes.Size = New System.Drawing.Size(1114, 561)
        Me.tabNotes.Text = "Notes"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Controls.Add(Me.rtfEdit)
        Me.XtraScrollableControl4.Controls.Add(Me.CAD1)
        Me.XtraScrollableControl4.Controls.Add(Me.GroupControl10)
        Me.XtraScrollableControl4.Controls.Add(Me.GroupControl9)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(1114, 561)
        Me.XtraScrollableControl4.TabIndex = 127
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(686, 156)
        Me.rtfEdit.MenuManager = Me.barTools
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(155, 96)
        Me.rtfEdit.TabIndex = 373
        Me.rtfEdit.Visible = False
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnPE, Me.btnYC, Me.btnDone, Me.btnHome, Me.btnOpen, Me.btnUpdate, Me.btnDelete, Me.btnReport, Me.btnEmail, Me.btnPrint, Me.btnHelp, Me.lblScreen, Me.BarSubItem1, Me.btnReprint, Me.btnPrintGuideSheet, Me.btnPrintYardage})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHome, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOpen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnUpdate, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDelete, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnReport, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnEmail, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPE, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYC, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Catalog"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        Me.lblScreen.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnHome
        '
        Me.btnHome.Caption = "Home"
        Me.btnHome.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnHome.Id = 6
        Me.btnHome.ImageOptions.Image = CType(resources.GetObject("btnHome.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHome.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHome.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Tag = ""
        '
        'btnOpen
        '
        Me.btnOpen.Caption = "Patterns"
        Me.btnOpen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnOpen.Id = 7
        Me.btnOpen.ImageOptions.Image = CType(resources.GetObject("btnOpen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Tag = ""
        '
        'btnUpdate
        '
        Me.btnUpdate.Caption = "Update"
        Me.btnUpdate.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnUpdate.Id = 8
        Me.btnUpdate.ImageOptions.Image = CType(resources.GetObject("btnUpdate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpdate.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnUpdate.ItemAppearance.Normal.Options.UseFont = True
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Tag = ""
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Print"
        Me.BarSubItem1.Id = 17
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarSubItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPrintGuideSheet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPrintYardage, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnReprint, True)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "Print Summary"
        Me.btnPrint.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnPrint.Enabled = False
        Me.btnPrint.Id = 12
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Tag = ""
        '
        'btnPrintGuideSheet
        '
        Me.btnPrintGuideSheet.Caption = "Print Guide Sheet"
        Me.btnPrintGuideSheet.Id = 19
        Me.btnPrintGuideSheet.ImageOptions.Image = CType(resources.GetObject("btnPrintGuideSheet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrintGuideSheet.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPrintGuideSheet.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPrintGuideSheet.Name = "btnPrintGuideSheet"
        '
        'btnPrintYardage
        '
        Me.btnPrintYardage.Caption = "Print Yardage Summary"
        Me.btnPrintYardage.Id = 20
        Me.btnPrintYardage.ImageOptions.Image = CType(resources.GetObject("btnPrintYardage.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrintYardage.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPrintYardage.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPrintYardage.Name = "btnPrintYardage"
        '
        'btnReprint
        '
        Me.btnReprint.Caption = "Reprint Patterns"
        Me.btnReprint.Id = 18
        Me.btnReprint.ImageOptions.Image = CType(resources.GetObject("btnReprint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReprint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnReprint.ItemAppearance.Normal.Options.UseFont = True
        Me.btnReprint.Name = "btnReprint"
        '
        'btnDelete
        '
        Me.btnDelete.Caption = "Delete"
        Me.btnDelete.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDelete.Id = 9
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDelete.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Tag = ""
        '
        'btnReport
        '
        Me.btnReport.Caption = "Editor"
        Me.btnReport.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnReport.Id = 10
        Me.btnReport.ImageOptions.Image = CType(resources.GetObject("btnReport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReport.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnReport.ItemAppearance.Normal.Options.UseFont = True
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Tag = ""
        '
        'btnEmail
        '
        Me.btnEmail.Caption = "Email"
        Me.btnEmail.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnEmail.Id = 11
        Me.btnEmail.ImageOptions.Image = CType(resources.GetObject("btnEmail.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEmail.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnEmail.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Tag = ""
        '
        'btnPE
        '
        Me.btnPE.Caption = "Pattern Editor"
        Me.btnPE.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnPE.Id = 0
        Me.btnPE.ImageOptions.Image = CType(resources.GetObject("btnPE.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPE.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPE.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPE.Name = "btnPE"
        Me.btnPE.Tag = ""
        '
        'btnYC
        '
        Me.btnYC.Caption = "Yardage"
        Me.btnYC.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnYC.Id = 1
        Me.btnYC.ImageOptions.Image = CType(resources.GetObject("btnYC.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYC.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnYC.ItemAppearance.Normal.Options.UseFont = True
        Me.btnYC.Name = "btnYC"
        Me.btnYC.Tag = ""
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1487, 50)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 693)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1487, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 50)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 643)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1487, 50)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 643)
        '
        'btnDone
        '
        Me.btnDone.Caption = "Done"
        Me.btnDone.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDone.Id = 2
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDone.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Tag = ""
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAD1.Location = New System.Drawing.Point(684, 36)
        Me.CAD1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(136, 102)
        Me.CAD1.TabIndex = 143
        Me.CAD1.Visible = False
        '
        'GroupControl10
        '
        Me.GroupControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl10.Appearance.Options.UseBackColor = True
        Me.GroupControl10.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl10.AppearanceCaption.Options.UseFont = True
        Me.GroupControl10.Controls.Add(Me.txtStyleDescription)
        Me.GroupControl10.Location = New System.Drawing.Point(16, 24)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(638, 153)
        Me.GroupControl10.TabIndex = 141
        Me.GroupControl10.Text = "Style Description"
        '
        'txtStyleDescription
        '
        Me.txtStyleDescription.BackColor = System.Drawing.Color.White
        Me.txtStyleDescription.CharacterOnly = False
        Me.txtStyleDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStyleDescription.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtStyleDescription.EnterKey = True
        Me.txtStyleDescription.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtStyleDescription.ForeColor = System.Drawing.Color.Black
        Me.txtStyleDescription.Location = New System.Drawing.Point(2, 28)
        Me.txtStyleDescription.Mandatory = False
        Me.txtStyleDescription.MandatoryColor = System.Drawing.Color.Empty
        Me.txtStyleDescription.Multiline = True
        Me.txtStyleDescription.Name = "txtStyleDescription"
        Me.txtStyleDescription.NumericOnly = False
        Me.txtStyleDescription.ReplaceApostrophe = True
        Me.txtStyleDescription.ReplaceChar = True
        Me.txtStyleDescription.Size = New System.Drawing.Size(634, 123)
        Me.txtStyleDescription.TabIndex = 141
        '
        'GroupControl9
        '
        Me.GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl9.Appearance.Options.UseBackColor = True
        Me.GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl9.AppearanceCaption.Options.UseFont = True
        Me.GroupControl9.Controls.Add(Me.txtNotes)
        Me.GroupControl9.Location = New System.Drawing.Point(16, 217)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(638, 188)
        Me.GroupControl9.TabIndex = 142
        Me.GroupControl9.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.BackColor = System.Drawing.Color.White
        Me.txtNotes.CharacterOnly = False
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNotes.EnterKey = True
        Me.txtNotes.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtNotes.ForeColor = System.Drawing.Color.Black
        Me.txtNotes.Location = New System.Drawing.Point(2, 28)
        Me.txtNotes.Mandatory = False
        Me.txtNotes.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.NumericOnly = False
        Me.txtNotes.ReplaceApostrophe = True
        Me.txtNotes.ReplaceChar = True
        Me.txtNotes.Size = New System.Drawing.Size(634, 158)
        Me.txtNotes.TabIndex = 142
        '
        'PictureBox1
        '
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(559, 545)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(82, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 126
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(470, 544)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 125
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'picStylePicFront
        '
        Me.picStylePicFront.Location = New System.Drawing.Point(647, 539)
        Me.picStylePicFront.Name = "picStylePicFront"
        Me.picStylePicFront.Size = New System.Drawing.Size(93, 44)
        Me.picStylePicFront.TabIndex = 123
        Me.picStylePicFront.TabStop = False
        Me.picStylePicFront.Visible = False
        '
        'picStylePicBack
        '
        Me.picStylePicBack.Location = New System.Drawing.Point(748, 539)
        Me.picStylePicBack.Name = "picStylePicBack"
        Me.picStylePicBack.Size = New System.Drawing.Size(93, 44)
        Me.picStylePicBack.TabIndex = 124
        Me.picStylePicBack.TabStop = False
        Me.picStylePicBack.Visible = False
        '
        'tabYardage
        '
        Me.tabYardage.Controls.Add(Me.XtraScrollableControl8)
        Me.tabYardage.Name = "tabYardage"
        Me.tabYardage.Size = New System.Drawing.Size(1114, 561)
        Me.tabYardage.Text = "Yardage Details"
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Controls.Add(Me.grpFabricDesc)
        Me.XtraScrollableControl8.Controls.Add(Me.btnSaveLayout)
        Me.XtraScrollableControl8.Controls.Add(Me.btnZoomWin)
        Me.XtraScrollableControl8.Controls.Add(Me.btnClearSwatch)
        Me.XtraScrollableControl8.Controls.Add(Me.btnZoomAll)
        Me.XtraScrollableControl8.Controls.Add(Me.btnOpenSwatch)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbLayouts)
        Me.XtraScrollableControl8.Controls.Add(Me.grpLayoutDetails)
        Me.XtraScrollableControl8.Controls.Add(Me.grpLayoutPic)
        Me.XtraScrollableControl8.Controls.Add(Me.grpSwatch)
        Me.XtraScrollableControl8.Controls.Add(Me.Label3)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(1114, 561)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'grpFabricDesc
        '
        Me.grpFabricDesc.Appearance.BackColor = System.Drawing.Color.White
        Me.grpFabricDesc.Appearance.Options.UseBackColor = True
        Me.grpFabricDesc.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFabricDesc.AppearanceCaption.Options.UseFont = True
        Me.grpFabricDesc.Controls.Add(Me.txtFabrics)
        Me.grpFabricDesc.Location = New System.Drawing.Point(700, 407)
        Me.grpFabricDesc.Name = "grpFabricDesc"
        Me.grpFabricDesc.Size = New System.Drawing.Size(334, 153)
        Me.grpFabricDesc.TabIndex = 364
        Me.grpFabricDesc.Text = "Fabric Description"
        '
        'txtFabrics
        '
        Me.txtFabrics.BackColor = System.Drawing.Color.White
        Me.txtFabrics.CharacterOnly = False
        Me.txtFabrics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFabrics.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFabrics.EnterKey = True
        Me.txtFabrics.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtFabrics.ForeColor = System.Drawing.Color.Black
        Me.txtFabrics.Location = New System.Drawing.Point(2, 28)
        Me.txtFabrics.Mandatory = False
        Me.txtFabrics.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFabrics.Multiline = True
        Me.txtFabrics.Name = "txtFabrics"
        Me.txtFabrics.NumericOnly = False
        Me.txtFabrics.ReplaceApostrophe = True
        Me.txtFabrics.ReplaceChar = True
        Me.txtFabrics.Size = New System.Drawing.Size(330, 123)
        Me.txtFabrics.TabIndex = 142
        '
        'btnSaveLayout
        '
        Me.btnSaveLayout.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveLayout.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveLayout.Appearance.Options.UseBackColor = True
        Me.btnSaveLayout.Appearance.Options.UseFont = True
        Me.btnSaveLayout.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSaveLayout.ImageOptions.Image = CType(resources.GetObject("btnSaveLayout.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSaveLayout.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSaveLayout.Location = New System.Drawing.Point(492, 19)
        Me.btnSaveLayout.Name = "btnSaveLayout"
        Me.btnSaveLayout.Size = New System.Drawing.Size(48, 49)
        Me.btnSaveLayout.TabIndex = 363
        Me.btnSaveLayout.Tag = "1"
        Me.btnSaveLayout.ToolTip = "Save Yardage Details"
        '
        'btnZoomWin
        '
        Me.btnZoomWin.Appearance.BackColor = System.Drawing.Color.White
        Me.btnZoomWin.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoomWin.Appearance.Options.UseBackColor = True
        Me.btnZoomWin.Appearance.Options.UseFont = True
        Me.btnZoomWin.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnZoomWin.ImageOptions.Image = CType(resources.GetObject("btnZoomWin.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomWin.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnZoomWin.Location = New System.Drawing.Point(630, 211)
        Me.btnZoomWin.Name = "btnZoomWin"
        Me.btnZoomWin.Size = New System.Drawing.Size(40, 40)
        Me.btnZoomWin.TabIndex = 362
        Me.btnZoomWin.Tag = "1"
        Me.btnZoomWin.ToolTip = "Zoom Window"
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
        Me.btnClearSwatch.Location = New System.Drawing.Point(996, 29)
        Me.btnClearSwatch.Name = "btnClearSwatch"
        Me.btnClearSwatch.Size = New System.Drawing.Size(37, 32)
        Me.btnClearSwatch.TabIndex = 360
        Me.btnClearSwatch.Tag = "4"
        Me.btnClearSwatch.ToolTip = "Clear Swatch"
        '
        'btnZoomAll
        '
        Me.btnZoomAll.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnZoomAll.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoomAll.Appearance.Options.UseBackColor = True
        Me.btnZoomAll.Appearance.Options.UseFont = True
        Me.btnZoomAll.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnZoomAll.ImageOptions.Image = CType(resources.GetObject("btnZoomAll.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomAll.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnZoomAll.Location = New System.Drawing.Point(574, 211)
        Me.btnZoomAll.Name = "btnZoomAll"
        Me.btnZoomAll.Size = New System.Drawing.Size(40, 40)
        Me.btnZoomAll.TabIndex = 361
        Me.btnZoomAll.Tag = "1"
        Me.btnZoomAll.ToolTip = "Zoom All"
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
        Me.btnOpenSwatch.Location = New System.Drawing.Point(952, 29)
        Me.btnOpenSwatch.Name = "btnOpenSwatch"
        Me.btnOpenSwatch.Size = New System.Drawing.Size(37, 32)
        Me.btnOpenSwatch.TabIndex = 359
        Me.btnOpenSwatch.Tag = "4"
        Me.btnOpenSwatch.ToolTip = "Open Swatch"
        '
        'cmbLayouts
        '
        Me.cmbLayouts.Location = New System.Drawing.Point(208, 30)
        Me.cmbLayouts.Name = "cmbLayouts"
        Me.cmbLayouts.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cmbLayouts.Properties.Appearance.Options.UseFont = True
        Me.cmbLayouts.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cmbLayouts.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbLayouts.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLayouts.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbLayouts.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbLayouts.Size = New System.Drawing.Size(268, 24)
        Me.cmbLayouts.TabIndex = 358
        '
        'grpLayoutDetails
        '
        Me.grpLayoutDetails.Appearance.BackColor = System.Drawing.Color.White
        Me.grpLayoutDetails.Appearance.Options.UseBackColor = True
        Me.grpLayoutDetails.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLayoutDetails.AppearanceCaption.Options.UseFont = True
        Me.grpLayoutDetails.Controls.Add(Me.XtraScrollableControl9)
        Me.grpLayoutDetails.Location = New System.Drawing.Point(17, 74)
        Me.grpLayoutDetails.Name = "grpLayoutDetails"
        Me.grpLayoutDetails.Size = New System.Drawing.Size(483, 161)
        Me.grpLayoutDetails.TabIndex = 356
        Me.grpLayoutDetails.Text = "Layout Details"
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Controls.Add(Me.lblLengthYds)
        Me.XtraScrollableControl9.Controls.Add(Me.lblUnits2)
        Me.XtraScrollableControl9.Controls.Add(Me.Label8)
        Me.XtraScrollableControl9.Controls.Add(Me.Label2)
        Me.XtraScrollableControl9.Controls.Add(Me.lblBottom)
        Me.XtraScrollableControl9.Controls.Add(Me.lblUnits0)
        Me.XtraScrollableControl9.Controls.Add(Me.lblUnits1)
        Me.XtraScrollableControl9.Controls.Add(Me.lblSelvage1)
        Me.XtraScrollableControl9.Controls.Add(Me.lblLength)
        Me.XtraScrollableControl9.Controls.Add(Me.lblTop)
        Me.XtraScrollableControl9.Controls.Add(Me.Label10)
        Me.XtraScrollableControl9.Controls.Add(Me.lblSelvage0)
        Me.XtraScrollableControl9.Controls.Add(Me.Label6)
        Me.XtraScrollableControl9.Controls.Add(Me.Label9)
        Me.XtraScrollableControl9.Controls.Add(Me.lblSpreadType)
        Me.XtraScrollableControl9.Controls.Add(Me.Label5)
        Me.XtraScrollableControl9.Controls.Add(Me.lblWidth)
        Me.XtraScrollableControl9.Controls.Add(Me.Label1)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 28)
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(479, 131)
        Me.XtraScrollableControl9.TabIndex = 0
        '
        'lblLengthYds
        '
        Me.lblLengthYds.BackColor = System.Drawing.Color.Ivory
        Me.lblLengthYds.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLengthYds.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLengthYds.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLengthYds.Location = New System.Drawing.Point(80, 97)
        Me.lblLengthYds.Name = "lblLengthYds"
        Me.lblLengthYds.Size = New System.Drawing.Size(55, 21)
        Me.lblLengthYds.TabIndex = 357
        Me.lblLengthYds.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnits2
        '
        Me.lblUnits2.AutoSize = True
        Me.lblUnits2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnits2.Location = New System.Drawing.Point(143, 99)
        Me.lblUnits2.Name = "lblUnits2"
        Me.lblUnits2.Size = New System.Drawing.Size(19, 20)
        Me.lblUnits2.TabIndex = 356
        Me.lblUnits2.Text = "y"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(13, 101)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 20)
        Me.Label8.TabIndex = 355
        Me.Label8.Text = "Length:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(13, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(166, 20)
        Me.Label2.TabIndex = 348
        Me.Label2.Text = "Fabric Dimensions"
        '
        'lblBottom
        '
        Me.lblBottom.BackColor = System.Drawing.Color.Ivory
        Me.lblBottom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBottom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBottom.Location = New System.Drawing.Point(257, 74)
        Me.lblBottom.Name = "lblBottom"
        Me.lblBottom.Size = New System.Drawing.Size(55, 21)
        Me.lblBottom.TabIndex = 351
        Me.lblBottom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnits0
        '
        Me.lblUnits0.AutoSize = True
        Me.lblUnits0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnits0.Location = New System.Drawing.Point(143, 42)
        Me.lblUnits0.Name = "lblUnits0"
        Me.lblUnits0.Size = New System.Drawing.Size(14, 20)
        Me.lblUnits0.TabIndex = 342
        Me.lblUnits0.Text = "i"
        '
        'lblUnits1
        '
        Me.lblUnits1.AutoSize = True
        Me.lblUnits1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnits1.Location = New System.Drawing.Point(143, 72)
        Me.lblUnits1.Name = "lblUnits1"
        Me.lblUnits1.Size = New System.Drawing.Size(14, 20)
        Me.lblUnits1.TabIndex = 343
        Me.lblUnits1.Text = "i"
        '
        'lblSelvage1
        '
        Me.lblSelvage1.AutoSize = True
        Me.lblSelvage1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelvage1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSelvage1.Location = New System.Drawing.Point(319, 72)
        Me.lblSelvage1.Name = "lblSelvage1"
        Me.lblSelvage1.Size = New System.Drawing.Size(14, 20)
        Me.lblSelvage1.TabIndex = 340
        Me.lblSelvage1.Text = "i"
        '
        'lblLength
        '
        Me.lblLength.BackColor = System.Drawing.Color.Ivory
        Me.lblLength.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLength.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLength.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLength.Location = New System.Drawing.Point(80, 69)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.Size = New System.Drawing.Size(55, 21)
        Me.lblLength.TabIndex = 354
        Me.lblLength.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTop
        '
        Me.lblTop.BackColor = System.Drawing.Color.Ivory
        Me.lblTop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTop.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTop.Location = New System.Drawing.Point(257, 44)
        Me.lblTop.Name = "lblTop"
        Me.lblTop.Size = New System.Drawing.Size(55, 21)
        Me.lblTop.TabIndex = 352
        Me.lblTop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(194, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 20)
        Me.Label10.TabIndex = 347
        Me.Label10.Text = "Bottom:"
        '
        'lblSelvage0
        '
        Me.lblSelvage0.AutoSize = True
        Me.lblSelvage0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelvage0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSelvage0.Location = New System.Drawing.Point(319, 42)
        Me.lblSelvage0.Name = "lblSelvage0"
        Me.lblSelvage0.Size = New System.Drawing.Size(14, 20)
        Me.lblSelvage0.TabIndex = 344
        Me.lblSelvage0.Text = "i"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(194, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 20)
        Me.Label6.TabIndex = 346
        Me.Label6.Text = "Top:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(171, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 20)
        Me.Label9.TabIndex = 349
        Me.Label9.Text = "Selvages"
        '
        'lblSpreadType
        '
        Me.lblSpreadType.AutoSize = True
        Me.lblSpreadType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpreadType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSpreadType.Location = New System.Drawing.Point(194, 105)
        Me.lblSpreadType.Name = "lblSpreadType"
        Me.lblSpreadType.Size = New System.Drawing.Size(186, 20)
        Me.lblSpreadType.TabIndex = 341
        Me.lblSpreadType.Text = "Spread Type: Folded"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(13, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 20)
        Me.Label5.TabIndex = 345
        Me.Label5.Text = "Width:"
        '
        'lblWidth
        '
        Me.lblWidth.BackColor = System.Drawing.Color.Ivory
        Me.lblWidth.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWidth.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWidth.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblWidth.Location = New System.Drawing.Point(80, 41)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(55, 21)
        Me.lblWidth.TabIndex = 353
        Me.lblWidth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(13, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 20)
        Me.Label1.TabIndex = 350
        Me.Label1.Text = "Length:"
        '
        'grpLayoutPic
        '
        Me.grpLayoutPic.Appearance.BackColor = System.Drawing.Color.White
        Me.grpLayoutPic.Appearance.Options.UseBackColor = True
        Me.grpLayoutPic.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLayoutPic.AppearanceCaption.Options.UseFont = True
        Me.grpLayoutPic.Controls.Add(Me.CADLayout)
        Me.grpLayoutPic.Location = New System.Drawing.Point(17, 247)
        Me.grpLayoutPic.Name = "grpLayoutPic"
        Me.grpLayoutPic.Size = New System.Drawing.Size(670, 313)
        Me.grpLayoutPic.TabIndex = 357
        Me.grpLayoutPic.Text = "Layout"
        '
        'CADLayout
        '
        Me.CADLayout.BackColor = System.Drawing.Color.White
        Me.CADLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CADLayout.Location = New System.Drawing.Point(2, 28)
        Me.CADLayout.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CADLayout.Name = "CADLayout"
        Me.CADLayout.Size = New System.Drawing.Size(666, 283)
        Me.CADLayout.TabIndex = 88
        '
        'grpSwatch
        '
        Me.grpSwatch.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSwatch.Appearance.Options.UseBackColor = True
        Me.grpSwatch.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSwatch.AppearanceCaption.Options.UseFont = True
        Me.grpSwatch.Controls.Add(Me.picSwatch)
        Me.grpSwatch.Location = New System.Drawing.Point(700, 59)
        Me.grpSwatch.Name = "grpSwatch"
        Me.grpSwatch.Size = New System.Drawing.Size(336, 313)
        Me.grpSwatch.TabIndex = 17
        Me.grpSwatch.Text = "Swatch"
        '
        'picSwatch
        '
        Me.picSwatch.BackColor = System.Drawing.Color.White
        Me.picSwatch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picSwatch.Location = New System.Drawing.Point(2, 28)
        Me.picSwatch.Name = "picSwatch"
        Me.picSwatch.Size = New System.Drawing.Size(332, 283)
        Me.picSwatch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picSwatch.TabIndex = 107
        Me.picSwatch.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(14, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(233, 25)
        Me.Label3.TabIndex = 345
        Me.Label3.Text = "Select layout to view:"
        '
        'tabYardageSummary
        '
        Me.tabYardageSummary.Controls.Add(Me.webYardage)
        Me.tabYardageSummary.Name = "tabYardageSummary"
        Me.tabYardageSummary.Size = New System.Drawing.Size(1114, 561)
        Me.tabYardageSummary.Text = "Yardage Summary"
        '
        'webYardage
        '
        Me.webYardage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webYardage.IsWebBrowserContextMenuEnabled = False
        Me.webYardage.Location = New System.Drawing.Point(0, 0)
        Me.webYardage.MinimumSize = New System.Drawing.Size(27, 20)
        Me.webYardage.Name = "webYardage"
        Me.webYardage.Size = New System.Drawing.Size(1114, 561)
        Me.webYardage.TabIndex = 2
        '
        'lblChart
        '
        Me.lblChart.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChart.Appearance.Options.UseFont = True
        Me.lblChart.Location = New System.Drawing.Point(11, 7)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(74, 13)
        Me.lblChart.TabIndex = 2
        Me.lblChart.Text = "Chart Name:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 356.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.navbarGarments, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tabAll, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSepHorz, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 50)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.37011!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 83.62989!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1487, 643)
        Me.TableLayoutPanel1.TabIndex = 150
        '
        'navbarGarments
        '
        Me.navbarGarments.ActiveGroup = Me.barSlopers
        Me.navbarGarments.Appearance.Background.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.navbarGarments.Appearance.Background.Options.UseFont = True
        Me.navbarGarments.Appearance.GroupHeader.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.navbarGarments.Appearance.GroupHeader.Options.UseFont = True
        Me.navbarGarments.Appearance.Item.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.navbarGarments.Appearance.Item.Options.UseFont = True
        Me.navbarGarments.Appearance.ItemActive.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.navbarGarments.Appearance.ItemActive.Options.UseFont = True
        Me.navbarGarments.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Verdana", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.navbarGarments.Appearance.ItemHotTracked.ForeColor = System.Drawing.Color.MediumBlue
        Me.navbarGarments.Appearance.ItemHotTracked.Options.UseFont = True
        Me.navbarGarments.Appearance.ItemHotTracked.Options.UseForeColor = True
        Me.navbarGarments.Appearance.ItemPressed.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.navbarGarments.Appearance.ItemPressed.Options.UseFont = True
        Me.navbarGarments.BackColor = System.Drawing.Color.Transparent
        Me.navbarGarments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.navbarGarments.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.barSlopers, Me.barBlouses, Me.barDresses, Me.barJumpsuits, Me.barPants, Me.barSkirts, Me.barAccessory})
        Me.navbarGarments.LargeImages = Me.ImageCollection2
        Me.navbarGarments.Location = New System.Drawing.Point(3, 124)
        Me.navbarGarments.Name = "navbarGarments"
        Me.navbarGarments.OptionsNavPane.ExpandedWidth = 350
        Me.navbarGarments.Size = New System.Drawing.Size(350, 516)
        Me.navbarGarments.SmallImages = Me.ImageCollection1
        Me.navbarGarments.StoreDefaultPaintStyleName = True
        Me.navbarGarments.TabIndex = 332
        '
        'barSlopers
        '
        Me.barSlopers.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barSlopers.Appearance.Options.UseFont = True
        Me.barSlopers.Caption = "Fit Garments"
        Me.barSlopers.ImageOptions.LargeImageIndex = 1
        Me.barSlopers.Name = "barSlopers"
        Me.barSlopers.Tag = "1"
        Me.barSlopers.Visible = False
        '
        'barBlouses
        '
        Me.barBlouses.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.barBlouses.Appearance.Options.UseFont = True
        Me.barBlouses.Caption = "Tops/Sheaths/Jackets"
        Me.barBlouses.ImageOptions.LargeImageIndex = 2
        Me.barBlouses.Name = "barBlouses"
        Me.barBlouses.Tag = "2"
        Me.barBlouses.Visible = False
        '
        'barDresses
        '
        Me.barDresses.Appearance.BackColor = System.Drawing.Color.White
        Me.barDresses.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.barDresses.Appearance.Options.UseBackColor = True
        Me.barDresses.Appearance.Options.UseFont = True
        Me.barDresses.Caption = "Dresses"
        Me.barDresses.ImageOptions.LargeImageIndex = 3
        Me.barDresses.Name = "barDresses"
        Me.barDresses.Tag = "3"
        Me.barDresses.Visible = False
        '
        'barJumpsuits
        '
        Me.barJumpsuits.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.barJumpsuits.Appearance.Options.UseFont = True
        Me.barJumpsuits.Caption = "Jumpsuits"
        Me.barJumpsuits.ImageOptions.LargeImageIndex = 4
        Me.barJumpsuits.Name = "barJumpsuits"
        Me.barJumpsuits.Tag = "5"
        Me.barJumpsuits.Visible = False
        '
        'barPants
        '
        Me.barPants.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.barPants.Appearance.Options.UseFont = True
        Me.barPants.Caption = "Pants"
        Me.barPants.ImageOptions.LargeImageIndex = 5
        Me.barPants.Name = "barPants"
        Me.barPants.Tag = "6"
        Me.barPants.Visible = False
        '
        'barSkirts
        '
        Me.barSkirts.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.barSkirts.Appearance.Options.UseFont = True
        Me.barSkirts.Caption = "Skirts"
        Me.barSkirts.ImageOptions.LargeImageIndex = 6
        Me.barSkirts.Name = "barSkirts"
        Me.barSkirts.Tag = "8"
        Me.barSkirts.Visible = False
        '
        'barAccessory
        '
        Me.barAccessory.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.barAccessory.Appearance.Options.UseFont = True
        Me.barAccessory.Caption = "Accessories"
        Me.barAccessory.ImageOptions.LargeImageIndex = 7
        Me.barAccessory.Name = "barAccessory"
        Me.barAccessory.Tag = "9"
        Me.barAccessory.Visible = False
        '
        'ImageCollection2
        '
        Me.ImageCollection2.ImageStream = CType(resources.GetObject("ImageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection2.Images.SetKeyName(0, "Color1.png")
        Me.ImageCollection2.Images.SetKeyName(1, "Color2.png")
        Me.ImageCollection2.Images.SetKeyName(2, "Color3.png")
        Me.ImageCollection2.Images.SetKeyName(3, "Color4.png")
        Me.ImageCollection2.Images.SetKeyName(4, "Color5.png")
        Me.ImageCollection2.Images.SetKeyName(5, "Color6.png")
        Me.ImageCollection2.Images.SetKeyName(6, "Color7.png")
        Me.ImageCollection2.Images.SetKeyName(7, "Color8.png")
        Me.ImageCollection2.Images.SetKeyName(8, "Color9.png")
        Me.ImageCollection2.Images.SetKeyName(9, "Color10.png")
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Cancel_16x16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "Apply_16x16.png")
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.chkShowAllStyles)
        Me.XtraScrollableControl3.Controls.Add(Me.chkExpand)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(3, 23)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(350, 95)
        Me.XtraScrollableControl3.TabIndex = 333
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblSepHorz, 2)
        Me.lblSepHorz.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSepHorz.Location = New System.Drawing.Point(3, 3)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(1481, 2)
        Me.lblSepHorz.TabIndex = 335
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.rtfEdit
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'CD1
        '
        Me.CD1.FileName = "OpenFileDialog1"
        '
        'frmCatalog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1487, 693)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconOptions.Icon = CType(resources.GetObject("frmCatalog.IconOptions.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmCatalog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Style Catalog"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.chkExpand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStyleActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowAllStyles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDifficulty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBodyShape.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabCatalog.ResumeLayout(False)
        Me.tabSummary.ResumeLayout(False)
        Me.XtraScrollableControl7.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.grpSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSummary.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.tabGuideSheet.ResumeLayout(False)
        Me.XtraScrollableControl6.ResumeLayout(False)
        Me.tabPhotos.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        CType(Me.picFront, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.picSide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabNotes.ResumeLayout(False)
        Me.tabNotes.PerformLayout()
        Me.XtraScrollableControl4.ResumeLayout(False)
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl10.ResumeLayout(False)
        Me.GroupControl10.PerformLayout()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        Me.GroupControl9.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStylePicFront, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStylePicBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabYardage.ResumeLayout(False)
        Me.XtraScrollableControl8.ResumeLayout(False)
        Me.XtraScrollableControl8.PerformLayout()
        CType(Me.grpFabricDesc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFabricDesc.ResumeLayout(False)
        Me.grpFabricDesc.PerformLayout()
        CType(Me.cmbLayouts.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLayoutDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLayoutDetails.ResumeLayout(False)
        Me.XtraScrollableControl9.ResumeLayout(False)
        Me.XtraScrollableControl9.PerformLayout()
        CType(Me.grpLayoutPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLayoutPic.ResumeLayout(False)
        CType(Me.grpSwatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSwatch.ResumeLayout(False)
        CType(Me.picSwatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabYardageSummary.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.navbarGarments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl3.ResumeLayout(False)
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
