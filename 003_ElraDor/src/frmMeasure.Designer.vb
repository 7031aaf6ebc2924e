Partial Class frmMeasure
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMeasure))
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DTPicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.chkChartActive = New DevExpress.XtraEditors.CheckEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLastName = New FocusedTextBox.FocusedTextBox()
        Me.chkShowAllCharts = New DevExpress.XtraEditors.CheckEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFirstName = New FocusedTextBox.FocusedTextBox()
        Me.lstCharts = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.txtCb = New FocusedTextBox.FocusedTextBox()
        Me.lblCb = New System.Windows.Forms.Label()
        Me.lblBicep = New System.Windows.Forms.Label()
        Me.txtBicep = New FocusedTextBox.FocusedTextBox()
        Me.cmbBraSize = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblCrotchLength = New System.Windows.Forms.Label()
        Me.txtCrotchLength = New FocusedTextBox.FocusedTextBox()
        Me.lblBraSize = New System.Windows.Forms.Label()
        Me.lblWeight = New System.Windows.Forms.Label()
        Me.txtWeight = New FocusedTextBox.FocusedTextBox()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.lblHip = New System.Windows.Forms.Label()
        Me.lblWaist = New System.Windows.Forms.Label()
        Me.lblNeck = New System.Windows.Forms.Label()
        Me.lblBWidth = New System.Windows.Forms.Label()
        Me.lblChest = New System.Windows.Forms.Label()
        Me.txtHeight = New FocusedTextBox.FocusedTextBox()
        Me.txtHip = New FocusedTextBox.FocusedTextBox()
        Me.txtWaist = New FocusedTextBox.FocusedTextBox()
        Me.txtNeck = New FocusedTextBox.FocusedTextBox()
        Me.txtBWidth = New FocusedTextBox.FocusedTextBox()
        Me.txtChest = New FocusedTextBox.FocusedTextBox()
        Me.btnDB = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUnits = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInCM = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCmIn = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.rtfNotes = New System.Windows.Forms.RichTextBox()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.webMeasures = New System.Windows.Forms.WebBrowser()
        Me.tabMeas = New DevExpress.XtraTab.XtraTabControl()
        Me.tabMeasurements = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSeated = New DevExpress.XtraEditors.CheckEdit()
        Me.tabData = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.webOptional = New System.Windows.Forms.WebBrowser()
        Me.grpNotes = New DevExpress.XtraEditors.GroupControl()
        Me.t = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkSaveLabels = New DevExpress.XtraEditors.CheckEdit()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtFloorLength = New FocusedTextBox.FocusedTextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtKneeLength = New FocusedTextBox.FocusedTextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtSideseamFloor = New FocusedTextBox.FocusedTextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtHighHipCir = New FocusedTextBox.FocusedTextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtElbowLength = New FocusedTextBox.FocusedTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtKneeDepth = New FocusedTextBox.FocusedTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtUnderBust = New FocusedTextBox.FocusedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDartHorz = New FocusedTextBox.FocusedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDartPtVert = New FocusedTextBox.FocusedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtInseamLength = New FocusedTextBox.FocusedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtWristLength = New FocusedTextBox.FocusedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtShortLength = New FocusedTextBox.FocusedTextBox()
        Me.txtMeas10 = New FocusedTextBox.FocusedTextBox()
        Me.txtMeas9 = New FocusedTextBox.FocusedTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtMeas8 = New FocusedTextBox.FocusedTextBox()
        Me.lblMeas10 = New FocusedTextBox.FocusedTextBox()
        Me.txtMeas1 = New FocusedTextBox.FocusedTextBox()
        Me.txtMeas6 = New FocusedTextBox.FocusedTextBox()
        Me.lblMeas9 = New FocusedTextBox.FocusedTextBox()
        Me.txtMeas7 = New FocusedTextBox.FocusedTextBox()
        Me.lblMeas8 = New FocusedTextBox.FocusedTextBox()
        Me.lblMeas6 = New FocusedTextBox.FocusedTextBox()
        Me.txtMeas5 = New FocusedTextBox.FocusedTextBox()
        Me.lblMeas5 = New FocusedTextBox.FocusedTextBox()
        Me.txtMeas4 = New FocusedTextBox.FocusedTextBox()
        Me.lblMeas7 = New FocusedTextBox.FocusedTextBox()
        Me.txtMeas3 = New FocusedTextBox.FocusedTextBox()
        Me.lblMeas3 = New FocusedTextBox.FocusedTextBox()
        Me.txtMeas2 = New FocusedTextBox.FocusedTextBox()
        Me.lblMeas4 = New FocusedTextBox.FocusedTextBox()
        Me.lblMeas2 = New FocusedTextBox.FocusedTextBox()
        Me.lblMeas1 = New FocusedTextBox.FocusedTextBox()
        Me.tabPhotos = New DevExpress.XtraTab.XtraTabPage()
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
        Me.picPhoto3 = New System.Windows.Forms.PictureBox()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.picPhoto2 = New System.Windows.Forms.PictureBox()
        Me.GroupControl51 = New DevExpress.XtraEditors.GroupControl()
        Me.picPhoto1 = New System.Windows.Forms.PictureBox()
        Me.tabSummary = New DevExpress.XtraTab.XtraTabPage()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnHome = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNew = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReport = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNotes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSend = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.webChartSummary = New System.Windows.Forms.WebBrowser()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.CD1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.chkChartActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowAllCharts.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstCharts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBraSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.tabMeas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMeas.SuspendLayout()
        Me.tabMeasurements.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.chkSeated.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabData.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.grpNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNotes.SuspendLayout()
        Me.t.SuspendLayout()
        CType(Me.chkSaveLabels.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPhotos.SuspendLayout()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.picPhoto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.picPhoto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl51, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl51.SuspendLayout()
        CType(Me.picPhoto1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSummary.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.Appearance.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl1.Location = New System.Drawing.Point(14, 21)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(308, 180)
        Me.GroupControl1.TabIndex = 81
        Me.GroupControl1.Text = "Charts"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl3.Controls.Add(Me.DTPicker1)
        Me.XtraScrollableControl3.Controls.Add(Me.Label10)
        Me.XtraScrollableControl3.Controls.Add(Me.chkChartActive)
        Me.XtraScrollableControl3.Controls.Add(Me.Label1)
        Me.XtraScrollableControl3.Controls.Add(Me.txtLastName)
        Me.XtraScrollableControl3.Controls.Add(Me.chkShowAllCharts)
        Me.XtraScrollableControl3.Controls.Add(Me.Label2)
        Me.XtraScrollableControl3.Controls.Add(Me.txtFirstName)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 23)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(304, 155)
        Me.XtraScrollableControl3.TabIndex = 129
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(27, 105)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(250, 2)
        Me.LabelControl1.TabIndex = 171
        '
        'DTPicker1
        '
        Me.DTPicker1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.DTPicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPicker1.Location = New System.Drawing.Point(134, 70)
        Me.DTPicker1.Name = "DTPicker1"
        Me.DTPicker1.Size = New System.Drawing.Size(122, 21)
        Me.DTPicker1.TabIndex = 92
        Me.DTPicker1.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(8, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 16)
        Me.Label10.TabIndex = 87
        Me.Label10.Text = "Date Entered:"
        '
        'chkChartActive
        '
        Me.chkChartActive.EditValue = True
        Me.chkChartActive.Location = New System.Drawing.Point(12, 118)
        Me.chkChartActive.Name = "chkChartActive"
        Me.chkChartActive.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChartActive.Properties.Appearance.Options.UseFont = True
        Me.chkChartActive.Properties.Caption = "Chart is Active"
        Me.chkChartActive.Size = New System.Drawing.Size(130, 20)
        Me.chkChartActive.TabIndex = 97
        Me.chkChartActive.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(5, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 16)
        Me.Label1.TabIndex = 87
        Me.Label1.Text = "First Name:"
        '
        'txtLastName
        '
        Me.txtLastName.BackColor = System.Drawing.Color.White
        Me.txtLastName.CharacterOnly = False
        Me.txtLastName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLastName.EnterKey = True
        Me.txtLastName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.ForeColor = System.Drawing.Color.Black
        Me.txtLastName.Location = New System.Drawing.Point(134, 34)
        Me.txtLastName.Mandatory = False
        Me.txtLastName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.NumericOnly = False
        Me.txtLastName.ReplaceApostrophe = True
        Me.txtLastName.ReplaceChar = True
        Me.txtLastName.ReplacePeriod = False
        Me.txtLastName.SelectAllText = False
        Me.txtLastName.Size = New System.Drawing.Size(153, 23)
        Me.txtLastName.TabIndex = 1
        '
        'chkShowAllCharts
        '
        Me.chkShowAllCharts.EditValue = True
        Me.chkShowAllCharts.Location = New System.Drawing.Point(163, 118)
        Me.chkShowAllCharts.Name = "chkShowAllCharts"
        Me.chkShowAllCharts.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowAllCharts.Properties.Appearance.Options.UseFont = True
        Me.chkShowAllCharts.Properties.Caption = "Show All Charts"
        Me.chkShowAllCharts.Size = New System.Drawing.Size(133, 20)
        Me.chkShowAllCharts.TabIndex = 98
        Me.chkShowAllCharts.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(103, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 16)
        Me.Label2.TabIndex = 89
        Me.Label2.Text = "Last Name:"
        '
        'txtFirstName
        '
        Me.txtFirstName.CharacterOnly = False
        Me.txtFirstName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFirstName.EnterKey = True
        Me.txtFirstName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.ForeColor = System.Drawing.Color.Black
        Me.txtFirstName.Location = New System.Drawing.Point(8, 34)
        Me.txtFirstName.Mandatory = False
        Me.txtFirstName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.NumericOnly = False
        Me.txtFirstName.ReplaceApostrophe = True
        Me.txtFirstName.ReplaceChar = True
        Me.txtFirstName.ReplacePeriod = False
        Me.txtFirstName.SelectAllText = False
        Me.txtFirstName.Size = New System.Drawing.Size(120, 23)
        Me.txtFirstName.TabIndex = 0
        '
        'lstCharts
        '
        Me.lstCharts.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCharts.Appearance.Options.UseFont = True
        Me.lstCharts.HorizontalScrollbar = True
        Me.lstCharts.ImageList = Me.ImageCollection1
        Me.lstCharts.Location = New System.Drawing.Point(14, 212)
        Me.lstCharts.Name = "lstCharts"
        Me.lstCharts.Size = New System.Drawing.Size(308, 412)
        Me.lstCharts.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.lstCharts.TabIndex = 92
        Me.lstCharts.TabStop = False
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Cancel_16x16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "Apply_16x16.png")
        '
        'txtCb
        '
        Me.txtCb.CharacterOnly = False
        Me.txtCb.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtCb.EnterKey = True
        Me.txtCb.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCb.ForeColor = System.Drawing.Color.Black
        Me.txtCb.Location = New System.Drawing.Point(187, 42)
        Me.txtCb.Mandatory = False
        Me.txtCb.MandatoryColor = System.Drawing.Color.Empty
        Me.txtCb.Name = "txtCb"
        Me.txtCb.NumericOnly = True
        Me.txtCb.ReplaceApostrophe = False
        Me.txtCb.ReplaceChar = False
        Me.txtCb.ReplacePeriod = False
        Me.txtCb.SelectAllText = False
        Me.txtCb.Size = New System.Drawing.Size(50, 23)
        Me.txtCb.TabIndex = 3
        Me.txtCb.Tag = "2"
        Me.txtCb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCb
        '
        Me.lblCb.AutoSize = True
        Me.lblCb.BackColor = System.Drawing.Color.Transparent
        Me.lblCb.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCb.ForeColor = System.Drawing.Color.Black
        Me.lblCb.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCb.Location = New System.Drawing.Point(11, 45)
        Me.lblCb.Name = "lblCb"
        Me.lblCb.Size = New System.Drawing.Size(144, 16)
        Me.lblCb.TabIndex = 106
        Me.lblCb.Text = "Center Back Length:"
        '
        'lblBicep
        '
        Me.lblBicep.AutoSize = True
        Me.lblBicep.BackColor = System.Drawing.Color.Transparent
        Me.lblBicep.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBicep.ForeColor = System.Drawing.Color.Black
        Me.lblBicep.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBicep.Location = New System.Drawing.Point(254, 46)
        Me.lblBicep.Name = "lblBicep"
        Me.lblBicep.Size = New System.Drawing.Size(148, 16)
        Me.lblBicep.TabIndex = 108
        Me.lblBicep.Text = "Bicep Circumference:"
        '
        'txtBicep
        '
        Me.txtBicep.CharacterOnly = False
        Me.txtBicep.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBicep.EnterKey = True
        Me.txtBicep.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBicep.ForeColor = System.Drawing.Color.Black
        Me.txtBicep.Location = New System.Drawing.Point(427, 43)
        Me.txtBicep.Mandatory = False
        Me.txtBicep.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBicep.Name = "txtBicep"
        Me.txtBicep.NumericOnly = True
        Me.txtBicep.ReplaceApostrophe = False
        Me.txtBicep.ReplaceChar = False
        Me.txtBicep.ReplacePeriod = False
        Me.txtBicep.SelectAllText = False
        Me.txtBicep.Size = New System.Drawing.Size(50, 23)
        Me.txtBicep.TabIndex = 9
        Me.txtBicep.Tag = "8"
        Me.txtBicep.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbBraSize
        '
        Me.cmbBraSize.Location = New System.Drawing.Point(427, 128)
        Me.cmbBraSize.Name = "cmbBraSize"
        Me.cmbBraSize.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBraSize.Properties.Appearance.Options.UseFont = True
        Me.cmbBraSize.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBraSize.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbBraSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBraSize.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBraSize.Size = New System.Drawing.Size(50, 22)
        Me.cmbBraSize.TabIndex = 12
        Me.cmbBraSize.TabStop = False
        Me.cmbBraSize.Tag = "11"
        '
        'lblCrotchLength
        '
        Me.lblCrotchLength.AutoSize = True
        Me.lblCrotchLength.BackColor = System.Drawing.Color.Transparent
        Me.lblCrotchLength.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCrotchLength.ForeColor = System.Drawing.Color.Black
        Me.lblCrotchLength.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCrotchLength.Location = New System.Drawing.Point(253, 17)
        Me.lblCrotchLength.Name = "lblCrotchLength"
        Me.lblCrotchLength.Size = New System.Drawing.Size(108, 16)
        Me.lblCrotchLength.TabIndex = 77
        Me.lblCrotchLength.Text = "Crotch Length:"
        '
        'txtCrotchLength
        '
        Me.txtCrotchLength.AcceptsReturn = True
        Me.txtCrotchLength.CharacterOnly = False
        Me.txtCrotchLength.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtCrotchLength.EnterKey = True
        Me.txtCrotchLength.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCrotchLength.ForeColor = System.Drawing.Color.Black
        Me.txtCrotchLength.Location = New System.Drawing.Point(427, 16)
        Me.txtCrotchLength.Mandatory = False
        Me.txtCrotchLength.MandatoryColor = System.Drawing.Color.Empty
        Me.txtCrotchLength.Name = "txtCrotchLength"
        Me.txtCrotchLength.NumericOnly = True
        Me.txtCrotchLength.ReplaceApostrophe = False
        Me.txtCrotchLength.ReplaceChar = False
        Me.txtCrotchLength.ReplacePeriod = False
        Me.txtCrotchLength.SelectAllText = False
        Me.txtCrotchLength.Size = New System.Drawing.Size(50, 23)
        Me.txtCrotchLength.TabIndex = 8
        Me.txtCrotchLength.Tag = "7"
        Me.txtCrotchLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBraSize
        '
        Me.lblBraSize.AutoSize = True
        Me.lblBraSize.BackColor = System.Drawing.Color.Transparent
        Me.lblBraSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBraSize.ForeColor = System.Drawing.Color.Black
        Me.lblBraSize.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBraSize.Location = New System.Drawing.Point(254, 131)
        Me.lblBraSize.Name = "lblBraSize"
        Me.lblBraSize.Size = New System.Drawing.Size(97, 16)
        Me.lblBraSize.TabIndex = 75
        Me.lblBraSize.Text = "Bra Cup Size:"
        '
        'lblWeight
        '
        Me.lblWeight.AutoSize = True
        Me.lblWeight.BackColor = System.Drawing.Color.Transparent
        Me.lblWeight.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeight.ForeColor = System.Drawing.Color.Black
        Me.lblWeight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblWeight.Location = New System.Drawing.Point(253, 102)
        Me.lblWeight.Name = "lblWeight"
        Me.lblWeight.Size = New System.Drawing.Size(59, 16)
        Me.lblWeight.TabIndex = 74
        Me.lblWeight.Text = "Weight:"
        '
        'txtWeight
        '
        Me.txtWeight.CharacterOnly = False
        Me.txtWeight.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWeight.EnterKey = True
        Me.txtWeight.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeight.ForeColor = System.Drawing.Color.Black
        Me.txtWeight.Location = New System.Drawing.Point(427, 99)
        Me.txtWeight.Mandatory = False
        Me.txtWeight.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.NumericOnly = True
        Me.txtWeight.ReplaceApostrophe = False
        Me.txtWeight.ReplaceChar = False
        Me.txtWeight.ReplacePeriod = False
        Me.txtWeight.SelectAllText = False
        Me.txtWeight.Size = New System.Drawing.Size(50, 23)
        Me.txtWeight.TabIndex = 11
        Me.txtWeight.Tag = "10"
        Me.txtWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.BackColor = System.Drawing.Color.Transparent
        Me.lblHeight.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeight.ForeColor = System.Drawing.Color.Black
        Me.lblHeight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHeight.Location = New System.Drawing.Point(254, 73)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(56, 16)
        Me.lblHeight.TabIndex = 73
        Me.lblHeight.Text = "Height:"
        '
        'lblHip
        '
        Me.lblHip.AutoSize = True
        Me.lblHip.BackColor = System.Drawing.Color.Transparent
        Me.lblHip.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHip.ForeColor = System.Drawing.Color.Black
        Me.lblHip.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHip.Location = New System.Drawing.Point(13, 148)
        Me.lblHip.Name = "lblHip"
        Me.lblHip.Size = New System.Drawing.Size(133, 16)
        Me.lblHip.TabIndex = 72
        Me.lblHip.Text = "Hip Circumference:"
        '
        'lblWaist
        '
        Me.lblWaist.AutoSize = True
        Me.lblWaist.BackColor = System.Drawing.Color.Transparent
        Me.lblWaist.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaist.ForeColor = System.Drawing.Color.Black
        Me.lblWaist.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblWaist.Location = New System.Drawing.Point(13, 122)
        Me.lblWaist.Name = "lblWaist"
        Me.lblWaist.Size = New System.Drawing.Size(102, 16)
        Me.lblWaist.TabIndex = 71
        Me.lblWaist.Text = "Natural Waist:"
        '
        'lblNeck
        '
        Me.lblNeck.AutoSize = True
        Me.lblNeck.BackColor = System.Drawing.Color.Transparent
        Me.lblNeck.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNeck.ForeColor = System.Drawing.Color.Black
        Me.lblNeck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNeck.Location = New System.Drawing.Point(11, 96)
        Me.lblNeck.Name = "lblNeck"
        Me.lblNeck.Size = New System.Drawing.Size(145, 16)
        Me.lblNeck.TabIndex = 70
        Me.lblNeck.Text = "Neck Circumference:"
        '
        'lblBWidth
        '
        Me.lblBWidth.AutoSize = True
        Me.lblBWidth.BackColor = System.Drawing.Color.Transparent
        Me.lblBWidth.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBWidth.ForeColor = System.Drawing.Color.Black
        Me.lblBWidth.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBWidth.Location = New System.Drawing.Point(11, 71)
        Me.lblBWidth.Name = "lblBWidth"
        Me.lblBWidth.Size = New System.Drawing.Size(150, 16)
        Me.lblBWidth.TabIndex = 69
        Me.lblBWidth.Text = "Back Shoulder Width:"
        '
        'lblChest
        '
        Me.lblChest.AutoSize = True
        Me.lblChest.BackColor = System.Drawing.Color.Transparent
        Me.lblChest.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChest.ForeColor = System.Drawing.Color.Black
        Me.lblChest.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblChest.Location = New System.Drawing.Point(11, 19)
        Me.lblChest.Name = "lblChest"
        Me.lblChest.Size = New System.Drawing.Size(151, 16)
        Me.lblChest.TabIndex = 68
        Me.lblChest.Text = "Chest Circumference:"
        '
        'txtHeight
        '
        Me.txtHeight.CharacterOnly = False
        Me.txtHeight.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtHeight.EnterKey = True
        Me.txtHeight.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeight.ForeColor = System.Drawing.Color.Black
        Me.txtHeight.Location = New System.Drawing.Point(427, 70)
        Me.txtHeight.Mandatory = False
        Me.txtHeight.MandatoryColor = System.Drawing.Color.Empty
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.NumericOnly = True
        Me.txtHeight.ReplaceApostrophe = False
        Me.txtHeight.ReplaceChar = False
        Me.txtHeight.ReplacePeriod = False
        Me.txtHeight.SelectAllText = False
        Me.txtHeight.Size = New System.Drawing.Size(50, 23)
        Me.txtHeight.TabIndex = 10
        Me.txtHeight.Tag = "9"
        Me.txtHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHip
        '
        Me.txtHip.CharacterOnly = False
        Me.txtHip.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtHip.EnterKey = True
        Me.txtHip.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHip.ForeColor = System.Drawing.Color.Black
        Me.txtHip.Location = New System.Drawing.Point(187, 147)
        Me.txtHip.Mandatory = False
        Me.txtHip.MandatoryColor = System.Drawing.Color.Empty
        Me.txtHip.Name = "txtHip"
        Me.txtHip.NumericOnly = True
        Me.txtHip.ReplaceApostrophe = False
        Me.txtHip.ReplaceChar = False
        Me.txtHip.ReplacePeriod = False
        Me.txtHip.SelectAllText = False
        Me.txtHip.Size = New System.Drawing.Size(50, 23)
        Me.txtHip.TabIndex = 7
        Me.txtHip.Tag = "6"
        Me.txtHip.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWaist
        '
        Me.txtWaist.CharacterOnly = False
        Me.txtWaist.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWaist.EnterKey = True
        Me.txtWaist.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaist.ForeColor = System.Drawing.Color.Black
        Me.txtWaist.Location = New System.Drawing.Point(187, 121)
        Me.txtWaist.Mandatory = False
        Me.txtWaist.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWaist.Name = "txtWaist"
        Me.txtWaist.NumericOnly = True
        Me.txtWaist.ReplaceApostrophe = False
        Me.txtWaist.ReplaceChar = False
        Me.txtWaist.ReplacePeriod = False
        Me.txtWaist.SelectAllText = False
        Me.txtWaist.Size = New System.Drawing.Size(50, 23)
        Me.txtWaist.TabIndex = 6
        Me.txtWaist.Tag = "5"
        Me.txtWaist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNeck
        '
        Me.txtNeck.CharacterOnly = False
        Me.txtNeck.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNeck.EnterKey = True
        Me.txtNeck.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNeck.ForeColor = System.Drawing.Color.Black
        Me.txtNeck.Location = New System.Drawing.Point(187, 95)
        Me.txtNeck.Mandatory = False
        Me.txtNeck.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNeck.Name = "txtNeck"
        Me.txtNeck.NumericOnly = True
        Me.txtNeck.ReplaceApostrophe = False
        Me.txtNeck.ReplaceChar = False
        Me.txtNeck.ReplacePeriod = False
        Me.txtNeck.SelectAllText = False
        Me.txtNeck.Size = New System.Drawing.Size(50, 23)
        Me.txtNeck.TabIndex = 5
        Me.txtNeck.Tag = "4"
        Me.txtNeck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBWidth
        '
        Me.txtBWidth.CharacterOnly = False
        Me.txtBWidth.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBWidth.EnterKey = True
        Me.txtBWidth.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBWidth.ForeColor = System.Drawing.Color.Black
        Me.txtBWidth.Location = New System.Drawing.Point(187, 69)
        Me.txtBWidth.Mandatory = False
        Me.txtBWidth.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBWidth.Name = "txtBWidth"
        Me.txtBWidth.NumericOnly = True
        Me.txtBWidth.ReplaceApostrophe = False
        Me.txtBWidth.ReplaceChar = False
        Me.txtBWidth.ReplacePeriod = False
        Me.txtBWidth.SelectAllText = False
        Me.txtBWidth.Size = New System.Drawing.Size(50, 23)
        Me.txtBWidth.TabIndex = 4
        Me.txtBWidth.Tag = "3"
        Me.txtBWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtChest
        '
        Me.txtChest.CharacterOnly = False
        Me.txtChest.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtChest.EnterKey = True
        Me.txtChest.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChest.ForeColor = System.Drawing.Color.Black
        Me.txtChest.Location = New System.Drawing.Point(187, 14)
        Me.txtChest.Mandatory = False
        Me.txtChest.MandatoryColor = System.Drawing.Color.Empty
        Me.txtChest.Name = "txtChest"
        Me.txtChest.NumericOnly = True
        Me.txtChest.ReplaceApostrophe = False
        Me.txtChest.ReplaceChar = False
        Me.txtChest.ReplacePeriod = False
        Me.txtChest.SelectAllText = False
        Me.txtChest.Size = New System.Drawing.Size(50, 23)
        Me.txtChest.TabIndex = 2
        Me.txtChest.Tag = "1"
        Me.txtChest.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnDB
        '
        Me.btnDB.Location = New System.Drawing.Point(1286, 32)
        Me.btnDB.Name = "btnDB"
        Me.btnDB.Size = New System.Drawing.Size(51, 17)
        Me.btnDB.TabIndex = 168
        Me.btnDB.Tag = "0"
        Me.btnDB.Text = "DB"
        Me.btnDB.Visible = False
        '
        'btnUnits
        '
        Me.btnUnits.Location = New System.Drawing.Point(1286, 54)
        Me.btnUnits.Name = "btnUnits"
        Me.btnUnits.Size = New System.Drawing.Size(51, 17)
        Me.btnUnits.TabIndex = 166
        Me.btnUnits.Tag = "0"
        Me.btnUnits.Text = "IN"
        Me.btnUnits.Visible = False
        '
        'btnInCM
        '
        Me.btnInCM.Location = New System.Drawing.Point(1286, 98)
        Me.btnInCM.Name = "btnInCM"
        Me.btnInCM.Size = New System.Drawing.Size(52, 17)
        Me.btnInCM.TabIndex = 165
        Me.btnInCM.Tag = "0"
        Me.btnInCM.Text = "In>CM"
        Me.btnInCM.Visible = False
        '
        'btnCmIn
        '
        Me.btnCmIn.Location = New System.Drawing.Point(1286, 76)
        Me.btnCmIn.Name = "btnCmIn"
        Me.btnCmIn.Size = New System.Drawing.Size(52, 17)
        Me.btnCmIn.TabIndex = 164
        Me.btnCmIn.Tag = "0"
        Me.btnCmIn.Text = "CM>In"
        Me.btnCmIn.Visible = False
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.Appearance.Options.UseFont = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.rtfNotes)
        Me.GroupControl4.Location = New System.Drawing.Point(345, 278)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(501, 341)
        Me.GroupControl4.TabIndex = 82
        Me.GroupControl4.Text = "Notes"
        '
        'rtfNotes
        '
        Me.rtfNotes.BackColor = System.Drawing.Color.White
        Me.rtfNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfNotes.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfNotes.Location = New System.Drawing.Point(2, 23)
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.ReadOnly = True
        Me.rtfNotes.Size = New System.Drawing.Size(497, 316)
        Me.rtfNotes.TabIndex = 112
        Me.rtfNotes.Text = ""
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.webMeasures)
        Me.GroupControl5.Location = New System.Drawing.Point(864, 21)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(375, 600)
        Me.GroupControl5.TabIndex = 82
        '
        'webMeasures
        '
        Me.webMeasures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webMeasures.IsWebBrowserContextMenuEnabled = False
        Me.webMeasures.Location = New System.Drawing.Point(2, 22)
        Me.webMeasures.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webMeasures.Name = "webMeasures"
        Me.webMeasures.Size = New System.Drawing.Size(371, 576)
        Me.webMeasures.TabIndex = 75
        '
        'tabMeas
        '
        Me.tabMeas.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMeas.Appearance.Options.UseFont = True
        Me.tabMeas.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMeas.AppearancePage.Header.Options.UseFont = True
        Me.tabMeas.Location = New System.Drawing.Point(3, 3)
        Me.tabMeas.Name = "tabMeas"
        Me.tabMeas.SelectedTabPage = Me.tabMeasurements
        Me.tabMeas.Size = New System.Drawing.Size(1262, 692)
        Me.tabMeas.TabIndex = 0
        Me.tabMeas.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabMeasurements, Me.tabData, Me.tabPhotos, Me.tabSummary})
        Me.tabMeas.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabMeas.Transition.TransitionType = SlideFadeTransition1
        '
        'tabMeasurements
        '
        Me.tabMeasurements.Controls.Add(Me.GroupControl2)
        Me.tabMeasurements.Controls.Add(Me.lstCharts)
        Me.tabMeasurements.Controls.Add(Me.GroupControl1)
        Me.tabMeasurements.Controls.Add(Me.GroupControl5)
        Me.tabMeasurements.Controls.Add(Me.GroupControl4)
        Me.tabMeasurements.ImageOptions.Image = CType(resources.GetObject("tabMeasurements.ImageOptions.Image"), System.Drawing.Image)
        Me.tabMeasurements.Name = "tabMeasurements"
        Me.tabMeasurements.Size = New System.Drawing.Size(1260, 648)
        Me.tabMeasurements.Text = "Measurements"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.Appearance.Options.UseFont = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl2.Location = New System.Drawing.Point(345, 22)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(501, 238)
        Me.GroupControl2.TabIndex = 170
        Me.GroupControl2.Text = "Required Measurements"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl11)
        Me.XtraScrollableControl2.Controls.Add(Me.chkSeated)
        Me.XtraScrollableControl2.Controls.Add(Me.lblChest)
        Me.XtraScrollableControl2.Controls.Add(Me.txtHeight)
        Me.XtraScrollableControl2.Controls.Add(Me.lblCrotchLength)
        Me.XtraScrollableControl2.Controls.Add(Me.txtBWidth)
        Me.XtraScrollableControl2.Controls.Add(Me.txtNeck)
        Me.XtraScrollableControl2.Controls.Add(Me.lblBraSize)
        Me.XtraScrollableControl2.Controls.Add(Me.lblBWidth)
        Me.XtraScrollableControl2.Controls.Add(Me.txtChest)
        Me.XtraScrollableControl2.Controls.Add(Me.txtWaist)
        Me.XtraScrollableControl2.Controls.Add(Me.lblHip)
        Me.XtraScrollableControl2.Controls.Add(Me.txtBicep)
        Me.XtraScrollableControl2.Controls.Add(Me.txtCrotchLength)
        Me.XtraScrollableControl2.Controls.Add(Me.txtCb)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbBraSize)
        Me.XtraScrollableControl2.Controls.Add(Me.lblWaist)
        Me.XtraScrollableControl2.Controls.Add(Me.lblCb)
        Me.XtraScrollableControl2.Controls.Add(Me.lblBicep)
        Me.XtraScrollableControl2.Controls.Add(Me.lblWeight)
        Me.XtraScrollableControl2.Controls.Add(Me.lblHeight)
        Me.XtraScrollableControl2.Controls.Add(Me.txtWeight)
        Me.XtraScrollableControl2.Controls.Add(Me.lblNeck)
        Me.XtraScrollableControl2.Controls.Add(Me.txtHip)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 23)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(497, 213)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(325, 167)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(100, 2)
        Me.LabelControl11.TabIndex = 169
        '
        'chkSeated
        '
        Me.chkSeated.Location = New System.Drawing.Point(321, 175)
        Me.chkSeated.Name = "chkSeated"
        Me.chkSeated.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSeated.Properties.Appearance.Options.UseFont = True
        Me.chkSeated.Properties.Caption = "Seated Figure"
        Me.chkSeated.Size = New System.Drawing.Size(134, 20)
        Me.chkSeated.TabIndex = 170
        '
        'tabData
        '
        Me.tabData.Controls.Add(Me.GroupControl3)
        Me.tabData.Controls.Add(Me.grpNotes)
        Me.tabData.ImageOptions.Image = CType(resources.GetObject("tabData.ImageOptions.Image"), System.Drawing.Image)
        Me.tabData.Name = "tabData"
        Me.tabData.Size = New System.Drawing.Size(1260, 648)
        Me.tabData.Text = "Optional Data"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.webOptional)
        Me.GroupControl3.Location = New System.Drawing.Point(586, 8)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(375, 600)
        Me.GroupControl3.TabIndex = 151
        '
        'webOptional
        '
        Me.webOptional.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webOptional.IsWebBrowserContextMenuEnabled = False
        Me.webOptional.Location = New System.Drawing.Point(2, 22)
        Me.webOptional.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webOptional.Name = "webOptional"
        Me.webOptional.Size = New System.Drawing.Size(371, 576)
        Me.webOptional.TabIndex = 75
        '
        'grpNotes
        '
        Me.grpNotes.Appearance.BackColor = System.Drawing.Color.White
        Me.grpNotes.Appearance.Options.UseBackColor = True
        Me.grpNotes.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpNotes.AppearanceCaption.Options.UseFont = True
        Me.grpNotes.Controls.Add(Me.t)
        Me.grpNotes.Location = New System.Drawing.Point(8, 8)
        Me.grpNotes.Name = "grpNotes"
        Me.grpNotes.Size = New System.Drawing.Size(562, 511)
        Me.grpNotes.TabIndex = 150
        '
        't
        '
        Me.t.Appearance.BackColor = System.Drawing.Color.White
        Me.t.Appearance.Options.UseBackColor = True
        Me.t.Controls.Add(Me.chkSaveLabels)
        Me.t.Controls.Add(Me.Label35)
        Me.t.Controls.Add(Me.txtFloorLength)
        Me.t.Controls.Add(Me.Label32)
        Me.t.Controls.Add(Me.txtKneeLength)
        Me.t.Controls.Add(Me.Label31)
        Me.t.Controls.Add(Me.txtSideseamFloor)
        Me.t.Controls.Add(Me.Label29)
        Me.t.Controls.Add(Me.txtHighHipCir)
        Me.t.Controls.Add(Me.Label24)
        Me.t.Controls.Add(Me.txtElbowLength)
        Me.t.Controls.Add(Me.Label19)
        Me.t.Controls.Add(Me.txtKneeDepth)
        Me.t.Controls.Add(Me.Label15)
        Me.t.Controls.Add(Me.txtUnderBust)
        Me.t.Controls.Add(Me.Label9)
        Me.t.Controls.Add(Me.Label8)
        Me.t.Controls.Add(Me.txtDartHorz)
        Me.t.Controls.Add(Me.Label7)
        Me.t.Controls.Add(Me.txtDartPtVert)
        Me.t.Controls.Add(Me.Label5)
        Me.t.Controls.Add(Me.txtInseamLength)
        Me.t.Controls.Add(Me.Label4)
        Me.t.Controls.Add(Me.txtWristLength)
        Me.t.Controls.Add(Me.Label3)
        Me.t.Controls.Add(Me.txtShortLength)
        Me.t.Controls.Add(Me.txtMeas10)
        Me.t.Controls.Add(Me.txtMeas9)
        Me.t.Controls.Add(Me.Label11)
        Me.t.Controls.Add(Me.Label12)
        Me.t.Controls.Add(Me.txtMeas8)
        Me.t.Controls.Add(Me.lblMeas10)
        Me.t.Controls.Add(Me.txtMeas1)
        Me.t.Controls.Add(Me.txtMeas6)
        Me.t.Controls.Add(Me.lblMeas9)
        Me.t.Controls.Add(Me.txtMeas7)
        Me.t.Controls.Add(Me.lblMeas8)
        Me.t.Controls.Add(Me.lblMeas6)
        Me.t.Controls.Add(Me.txtMeas5)
        Me.t.Controls.Add(Me.lblMeas5)
        Me.t.Controls.Add(Me.txtMeas4)
        Me.t.Controls.Add(Me.lblMeas7)
        Me.t.Controls.Add(Me.txtMeas3)
        Me.t.Controls.Add(Me.lblMeas3)
        Me.t.Controls.Add(Me.txtMeas2)
        Me.t.Controls.Add(Me.lblMeas4)
        Me.t.Controls.Add(Me.lblMeas2)
        Me.t.Controls.Add(Me.lblMeas1)
        Me.t.Dock = System.Windows.Forms.DockStyle.Fill
        Me.t.Location = New System.Drawing.Point(2, 22)
        Me.t.Name = "t"
        Me.t.Size = New System.Drawing.Size(558, 487)
        Me.t.TabIndex = 0
        '
        'chkSaveLabels
        '
        Me.chkSaveLabels.Location = New System.Drawing.Point(264, 74)
        Me.chkSaveLabels.Name = "chkSaveLabels"
        Me.chkSaveLabels.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSaveLabels.Properties.Appearance.Options.UseFont = True
        Me.chkSaveLabels.Properties.Caption = "Save labels as default"
        Me.chkSaveLabels.Size = New System.Drawing.Size(188, 20)
        Me.chkSaveLabels.TabIndex = 225
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(9, 133)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(162, 16)
        Me.Label35.TabIndex = 224
        Me.Label35.Text = "Center Back/Floor Length:"
        '
        'txtFloorLength
        '
        Me.txtFloorLength.CharacterOnly = False
        Me.txtFloorLength.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFloorLength.EnterKey = True
        Me.txtFloorLength.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtFloorLength.ForeColor = System.Drawing.Color.Black
        Me.txtFloorLength.Location = New System.Drawing.Point(176, 129)
        Me.txtFloorLength.Mandatory = False
        Me.txtFloorLength.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFloorLength.MaxLength = 25
        Me.txtFloorLength.Name = "txtFloorLength"
        Me.txtFloorLength.NumericOnly = True
        Me.txtFloorLength.ReplaceApostrophe = False
        Me.txtFloorLength.ReplaceChar = False
        Me.txtFloorLength.ReplacePeriod = False
        Me.txtFloorLength.SelectAllText = False
        Me.txtFloorLength.Size = New System.Drawing.Size(50, 23)
        Me.txtFloorLength.TabIndex = 19
        Me.txtFloorLength.Tag = "3"
        Me.txtFloorLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(9, 105)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(162, 16)
        Me.Label32.TabIndex = 218
        Me.Label32.Text = "Center Back/Knee Length:"
        '
        'txtKneeLength
        '
        Me.txtKneeLength.CharacterOnly = False
        Me.txtKneeLength.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtKneeLength.EnterKey = True
        Me.txtKneeLength.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtKneeLength.ForeColor = System.Drawing.Color.Black
        Me.txtKneeLength.Location = New System.Drawing.Point(176, 102)
        Me.txtKneeLength.Mandatory = False
        Me.txtKneeLength.MandatoryColor = System.Drawing.Color.Empty
        Me.txtKneeLength.MaxLength = 25
        Me.txtKneeLength.Name = "txtKneeLength"
        Me.txtKneeLength.NumericOnly = True
        Me.txtKneeLength.ReplaceApostrophe = False
        Me.txtKneeLength.ReplaceChar = False
        Me.txtKneeLength.ReplacePeriod = False
        Me.txtKneeLength.SelectAllText = False
        Me.txtKneeLength.Size = New System.Drawing.Size(50, 23)
        Me.txtKneeLength.TabIndex = 18
        Me.txtKneeLength.Tag = "2"
        Me.txtKneeLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(9, 214)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(121, 16)
        Me.Label31.TabIndex = 216
        Me.Label31.Text = "Sideseam to Floor:"
        '
        'txtSideseamFloor
        '
        Me.txtSideseamFloor.CharacterOnly = False
        Me.txtSideseamFloor.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSideseamFloor.EnterKey = True
        Me.txtSideseamFloor.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSideseamFloor.ForeColor = System.Drawing.Color.Black
        Me.txtSideseamFloor.Location = New System.Drawing.Point(176, 210)
        Me.txtSideseamFloor.Mandatory = False
        Me.txtSideseamFloor.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSideseamFloor.MaxLength = 25
        Me.txtSideseamFloor.Name = "txtSideseamFloor"
        Me.txtSideseamFloor.NumericOnly = True
        Me.txtSideseamFloor.ReplaceApostrophe = False
        Me.txtSideseamFloor.ReplaceChar = False
        Me.txtSideseamFloor.ReplacePeriod = False
        Me.txtSideseamFloor.SelectAllText = False
        Me.txtSideseamFloor.Size = New System.Drawing.Size(50, 23)
        Me.txtSideseamFloor.TabIndex = 22
        Me.txtSideseamFloor.Tag = "6"
        Me.txtSideseamFloor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(9, 324)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(161, 16)
        Me.Label29.TabIndex = 212
        Me.Label29.Text = "Low Waist Circumference:"
        '
        'txtHighHipCir
        '
        Me.txtHighHipCir.CharacterOnly = False
        Me.txtHighHipCir.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtHighHipCir.EnterKey = True
        Me.txtHighHipCir.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtHighHipCir.ForeColor = System.Drawing.Color.Black
        Me.txtHighHipCir.Location = New System.Drawing.Point(176, 317)
        Me.txtHighHipCir.Mandatory = False
        Me.txtHighHipCir.MandatoryColor = System.Drawing.Color.Empty
        Me.txtHighHipCir.MaxLength = 25
        Me.txtHighHipCir.Name = "txtHighHipCir"
        Me.txtHighHipCir.NumericOnly = True
        Me.txtHighHipCir.ReplaceApostrophe = False
        Me.txtHighHipCir.ReplaceChar = False
        Me.txtHighHipCir.ReplacePeriod = False
        Me.txtHighHipCir.SelectAllText = False
        Me.txtHighHipCir.Size = New System.Drawing.Size(50, 23)
        Me.txtHighHipCir.TabIndex = 26
        Me.txtHighHipCir.Tag = "17"
        Me.txtHighHipCir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(9, 350)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(125, 16)
        Me.Label24.TabIndex = 202
        Me.Label24.Text = "Underarm to Elbow:"
        '
        'txtElbowLength
        '
        Me.txtElbowLength.CharacterOnly = False
        Me.txtElbowLength.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtElbowLength.EnterKey = True
        Me.txtElbowLength.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtElbowLength.ForeColor = System.Drawing.Color.Black
        Me.txtElbowLength.Location = New System.Drawing.Point(176, 344)
        Me.txtElbowLength.Mandatory = False
        Me.txtElbowLength.MandatoryColor = System.Drawing.Color.Empty
        Me.txtElbowLength.MaxLength = 25
        Me.txtElbowLength.Name = "txtElbowLength"
        Me.txtElbowLength.NumericOnly = True
        Me.txtElbowLength.ReplaceApostrophe = False
        Me.txtElbowLength.ReplaceChar = False
        Me.txtElbowLength.ReplacePeriod = False
        Me.txtElbowLength.SelectAllText = False
        Me.txtElbowLength.Size = New System.Drawing.Size(50, 23)
        Me.txtElbowLength.TabIndex = 27
        Me.txtElbowLength.Tag = "7"
        Me.txtElbowLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(9, 186)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 16)
        Me.Label19.TabIndex = 192
        Me.Label19.Text = "Knee Depth:"
        '
        'txtKneeDepth
        '
        Me.txtKneeDepth.CharacterOnly = False
        Me.txtKneeDepth.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtKneeDepth.EnterKey = True
        Me.txtKneeDepth.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtKneeDepth.ForeColor = System.Drawing.Color.Black
        Me.txtKneeDepth.Location = New System.Drawing.Point(176, 183)
        Me.txtKneeDepth.Mandatory = False
        Me.txtKneeDepth.MandatoryColor = System.Drawing.Color.Empty
        Me.txtKneeDepth.MaxLength = 25
        Me.txtKneeDepth.Name = "txtKneeDepth"
        Me.txtKneeDepth.NumericOnly = True
        Me.txtKneeDepth.ReplaceApostrophe = False
        Me.txtKneeDepth.ReplaceChar = False
        Me.txtKneeDepth.ReplacePeriod = False
        Me.txtKneeDepth.SelectAllText = False
        Me.txtKneeDepth.Size = New System.Drawing.Size(50, 23)
        Me.txtKneeDepth.TabIndex = 21
        Me.txtKneeDepth.Tag = "10"
        Me.txtKneeDepth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(9, 297)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(162, 16)
        Me.Label15.TabIndex = 186
        Me.Label15.Text = "Underbust Circumference:"
        '
        'txtUnderBust
        '
        Me.txtUnderBust.CharacterOnly = False
        Me.txtUnderBust.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtUnderBust.EnterKey = True
        Me.txtUnderBust.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtUnderBust.ForeColor = System.Drawing.Color.Black
        Me.txtUnderBust.Location = New System.Drawing.Point(176, 291)
        Me.txtUnderBust.Mandatory = False
        Me.txtUnderBust.MandatoryColor = System.Drawing.Color.Empty
        Me.txtUnderBust.MaxLength = 25
        Me.txtUnderBust.Name = "txtUnderBust"
        Me.txtUnderBust.NumericOnly = True
        Me.txtUnderBust.ReplaceApostrophe = False
        Me.txtUnderBust.ReplaceChar = False
        Me.txtUnderBust.ReplacePeriod = False
        Me.txtUnderBust.SelectAllText = False
        Me.txtUnderBust.Size = New System.Drawing.Size(50, 23)
        Me.txtUnderBust.TabIndex = 25
        Me.txtUnderBust.Tag = "16"
        Me.txtUnderBust.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(10, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(522, 41)
        Me.Label9.TabIndex = 180
        Me.Label9.Text = "Data entered here is optional.  It is not used directly by the program and will n" & _
    "ot affect how the patterns draft.  Data can be used as a reference for making d" & _
    "esign and fit settings.  "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(9, 269)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(132, 16)
        Me.Label8.TabIndex = 179
        Me.Label8.Text = "Dart Point Horizontal:"
        '
        'txtDartHorz
        '
        Me.txtDartHorz.CharacterOnly = False
        Me.txtDartHorz.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtDartHorz.EnterKey = True
        Me.txtDartHorz.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtDartHorz.ForeColor = System.Drawing.Color.Black
        Me.txtDartHorz.Location = New System.Drawing.Point(176, 264)
        Me.txtDartHorz.Mandatory = False
        Me.txtDartHorz.MandatoryColor = System.Drawing.Color.Empty
        Me.txtDartHorz.MaxLength = 25
        Me.txtDartHorz.Name = "txtDartHorz"
        Me.txtDartHorz.NumericOnly = True
        Me.txtDartHorz.ReplaceApostrophe = False
        Me.txtDartHorz.ReplaceChar = False
        Me.txtDartHorz.ReplacePeriod = False
        Me.txtDartHorz.SelectAllText = False
        Me.txtDartHorz.Size = New System.Drawing.Size(50, 23)
        Me.txtDartHorz.TabIndex = 24
        Me.txtDartHorz.Tag = "12"
        Me.txtDartHorz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(9, 243)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 16)
        Me.Label7.TabIndex = 177
        Me.Label7.Text = "Dart Point Vertical:"
        '
        'txtDartPtVert
        '
        Me.txtDartPtVert.CharacterOnly = False
        Me.txtDartPtVert.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtDartPtVert.EnterKey = True
        Me.txtDartPtVert.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtDartPtVert.ForeColor = System.Drawing.Color.Black
        Me.txtDartPtVert.Location = New System.Drawing.Point(176, 237)
        Me.txtDartPtVert.Mandatory = False
        Me.txtDartPtVert.MandatoryColor = System.Drawing.Color.Empty
        Me.txtDartPtVert.MaxLength = 25
        Me.txtDartPtVert.Name = "txtDartPtVert"
        Me.txtDartPtVert.NumericOnly = True
        Me.txtDartPtVert.ReplaceApostrophe = False
        Me.txtDartPtVert.ReplaceChar = False
        Me.txtDartPtVert.ReplacePeriod = False
        Me.txtDartPtVert.SelectAllText = False
        Me.txtDartPtVert.Size = New System.Drawing.Size(50, 23)
        Me.txtDartPtVert.TabIndex = 23
        Me.txtDartPtVert.Tag = "11"
        Me.txtDartPtVert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(9, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 16)
        Me.Label5.TabIndex = 173
        Me.Label5.Text = "Pant Inseam Length:"
        '
        'txtInseamLength
        '
        Me.txtInseamLength.CharacterOnly = False
        Me.txtInseamLength.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtInseamLength.EnterKey = True
        Me.txtInseamLength.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtInseamLength.ForeColor = System.Drawing.Color.Black
        Me.txtInseamLength.Location = New System.Drawing.Point(176, 156)
        Me.txtInseamLength.Mandatory = False
        Me.txtInseamLength.MandatoryColor = System.Drawing.Color.Empty
        Me.txtInseamLength.MaxLength = 25
        Me.txtInseamLength.Name = "txtInseamLength"
        Me.txtInseamLength.NumericOnly = True
        Me.txtInseamLength.ReplaceApostrophe = False
        Me.txtInseamLength.ReplaceChar = False
        Me.txtInseamLength.ReplacePeriod = False
        Me.txtInseamLength.SelectAllText = False
        Me.txtInseamLength.Size = New System.Drawing.Size(50, 23)
        Me.txtInseamLength.TabIndex = 20
        Me.txtInseamLength.Tag = "4"
        Me.txtInseamLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(9, 376)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 16)
        Me.Label4.TabIndex = 171
        Me.Label4.Text = "Underarm to Wrist:"
        '
        'txtWristLength
        '
        Me.txtWristLength.CharacterOnly = False
        Me.txtWristLength.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWristLength.EnterKey = True
        Me.txtWristLength.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtWristLength.ForeColor = System.Drawing.Color.Black
        Me.txtWristLength.Location = New System.Drawing.Point(176, 371)
        Me.txtWristLength.Mandatory = False
        Me.txtWristLength.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWristLength.MaxLength = 25
        Me.txtWristLength.Name = "txtWristLength"
        Me.txtWristLength.NumericOnly = True
        Me.txtWristLength.ReplaceApostrophe = False
        Me.txtWristLength.ReplaceChar = False
        Me.txtWristLength.ReplacePeriod = False
        Me.txtWristLength.SelectAllText = False
        Me.txtWristLength.Size = New System.Drawing.Size(50, 23)
        Me.txtWristLength.TabIndex = 28
        Me.txtWristLength.Tag = "8"
        Me.txtWristLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(9, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 16)
        Me.Label3.TabIndex = 169
        Me.Label3.Text = "Center Back/Top Length:"
        '
        'txtShortLength
        '
        Me.txtShortLength.CharacterOnly = False
        Me.txtShortLength.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtShortLength.EnterKey = True
        Me.txtShortLength.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtShortLength.ForeColor = System.Drawing.Color.Black
        Me.txtShortLength.Location = New System.Drawing.Point(176, 75)
        Me.txtShortLength.Mandatory = False
        Me.txtShortLength.MandatoryColor = System.Drawing.Color.Empty
        Me.txtShortLength.MaxLength = 25
        Me.txtShortLength.Name = "txtShortLength"
        Me.txtShortLength.NumericOnly = True
        Me.txtShortLength.ReplaceApostrophe = False
        Me.txtShortLength.ReplaceChar = False
        Me.txtShortLength.ReplacePeriod = False
        Me.txtShortLength.SelectAllText = False
        Me.txtShortLength.Size = New System.Drawing.Size(50, 23)
        Me.txtShortLength.TabIndex = 17
        Me.txtShortLength.Tag = "1"
        Me.txtShortLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMeas10
        '
        Me.txtMeas10.CharacterOnly = False
        Me.txtMeas10.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMeas10.EnterKey = True
        Me.txtMeas10.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtMeas10.ForeColor = System.Drawing.Color.Black
        Me.txtMeas10.Location = New System.Drawing.Point(443, 372)
        Me.txtMeas10.Mandatory = False
        Me.txtMeas10.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMeas10.MaxLength = 25
        Me.txtMeas10.Name = "txtMeas10"
        Me.txtMeas10.NumericOnly = True
        Me.txtMeas10.ReplaceApostrophe = False
        Me.txtMeas10.ReplaceChar = True
        Me.txtMeas10.ReplacePeriod = False
        Me.txtMeas10.SelectAllText = False
        Me.txtMeas10.Size = New System.Drawing.Size(45, 23)
        Me.txtMeas10.TabIndex = 48
        Me.txtMeas10.Tag = "10"
        Me.txtMeas10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMeas9
        '
        Me.txtMeas9.CharacterOnly = False
        Me.txtMeas9.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMeas9.EnterKey = True
        Me.txtMeas9.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtMeas9.ForeColor = System.Drawing.Color.Black
        Me.txtMeas9.Location = New System.Drawing.Point(443, 345)
        Me.txtMeas9.Mandatory = False
        Me.txtMeas9.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMeas9.MaxLength = 25
        Me.txtMeas9.Name = "txtMeas9"
        Me.txtMeas9.NumericOnly = True
        Me.txtMeas9.ReplaceApostrophe = False
        Me.txtMeas9.ReplaceChar = True
        Me.txtMeas9.ReplacePeriod = False
        Me.txtMeas9.SelectAllText = False
        Me.txtMeas9.Size = New System.Drawing.Size(45, 23)
        Me.txtMeas9.TabIndex = 46
        Me.txtMeas9.Tag = "9"
        Me.txtMeas9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(440, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 16)
        Me.Label11.TabIndex = 160
        Me.Label11.Text = "Meas."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(263, 107)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(134, 16)
        Me.Label12.TabIndex = 159
        Me.Label12.Text = "Measurement Labels"
        '
        'txtMeas8
        '
        Me.txtMeas8.CharacterOnly = False
        Me.txtMeas8.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMeas8.EnterKey = True
        Me.txtMeas8.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtMeas8.ForeColor = System.Drawing.Color.Black
        Me.txtMeas8.Location = New System.Drawing.Point(443, 319)
        Me.txtMeas8.Mandatory = False
        Me.txtMeas8.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMeas8.MaxLength = 25
        Me.txtMeas8.Name = "txtMeas8"
        Me.txtMeas8.NumericOnly = True
        Me.txtMeas8.ReplaceApostrophe = False
        Me.txtMeas8.ReplaceChar = False
        Me.txtMeas8.ReplacePeriod = False
        Me.txtMeas8.SelectAllText = False
        Me.txtMeas8.Size = New System.Drawing.Size(45, 23)
        Me.txtMeas8.TabIndex = 44
        Me.txtMeas8.Tag = "8"
        Me.txtMeas8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMeas10
        '
        Me.lblMeas10.CharacterOnly = False
        Me.lblMeas10.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblMeas10.EnterKey = True
        Me.lblMeas10.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblMeas10.ForeColor = System.Drawing.Color.Black
        Me.lblMeas10.Location = New System.Drawing.Point(266, 371)
        Me.lblMeas10.Mandatory = False
        Me.lblMeas10.MandatoryColor = System.Drawing.Color.Empty
        Me.lblMeas10.MaxLength = 25
        Me.lblMeas10.Name = "lblMeas10"
        Me.lblMeas10.NumericOnly = False
        Me.lblMeas10.ReplaceApostrophe = False
        Me.lblMeas10.ReplaceChar = False
        Me.lblMeas10.ReplacePeriod = False
        Me.lblMeas10.SelectAllText = False
        Me.lblMeas10.Size = New System.Drawing.Size(171, 23)
        Me.lblMeas10.TabIndex = 47
        Me.lblMeas10.Tag = "10"
        '
        'txtMeas1
        '
        Me.txtMeas1.CharacterOnly = False
        Me.txtMeas1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMeas1.EnterKey = True
        Me.txtMeas1.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtMeas1.ForeColor = System.Drawing.Color.Black
        Me.txtMeas1.Location = New System.Drawing.Point(443, 129)
        Me.txtMeas1.Mandatory = False
        Me.txtMeas1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMeas1.MaxLength = 25
        Me.txtMeas1.Multiline = True
        Me.txtMeas1.Name = "txtMeas1"
        Me.txtMeas1.NumericOnly = True
        Me.txtMeas1.ReplaceApostrophe = False
        Me.txtMeas1.ReplaceChar = False
        Me.txtMeas1.ReplacePeriod = False
        Me.txtMeas1.SelectAllText = False
        Me.txtMeas1.Size = New System.Drawing.Size(45, 20)
        Me.txtMeas1.TabIndex = 30
        Me.txtMeas1.Tag = "1"
        Me.txtMeas1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMeas6
        '
        Me.txtMeas6.AcceptsReturn = True
        Me.txtMeas6.CharacterOnly = False
        Me.txtMeas6.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMeas6.EnterKey = True
        Me.txtMeas6.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtMeas6.ForeColor = System.Drawing.Color.Black
        Me.txtMeas6.Location = New System.Drawing.Point(443, 264)
        Me.txtMeas6.Mandatory = False
        Me.txtMeas6.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMeas6.MaxLength = 25
        Me.txtMeas6.Name = "txtMeas6"
        Me.txtMeas6.NumericOnly = True
        Me.txtMeas6.ReplaceApostrophe = False
        Me.txtMeas6.ReplaceChar = False
        Me.txtMeas6.ReplacePeriod = False
        Me.txtMeas6.SelectAllText = False
        Me.txtMeas6.Size = New System.Drawing.Size(45, 23)
        Me.txtMeas6.TabIndex = 40
        Me.txtMeas6.Tag = "6"
        Me.txtMeas6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMeas9
        '
        Me.lblMeas9.CharacterOnly = False
        Me.lblMeas9.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblMeas9.EnterKey = True
        Me.lblMeas9.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblMeas9.ForeColor = System.Drawing.Color.Black
        Me.lblMeas9.Location = New System.Drawing.Point(266, 344)
        Me.lblMeas9.Mandatory = False
        Me.lblMeas9.MandatoryColor = System.Drawing.Color.Empty
        Me.lblMeas9.MaxLength = 25
        Me.lblMeas9.Name = "lblMeas9"
        Me.lblMeas9.NumericOnly = False
        Me.lblMeas9.ReplaceApostrophe = False
        Me.lblMeas9.ReplaceChar = False
        Me.lblMeas9.ReplacePeriod = False
        Me.lblMeas9.SelectAllText = False
        Me.lblMeas9.Size = New System.Drawing.Size(171, 23)
        Me.lblMeas9.TabIndex = 45
        Me.lblMeas9.Tag = "9"
        '
        'txtMeas7
        '
        Me.txtMeas7.CharacterOnly = False
        Me.txtMeas7.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMeas7.EnterKey = True
        Me.txtMeas7.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtMeas7.ForeColor = System.Drawing.Color.Black
        Me.txtMeas7.Location = New System.Drawing.Point(443, 292)
        Me.txtMeas7.Mandatory = False
        Me.txtMeas7.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMeas7.MaxLength = 25
        Me.txtMeas7.Name = "txtMeas7"
        Me.txtMeas7.NumericOnly = True
        Me.txtMeas7.ReplaceApostrophe = False
        Me.txtMeas7.ReplaceChar = False
        Me.txtMeas7.ReplacePeriod = False
        Me.txtMeas7.SelectAllText = False
        Me.txtMeas7.Size = New System.Drawing.Size(45, 23)
        Me.txtMeas7.TabIndex = 42
        Me.txtMeas7.Tag = "7"
        Me.txtMeas7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMeas8
        '
        Me.lblMeas8.CharacterOnly = False
        Me.lblMeas8.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblMeas8.EnterKey = True
        Me.lblMeas8.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblMeas8.ForeColor = System.Drawing.Color.Black
        Me.lblMeas8.Location = New System.Drawing.Point(266, 317)
        Me.lblMeas8.Mandatory = False
        Me.lblMeas8.MandatoryColor = System.Drawing.Color.Empty
        Me.lblMeas8.MaxLength = 25
        Me.lblMeas8.Name = "lblMeas8"
        Me.lblMeas8.NumericOnly = False
        Me.lblMeas8.ReplaceApostrophe = False
        Me.lblMeas8.ReplaceChar = False
        Me.lblMeas8.ReplacePeriod = False
        Me.lblMeas8.SelectAllText = False
        Me.lblMeas8.Size = New System.Drawing.Size(171, 23)
        Me.lblMeas8.TabIndex = 43
        Me.lblMeas8.Tag = "8"
        '
        'lblMeas6
        '
        Me.lblMeas6.CharacterOnly = False
        Me.lblMeas6.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblMeas6.EnterKey = True
        Me.lblMeas6.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblMeas6.ForeColor = System.Drawing.Color.Black
        Me.lblMeas6.Location = New System.Drawing.Point(266, 264)
        Me.lblMeas6.Mandatory = False
        Me.lblMeas6.MandatoryColor = System.Drawing.Color.Empty
        Me.lblMeas6.MaxLength = 25
        Me.lblMeas6.Name = "lblMeas6"
        Me.lblMeas6.NumericOnly = False
        Me.lblMeas6.ReplaceApostrophe = False
        Me.lblMeas6.ReplaceChar = False
        Me.lblMeas6.ReplacePeriod = False
        Me.lblMeas6.SelectAllText = False
        Me.lblMeas6.Size = New System.Drawing.Size(171, 23)
        Me.lblMeas6.TabIndex = 39
        Me.lblMeas6.Tag = "6"
        '
        'txtMeas5
        '
        Me.txtMeas5.CharacterOnly = False
        Me.txtMeas5.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMeas5.EnterKey = True
        Me.txtMeas5.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtMeas5.ForeColor = System.Drawing.Color.Black
        Me.txtMeas5.Location = New System.Drawing.Point(443, 237)
        Me.txtMeas5.Mandatory = False
        Me.txtMeas5.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMeas5.MaxLength = 25
        Me.txtMeas5.Name = "txtMeas5"
        Me.txtMeas5.NumericOnly = True
        Me.txtMeas5.ReplaceApostrophe = False
        Me.txtMeas5.ReplaceChar = False
        Me.txtMeas5.ReplacePeriod = False
        Me.txtMeas5.SelectAllText = False
        Me.txtMeas5.Size = New System.Drawing.Size(45, 23)
        Me.txtMeas5.TabIndex = 38
        Me.txtMeas5.Tag = "5"
        Me.txtMeas5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMeas5
        '
        Me.lblMeas5.CharacterOnly = False
        Me.lblMeas5.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblMeas5.EnterKey = True
        Me.lblMeas5.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblMeas5.ForeColor = System.Drawing.Color.Black
        Me.lblMeas5.Location = New System.Drawing.Point(266, 237)
        Me.lblMeas5.Mandatory = False
        Me.lblMeas5.MandatoryColor = System.Drawing.Color.Empty
        Me.lblMeas5.MaxLength = 25
        Me.lblMeas5.Name = "lblMeas5"
        Me.lblMeas5.NumericOnly = False
        Me.lblMeas5.ReplaceApostrophe = False
        Me.lblMeas5.ReplaceChar = False
        Me.lblMeas5.ReplacePeriod = False
        Me.lblMeas5.SelectAllText = False
        Me.lblMeas5.Size = New System.Drawing.Size(171, 23)
        Me.lblMeas5.TabIndex = 37
        Me.lblMeas5.Tag = "5"
        '
        'txtMeas4
        '
        Me.txtMeas4.CharacterOnly = False
        Me.txtMeas4.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMeas4.EnterKey = True
        Me.txtMeas4.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtMeas4.ForeColor = System.Drawing.Color.Black
        Me.txtMeas4.Location = New System.Drawing.Point(443, 211)
        Me.txtMeas4.Mandatory = False
        Me.txtMeas4.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMeas4.MaxLength = 25
        Me.txtMeas4.Name = "txtMeas4"
        Me.txtMeas4.NumericOnly = True
        Me.txtMeas4.ReplaceApostrophe = False
        Me.txtMeas4.ReplaceChar = False
        Me.txtMeas4.ReplacePeriod = False
        Me.txtMeas4.SelectAllText = False
        Me.txtMeas4.Size = New System.Drawing.Size(45, 23)
        Me.txtMeas4.TabIndex = 36
        Me.txtMeas4.Tag = "4"
        Me.txtMeas4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMeas7
        '
        Me.lblMeas7.CharacterOnly = False
        Me.lblMeas7.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblMeas7.EnterKey = True
        Me.lblMeas7.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblMeas7.ForeColor = System.Drawing.Color.Black
        Me.lblMeas7.Location = New System.Drawing.Point(266, 290)
        Me.lblMeas7.Mandatory = False
        Me.lblMeas7.MandatoryColor = System.Drawing.Color.Empty
        Me.lblMeas7.MaxLength = 25
        Me.lblMeas7.Name = "lblMeas7"
        Me.lblMeas7.NumericOnly = False
        Me.lblMeas7.ReplaceApostrophe = False
        Me.lblMeas7.ReplaceChar = False
        Me.lblMeas7.ReplacePeriod = False
        Me.lblMeas7.SelectAllText = False
        Me.lblMeas7.Size = New System.Drawing.Size(171, 23)
        Me.lblMeas7.TabIndex = 41
        Me.lblMeas7.Tag = "7"
        '
        'txtMeas3
        '
        Me.txtMeas3.CharacterOnly = False
        Me.txtMeas3.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMeas3.EnterKey = True
        Me.txtMeas3.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtMeas3.ForeColor = System.Drawing.Color.Black
        Me.txtMeas3.Location = New System.Drawing.Point(443, 185)
        Me.txtMeas3.Mandatory = False
        Me.txtMeas3.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMeas3.MaxLength = 25
        Me.txtMeas3.Name = "txtMeas3"
        Me.txtMeas3.NumericOnly = True
        Me.txtMeas3.ReplaceApostrophe = False
        Me.txtMeas3.ReplaceChar = False
        Me.txtMeas3.ReplacePeriod = False
        Me.txtMeas3.SelectAllText = False
        Me.txtMeas3.Size = New System.Drawing.Size(45, 23)
        Me.txtMeas3.TabIndex = 34
        Me.txtMeas3.Tag = "3"
        Me.txtMeas3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMeas3
        '
        Me.lblMeas3.CharacterOnly = False
        Me.lblMeas3.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblMeas3.EnterKey = True
        Me.lblMeas3.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblMeas3.ForeColor = System.Drawing.Color.Black
        Me.lblMeas3.Location = New System.Drawing.Point(266, 185)
        Me.lblMeas3.Mandatory = False
        Me.lblMeas3.MandatoryColor = System.Drawing.Color.Empty
        Me.lblMeas3.MaxLength = 25
        Me.lblMeas3.Name = "lblMeas3"
        Me.lblMeas3.NumericOnly = False
        Me.lblMeas3.ReplaceApostrophe = False
        Me.lblMeas3.ReplaceChar = False
        Me.lblMeas3.ReplacePeriod = False
        Me.lblMeas3.SelectAllText = False
        Me.lblMeas3.Size = New System.Drawing.Size(171, 23)
        Me.lblMeas3.TabIndex = 33
        Me.lblMeas3.Tag = "3"
        '
        'txtMeas2
        '
        Me.txtMeas2.CharacterOnly = False
        Me.txtMeas2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMeas2.EnterKey = True
        Me.txtMeas2.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtMeas2.ForeColor = System.Drawing.Color.Black
        Me.txtMeas2.Location = New System.Drawing.Point(443, 158)
        Me.txtMeas2.Mandatory = False
        Me.txtMeas2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMeas2.MaxLength = 25
        Me.txtMeas2.Name = "txtMeas2"
        Me.txtMeas2.NumericOnly = True
        Me.txtMeas2.ReplaceApostrophe = False
        Me.txtMeas2.ReplaceChar = False
        Me.txtMeas2.ReplacePeriod = False
        Me.txtMeas2.SelectAllText = False
        Me.txtMeas2.Size = New System.Drawing.Size(45, 23)
        Me.txtMeas2.TabIndex = 32
        Me.txtMeas2.Tag = "2"
        Me.txtMeas2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMeas4
        '
        Me.lblMeas4.CharacterOnly = False
        Me.lblMeas4.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblMeas4.EnterKey = True
        Me.lblMeas4.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblMeas4.ForeColor = System.Drawing.Color.Black
        Me.lblMeas4.Location = New System.Drawing.Point(266, 210)
        Me.lblMeas4.Mandatory = False
        Me.lblMeas4.MandatoryColor = System.Drawing.Color.Empty
        Me.lblMeas4.MaxLength = 25
        Me.lblMeas4.Name = "lblMeas4"
        Me.lblMeas4.NumericOnly = False
        Me.lblMeas4.ReplaceApostrophe = False
        Me.lblMeas4.ReplaceChar = False
        Me.lblMeas4.ReplacePeriod = False
        Me.lblMeas4.SelectAllText = False
        Me.lblMeas4.Size = New System.Drawing.Size(171, 23)
        Me.lblMeas4.TabIndex = 35
        Me.lblMeas4.Tag = "4"
        '
        'lblMeas2
        '
        Me.lblMeas2.CharacterOnly = False
        Me.lblMeas2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblMeas2.EnterKey = True
        Me.lblMeas2.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblMeas2.ForeColor = System.Drawing.Color.Black
        Me.lblMeas2.Location = New System.Drawing.Point(266, 158)
        Me.lblMeas2.Mandatory = False
        Me.lblMeas2.MandatoryColor = System.Drawing.Color.Empty
        Me.lblMeas2.MaxLength = 25
        Me.lblMeas2.Name = "lblMeas2"
        Me.lblMeas2.NumericOnly = False
        Me.lblMeas2.ReplaceApostrophe = False
        Me.lblMeas2.ReplaceChar = False
        Me.lblMeas2.ReplacePeriod = False
        Me.lblMeas2.SelectAllText = False
        Me.lblMeas2.Size = New System.Drawing.Size(171, 23)
        Me.lblMeas2.TabIndex = 31
        Me.lblMeas2.Tag = "2"
        '
        'lblMeas1
        '
        Me.lblMeas1.CharacterOnly = False
        Me.lblMeas1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblMeas1.EnterKey = True
        Me.lblMeas1.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblMeas1.ForeColor = System.Drawing.Color.Black
        Me.lblMeas1.Location = New System.Drawing.Point(266, 131)
        Me.lblMeas1.Mandatory = False
        Me.lblMeas1.MandatoryColor = System.Drawing.Color.Empty
        Me.lblMeas1.MaxLength = 25
        Me.lblMeas1.Name = "lblMeas1"
        Me.lblMeas1.NumericOnly = False
        Me.lblMeas1.ReplaceApostrophe = False
        Me.lblMeas1.ReplaceChar = True
        Me.lblMeas1.ReplacePeriod = False
        Me.lblMeas1.SelectAllText = False
        Me.lblMeas1.Size = New System.Drawing.Size(171, 23)
        Me.lblMeas1.TabIndex = 29
        Me.lblMeas1.Tag = "1"
        '
        'tabPhotos
        '
        Me.tabPhotos.Controls.Add(Me.btnSave3)
        Me.tabPhotos.Controls.Add(Me.btnSave2)
        Me.tabPhotos.Controls.Add(Me.btnSave1)
        Me.tabPhotos.Controls.Add(Me.btnClear2)
        Me.tabPhotos.Controls.Add(Me.btnOpen2)
        Me.tabPhotos.Controls.Add(Me.btnClear1)
        Me.tabPhotos.Controls.Add(Me.btnOpen1)
        Me.tabPhotos.Controls.Add(Me.btnClear0)
        Me.tabPhotos.Controls.Add(Me.btnOpen0)
        Me.tabPhotos.Controls.Add(Me.GroupControl8)
        Me.tabPhotos.Controls.Add(Me.GroupControl7)
        Me.tabPhotos.Controls.Add(Me.GroupControl51)
        Me.tabPhotos.ImageOptions.Image = CType(resources.GetObject("tabPhotos.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPhotos.Name = "tabPhotos"
        Me.tabPhotos.Size = New System.Drawing.Size(1260, 648)
        Me.tabPhotos.Text = "Photos"
        '
        'btnSave3
        '
        Me.btnSave3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSave3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave3.Appearance.Options.UseBackColor = True
        Me.btnSave3.Appearance.Options.UseFont = True
        Me.btnSave3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSave3.ImageOptions.Image = CType(resources.GetObject("btnSave3.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSave3.Location = New System.Drawing.Point(742, 24)
        Me.btnSave3.Name = "btnSave3"
        Me.btnSave3.Size = New System.Drawing.Size(32, 32)
        Me.btnSave3.TabIndex = 165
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
        Me.btnSave2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSave2.Location = New System.Drawing.Point(456, 24)
        Me.btnSave2.Name = "btnSave2"
        Me.btnSave2.Size = New System.Drawing.Size(32, 32)
        Me.btnSave2.TabIndex = 165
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
        Me.btnSave1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSave1.Location = New System.Drawing.Point(164, 24)
        Me.btnSave1.Name = "btnSave1"
        Me.btnSave1.Size = New System.Drawing.Size(32, 32)
        Me.btnSave1.TabIndex = 165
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
        Me.btnClear2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnClear2.Location = New System.Drawing.Point(843, 27)
        Me.btnClear2.Name = "btnClear2"
        Me.btnClear2.Size = New System.Drawing.Size(32, 32)
        Me.btnClear2.TabIndex = 164
        Me.btnClear2.Tag = "3"
        Me.btnClear2.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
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
        Me.btnOpen2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnOpen2.Location = New System.Drawing.Point(805, 27)
        Me.btnOpen2.Name = "btnOpen2"
        Me.btnOpen2.Size = New System.Drawing.Size(32, 32)
        Me.btnOpen2.TabIndex = 163
        Me.btnOpen2.Tag = "3"
        Me.btnOpen2.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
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
        Me.btnClear1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnClear1.Location = New System.Drawing.Point(548, 27)
        Me.btnClear1.Name = "btnClear1"
        Me.btnClear1.Size = New System.Drawing.Size(32, 32)
        Me.btnClear1.TabIndex = 164
        Me.btnClear1.Tag = "2"
        Me.btnClear1.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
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
        Me.btnOpen1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnOpen1.Location = New System.Drawing.Point(510, 27)
        Me.btnOpen1.Name = "btnOpen1"
        Me.btnOpen1.Size = New System.Drawing.Size(32, 32)
        Me.btnOpen1.TabIndex = 163
        Me.btnOpen1.Tag = "2"
        Me.btnOpen1.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnOpen1.ToolTip = "Clear Photo"
        '
        'btnClear0
        '
        Me.btnClear0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClear0.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear0.Appearance.Options.UseBackColor = True
        Me.btnClear0.Appearance.Options.UseFont = True
        Me.btnClear0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClear0.ImageOptions.Image = CType(resources.GetObject("btnClear0.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear0.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnClear0.Location = New System.Drawing.Point(265, 27)
        Me.btnClear0.Name = "btnClear0"
        Me.btnClear0.Size = New System.Drawing.Size(32, 32)
        Me.btnClear0.TabIndex = 164
        Me.btnClear0.Tag = "1"
        Me.btnClear0.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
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
        Me.btnOpen0.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnOpen0.Location = New System.Drawing.Point(227, 27)
        Me.btnOpen0.Name = "btnOpen0"
        Me.btnOpen0.Size = New System.Drawing.Size(32, 32)
        Me.btnOpen0.TabIndex = 163
        Me.btnOpen0.Tag = "1"
        Me.btnOpen0.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnOpen0.ToolTip = "Open Photo"
        '
        'GroupControl8
        '
        Me.GroupControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl8.Appearance.Options.UseBackColor = True
        Me.GroupControl8.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl8.AppearanceCaption.Options.UseFont = True
        Me.GroupControl8.Controls.Add(Me.picPhoto3)
        Me.GroupControl8.Location = New System.Drawing.Point(600, 62)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(275, 456)
        Me.GroupControl8.TabIndex = 15
        Me.GroupControl8.Text = "Side View"
        '
        'picPhoto3
        '
        Me.picPhoto3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picPhoto3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPhoto3.Location = New System.Drawing.Point(2, 25)
        Me.picPhoto3.Name = "picPhoto3"
        Me.picPhoto3.Size = New System.Drawing.Size(271, 429)
        Me.picPhoto3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPhoto3.TabIndex = 1
        Me.picPhoto3.TabStop = False
        '
        'GroupControl7
        '
        Me.GroupControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl7.Appearance.Options.UseBackColor = True
        Me.GroupControl7.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl7.AppearanceCaption.Options.UseFont = True
        Me.GroupControl7.Controls.Add(Me.picPhoto2)
        Me.GroupControl7.Location = New System.Drawing.Point(307, 62)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(275, 456)
        Me.GroupControl7.TabIndex = 14
        Me.GroupControl7.Text = "Back View"
        '
        'picPhoto2
        '
        Me.picPhoto2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picPhoto2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPhoto2.Location = New System.Drawing.Point(2, 25)
        Me.picPhoto2.Name = "picPhoto2"
        Me.picPhoto2.Size = New System.Drawing.Size(271, 429)
        Me.picPhoto2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPhoto2.TabIndex = 1
        Me.picPhoto2.TabStop = False
        '
        'GroupControl51
        '
        Me.GroupControl51.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl51.Appearance.Options.UseBackColor = True
        Me.GroupControl51.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl51.AppearanceCaption.Options.UseFont = True
        Me.GroupControl51.Controls.Add(Me.picPhoto1)
        Me.GroupControl51.Location = New System.Drawing.Point(26, 62)
        Me.GroupControl51.Name = "GroupControl51"
        Me.GroupControl51.Size = New System.Drawing.Size(275, 456)
        Me.GroupControl51.TabIndex = 13
        Me.GroupControl51.Text = "Front View"
        '
        'picPhoto1
        '
        Me.picPhoto1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picPhoto1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPhoto1.Location = New System.Drawing.Point(2, 25)
        Me.picPhoto1.Name = "picPhoto1"
        Me.picPhoto1.Size = New System.Drawing.Size(271, 429)
        Me.picPhoto1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPhoto1.TabIndex = 1
        Me.picPhoto1.TabStop = False
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.rtfEdit)
        Me.tabSummary.Controls.Add(Me.GroupControl6)
        Me.tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(1260, 648)
        Me.tabSummary.Text = "View Chart Summary"
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(858, 22)
        Me.rtfEdit.MenuManager = Me.barTools
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(305, 388)
        Me.rtfEdit.TabIndex = 371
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnReport, Me.btnDone, Me.btnHome, Me.btnOpen, Me.btnSave, Me.btnDelete, Me.btnNew, Me.btnSend, Me.btnPrint, Me.btnHelp, Me.lblScreen, Me.btnNotes})
        Me.barTools.MaxItemId = 19
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnNew, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOpen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDelete, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPrint, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnReport, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnNotes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSend, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Charts"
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
        'btnNew
        '
        Me.btnNew.Caption = "New"
        Me.btnNew.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnNew.Id = 10
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnNew.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Tag = ""
        '
        'btnOpen
        '
        Me.btnOpen.Caption = "Open"
        Me.btnOpen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnOpen.Id = 7
        Me.btnOpen.ImageOptions.Image = CType(resources.GetObject("btnOpen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Tag = ""
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save"
        Me.btnSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnSave.Id = 8
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSave.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Tag = ""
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
        'btnPrint
        '
        Me.btnPrint.Caption = "Print"
        Me.btnPrint.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnPrint.Id = 12
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Tag = ""
        '
        'btnReport
        '
        Me.btnReport.Caption = "Editor"
        Me.btnReport.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnReport.Id = 0
        Me.btnReport.ImageOptions.Image = CType(resources.GetObject("btnReport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReport.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReport.ItemAppearance.Normal.Options.UseFont = True
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Tag = ""
        '
        'btnNotes
        '
        Me.btnNotes.Caption = "Notes"
        Me.btnNotes.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnNotes.Id = 18
        Me.btnNotes.ImageOptions.Image = CType(resources.GetObject("btnNotes.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNotes.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNotes.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNotes.Name = "btnNotes"
        '
        'btnSend
        '
        Me.btnSend.Caption = "Email"
        Me.btnSend.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnSend.Id = 11
        Me.btnSend.ImageOptions.Image = CType(resources.GetObject("btnSend.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSend.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSend.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Tag = ""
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(1405, 49)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 846)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1405, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 49)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 797)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1405, 49)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 797)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.Appearance.Options.UseFont = True
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.webChartSummary)
        Me.GroupControl6.Location = New System.Drawing.Point(16, 17)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(820, 604)
        Me.GroupControl6.TabIndex = 117
        '
        'webChartSummary
        '
        Me.webChartSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webChartSummary.Location = New System.Drawing.Point(2, 23)
        Me.webChartSummary.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webChartSummary.Name = "webChartSummary"
        Me.webChartSummary.ScriptErrorsSuppressed = True
        Me.webChartSummary.Size = New System.Drawing.Size(816, 579)
        Me.webChartSummary.TabIndex = 116
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl5, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 49)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1405, 797)
        Me.TableLayoutPanel1.TabIndex = 347
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Controls.Add(Me.lblSepHorz)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(3, 3)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(1399, 14)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSepHorz.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSepHorz.Location = New System.Drawing.Point(0, 0)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(1399, 3)
        Me.lblSepHorz.TabIndex = 347
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Controls.Add(Me.tabMeas)
        Me.XtraScrollableControl5.Controls.Add(Me.btnDB)
        Me.XtraScrollableControl5.Controls.Add(Me.btnInCM)
        Me.XtraScrollableControl5.Controls.Add(Me.btnUnits)
        Me.XtraScrollableControl5.Controls.Add(Me.btnCmIn)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(3, 23)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(1399, 771)
        Me.XtraScrollableControl5.TabIndex = 1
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
        'frmMeasure
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1405, 846)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("frmMeasure.IconOptions.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmMeasure"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Measurement Charts"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        CType(Me.chkChartActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowAllCharts.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstCharts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBraSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.tabMeas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMeas.ResumeLayout(False)
        Me.tabMeasurements.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        CType(Me.chkSeated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabData.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.grpNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNotes.ResumeLayout(False)
        Me.t.ResumeLayout(False)
        Me.t.PerformLayout()
        CType(Me.chkSaveLabels.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPhotos.ResumeLayout(False)
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        CType(Me.picPhoto3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        CType(Me.picPhoto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl51, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl51.ResumeLayout(False)
        CType(Me.picPhoto1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSummary.ResumeLayout(False)
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
