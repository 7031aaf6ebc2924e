<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWelcome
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWelcome))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnInterface = New DevExpress.XtraEditors.SimpleButton()
        Me.picIcon = New System.Windows.Forms.PictureBox()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnHelp = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpen = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnMeasurements = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFitGarments = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClients = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnSkirts = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAccessories = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPants = New DevExpress.XtraEditors.SimpleButton()
        Me.btnJumpsuits = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDresses = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBlouses = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnYC = New DevExpress.XtraEditors.SimpleButton()
        Me.btnWildStyles = New DevExpress.XtraEditors.SimpleButton()
        Me.btnStyleCatalog = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPE = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnCollections = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSettings = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReport = New DevExpress.XtraEditors.SimpleButton()
        Me.panelMain = New System.Windows.Forms.Panel()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        Me.panelMain.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(981, 123)
        Me.PanelControl1.TabIndex = 0
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.btnInterface)
        Me.XtraScrollableControl1.Controls.Add(Me.picIcon)
        Me.XtraScrollableControl1.Controls.Add(Me.btnExit)
        Me.XtraScrollableControl1.Controls.Add(Me.btnHelp)
        Me.XtraScrollableControl1.Controls.Add(Me.btnOpen)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(977, 119)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'btnInterface
        '
        Me.btnInterface.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnInterface.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnInterface.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.btnInterface.Appearance.Options.UseBackColor = True
        Me.btnInterface.Appearance.Options.UseFont = True
        Me.btnInterface.Appearance.Options.UseForeColor = True
        Me.btnInterface.Appearance.Options.UseTextOptions = True
        Me.btnInterface.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnInterface.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnInterface.AppearanceHovered.ForeColor = System.Drawing.Color.DimGray
        Me.btnInterface.AppearanceHovered.Options.UseFont = True
        Me.btnInterface.AppearanceHovered.Options.UseForeColor = True
        Me.btnInterface.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnInterface.AppearancePressed.ForeColor = System.Drawing.Color.DimGray
        Me.btnInterface.AppearancePressed.Options.UseFont = True
        Me.btnInterface.AppearancePressed.Options.UseForeColor = True
        Me.btnInterface.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnInterface.ImageOptions.Image = CType(resources.GetObject("btnInterface.ImageOptions.Image"), System.Drawing.Image)
        Me.btnInterface.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnInterface.Location = New System.Drawing.Point(581, 24)
        Me.btnInterface.Name = "btnInterface"
        Me.btnInterface.Size = New System.Drawing.Size(87, 78)
        Me.btnInterface.TabIndex = 161
        Me.btnInterface.Text = "Designer"
        '
        'picIcon
        '
        Me.picIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picIcon.Image = CType(resources.GetObject("picIcon.Image"), System.Drawing.Image)
        Me.picIcon.Location = New System.Drawing.Point(34, 24)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(477, 79)
        Me.picIcon.TabIndex = 156
        Me.picIcon.TabStop = False
        '
        'btnExit
        '
        Me.btnExit.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.btnExit.Appearance.Options.UseBackColor = True
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.Appearance.Options.UseForeColor = True
        Me.btnExit.Appearance.Options.UseTextOptions = True
        Me.btnExit.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnExit.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.AppearanceHovered.ForeColor = System.Drawing.Color.DimGray
        Me.btnExit.AppearanceHovered.Options.UseFont = True
        Me.btnExit.AppearanceHovered.Options.UseForeColor = True
        Me.btnExit.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.AppearancePressed.ForeColor = System.Drawing.Color.DimGray
        Me.btnExit.AppearancePressed.Options.UseFont = True
        Me.btnExit.AppearancePressed.Options.UseForeColor = True
        Me.btnExit.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnExit.Location = New System.Drawing.Point(842, 24)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(78, 78)
        Me.btnExit.TabIndex = 159
        Me.btnExit.Text = "Exit"
        '
        'btnHelp
        '
        Me.btnHelp.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnHelp.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.btnHelp.Appearance.Options.UseBackColor = True
        Me.btnHelp.Appearance.Options.UseFont = True
        Me.btnHelp.Appearance.Options.UseForeColor = True
        Me.btnHelp.Appearance.Options.UseTextOptions = True
        Me.btnHelp.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnHelp.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnHelp.AppearanceHovered.ForeColor = System.Drawing.Color.DimGray
        Me.btnHelp.AppearanceHovered.Options.UseFont = True
        Me.btnHelp.AppearanceHovered.Options.UseForeColor = True
        Me.btnHelp.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnHelp.AppearancePressed.ForeColor = System.Drawing.Color.DimGray
        Me.btnHelp.AppearancePressed.Options.UseFont = True
        Me.btnHelp.AppearancePressed.Options.UseForeColor = True
        Me.btnHelp.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnHelp.Location = New System.Drawing.Point(758, 25)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(78, 78)
        Me.btnHelp.TabIndex = 154
        Me.btnHelp.Text = "Help"
        '
        'btnOpen
        '
        Me.btnOpen.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpen.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnOpen.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.btnOpen.Appearance.Options.UseBackColor = True
        Me.btnOpen.Appearance.Options.UseFont = True
        Me.btnOpen.Appearance.Options.UseForeColor = True
        Me.btnOpen.Appearance.Options.UseTextOptions = True
        Me.btnOpen.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnOpen.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnOpen.AppearanceHovered.ForeColor = System.Drawing.Color.DimGray
        Me.btnOpen.AppearanceHovered.Options.UseFont = True
        Me.btnOpen.AppearanceHovered.Options.UseForeColor = True
        Me.btnOpen.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnOpen.AppearancePressed.ForeColor = System.Drawing.Color.DimGray
        Me.btnOpen.AppearancePressed.Options.UseFont = True
        Me.btnOpen.AppearancePressed.Options.UseForeColor = True
        Me.btnOpen.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpen.ImageOptions.Image = CType(resources.GetObject("btnOpen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnOpen.Location = New System.Drawing.Point(674, 25)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(78, 78)
        Me.btnOpen.TabIndex = 157
        Me.btnOpen.Text = "Folder"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.XtraScrollableControl2)
        Me.PanelControl2.Location = New System.Drawing.Point(3, 132)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(180, 512)
        Me.PanelControl2.TabIndex = 1
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.btnMeasurements)
        Me.XtraScrollableControl2.Controls.Add(Me.btnFitGarments)
        Me.XtraScrollableControl2.Controls.Add(Me.btnClients)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(176, 508)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'btnMeasurements
        '
        Me.btnMeasurements.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnMeasurements.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnMeasurements.Appearance.Options.UseBackColor = True
        Me.btnMeasurements.Appearance.Options.UseFont = True
        Me.btnMeasurements.Appearance.Options.UseTextOptions = True
        Me.btnMeasurements.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnMeasurements.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnMeasurements.AppearanceHovered.Options.UseFont = True
        Me.btnMeasurements.AppearanceHovered.Options.UseForeColor = True
        Me.btnMeasurements.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnMeasurements.AppearancePressed.Options.UseFont = True
        Me.btnMeasurements.AppearancePressed.Options.UseForeColor = True
        Me.btnMeasurements.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnMeasurements.ImageOptions.Image = CType(resources.GetObject("btnMeasurements.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMeasurements.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnMeasurements.Location = New System.Drawing.Point(18, 24)
        Me.btnMeasurements.Name = "btnMeasurements"
        Me.btnMeasurements.Size = New System.Drawing.Size(136, 130)
        Me.btnMeasurements.TabIndex = 176
        Me.btnMeasurements.Text = "Measurements"
        '
        'btnFitGarments
        '
        Me.btnFitGarments.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnFitGarments.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnFitGarments.Appearance.Options.UseBackColor = True
        Me.btnFitGarments.Appearance.Options.UseFont = True
        Me.btnFitGarments.Appearance.Options.UseTextOptions = True
        Me.btnFitGarments.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnFitGarments.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnFitGarments.AppearanceHovered.Options.UseFont = True
        Me.btnFitGarments.AppearanceHovered.Options.UseForeColor = True
        Me.btnFitGarments.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnFitGarments.AppearancePressed.Options.UseFont = True
        Me.btnFitGarments.AppearancePressed.Options.UseForeColor = True
        Me.btnFitGarments.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFitGarments.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnFitGarments.Location = New System.Drawing.Point(18, 178)
        Me.btnFitGarments.Name = "btnFitGarments"
        Me.btnFitGarments.Size = New System.Drawing.Size(136, 130)
        Me.btnFitGarments.TabIndex = 167
        Me.btnFitGarments.Tag = "1"
        Me.btnFitGarments.Text = "Fit Garments"
        '
        'btnClients
        '
        Me.btnClients.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClients.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnClients.Appearance.Options.UseBackColor = True
        Me.btnClients.Appearance.Options.UseFont = True
        Me.btnClients.Appearance.Options.UseTextOptions = True
        Me.btnClients.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnClients.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnClients.AppearanceHovered.Options.UseFont = True
        Me.btnClients.AppearanceHovered.Options.UseForeColor = True
        Me.btnClients.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnClients.AppearancePressed.Options.UseFont = True
        Me.btnClients.AppearancePressed.Options.UseForeColor = True
        Me.btnClients.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClients.ImageOptions.Image = CType(resources.GetObject("btnClients.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClients.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClients.Location = New System.Drawing.Point(18, 340)
        Me.btnClients.Name = "btnClients"
        Me.btnClients.Size = New System.Drawing.Size(136, 130)
        Me.btnClients.TabIndex = 171
        Me.btnClients.Text = "Clients"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.XtraScrollableControl3)
        Me.PanelControl3.Location = New System.Drawing.Point(188, 132)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(611, 334)
        Me.PanelControl3.TabIndex = 2
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.btnSkirts)
        Me.XtraScrollableControl3.Controls.Add(Me.btnAccessories)
        Me.XtraScrollableControl3.Controls.Add(Me.btnPants)
        Me.XtraScrollableControl3.Controls.Add(Me.btnJumpsuits)
        Me.XtraScrollableControl3.Controls.Add(Me.btnDresses)
        Me.XtraScrollableControl3.Controls.Add(Me.btnBlouses)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(607, 330)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'btnSkirts
        '
        Me.btnSkirts.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSkirts.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSkirts.Appearance.Options.UseBackColor = True
        Me.btnSkirts.Appearance.Options.UseFont = True
        Me.btnSkirts.Appearance.Options.UseTextOptions = True
        Me.btnSkirts.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnSkirts.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSkirts.AppearanceHovered.Options.UseFont = True
        Me.btnSkirts.AppearanceHovered.Options.UseForeColor = True
        Me.btnSkirts.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSkirts.AppearancePressed.Options.UseFont = True
        Me.btnSkirts.AppearancePressed.Options.UseForeColor = True
        Me.btnSkirts.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSkirts.ImageOptions.Image = CType(resources.GetObject("btnSkirts.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSkirts.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSkirts.Location = New System.Drawing.Point(230, 178)
        Me.btnSkirts.Name = "btnSkirts"
        Me.btnSkirts.Size = New System.Drawing.Size(136, 130)
        Me.btnSkirts.TabIndex = 172
        Me.btnSkirts.Tag = "8"
        Me.btnSkirts.Text = "Skirts"
        '
        'btnAccessories
        '
        Me.btnAccessories.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnAccessories.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnAccessories.Appearance.Options.UseBackColor = True
        Me.btnAccessories.Appearance.Options.UseFont = True
        Me.btnAccessories.Appearance.Options.UseTextOptions = True
        Me.btnAccessories.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnAccessories.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnAccessories.AppearanceHovered.Options.UseFont = True
        Me.btnAccessories.AppearanceHovered.Options.UseForeColor = True
        Me.btnAccessories.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnAccessories.AppearancePressed.Options.UseFont = True
        Me.btnAccessories.AppearancePressed.Options.UseForeColor = True
        Me.btnAccessories.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnAccessories.ImageOptions.Image = CType(resources.GetObject("btnAccessories.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAccessories.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnAccessories.Location = New System.Drawing.Point(401, 178)
        Me.btnAccessories.Name = "btnAccessories"
        Me.btnAccessories.Size = New System.Drawing.Size(136, 130)
        Me.btnAccessories.TabIndex = 171
        Me.btnAccessories.Tag = "9"
        Me.btnAccessories.Text = "Accessories"
        '
        'btnPants
        '
        Me.btnPants.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnPants.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnPants.Appearance.Options.UseBackColor = True
        Me.btnPants.Appearance.Options.UseFont = True
        Me.btnPants.Appearance.Options.UseTextOptions = True
        Me.btnPants.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnPants.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnPants.AppearanceHovered.Options.UseFont = True
        Me.btnPants.AppearanceHovered.Options.UseForeColor = True
        Me.btnPants.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnPants.AppearancePressed.Options.UseFont = True
        Me.btnPants.AppearancePressed.Options.UseForeColor = True
        Me.btnPants.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnPants.ImageOptions.Image = CType(resources.GetObject("btnPants.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPants.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPants.Location = New System.Drawing.Point(68, 178)
        Me.btnPants.Name = "btnPants"
        Me.btnPants.Size = New System.Drawing.Size(136, 130)
        Me.btnPants.TabIndex = 169
        Me.btnPants.Tag = "6"
        Me.btnPants.Text = "Pants"
        '
        'btnJumpsuits
        '
        Me.btnJumpsuits.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnJumpsuits.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnJumpsuits.Appearance.Options.UseBackColor = True
        Me.btnJumpsuits.Appearance.Options.UseFont = True
        Me.btnJumpsuits.Appearance.Options.UseTextOptions = True
        Me.btnJumpsuits.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnJumpsuits.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnJumpsuits.AppearanceHovered.Options.UseFont = True
        Me.btnJumpsuits.AppearanceHovered.Options.UseForeColor = True
        Me.btnJumpsuits.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnJumpsuits.AppearancePressed.Options.UseFont = True
        Me.btnJumpsuits.AppearancePressed.Options.UseForeColor = True
        Me.btnJumpsuits.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnJumpsuits.ImageOptions.Image = CType(resources.GetObject("btnJumpsuits.ImageOptions.Image"), System.Drawing.Image)
        Me.btnJumpsuits.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnJumpsuits.Location = New System.Drawing.Point(398, 22)
        Me.btnJumpsuits.Name = "btnJumpsuits"
        Me.btnJumpsuits.Size = New System.Drawing.Size(136, 130)
        Me.btnJumpsuits.TabIndex = 168
        Me.btnJumpsuits.Tag = "5"
        Me.btnJumpsuits.Text = "Jumpsuits"
        '
        'btnDresses
        '
        Me.btnDresses.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDresses.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnDresses.Appearance.Options.UseBackColor = True
        Me.btnDresses.Appearance.Options.UseFont = True
        Me.btnDresses.Appearance.Options.UseTextOptions = True
        Me.btnDresses.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnDresses.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnDresses.AppearanceHovered.Options.UseFont = True
        Me.btnDresses.AppearanceHovered.Options.UseForeColor = True
        Me.btnDresses.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnDresses.AppearancePressed.Options.UseFont = True
        Me.btnDresses.AppearancePressed.Options.UseForeColor = True
        Me.btnDresses.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnDresses.ImageOptions.Image = CType(resources.GetObject("btnDresses.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDresses.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnDresses.Location = New System.Drawing.Point(230, 22)
        Me.btnDresses.Name = "btnDresses"
        Me.btnDresses.Size = New System.Drawing.Size(136, 130)
        Me.btnDresses.TabIndex = 166
        Me.btnDresses.Tag = "3"
        Me.btnDresses.Text = "Dresses"
        '
        'btnBlouses
        '
        Me.btnBlouses.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnBlouses.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnBlouses.Appearance.Options.UseBackColor = True
        Me.btnBlouses.Appearance.Options.UseFont = True
        Me.btnBlouses.Appearance.Options.UseTextOptions = True
        Me.btnBlouses.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnBlouses.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnBlouses.AppearanceHovered.Options.UseFont = True
        Me.btnBlouses.AppearanceHovered.Options.UseForeColor = True
        Me.btnBlouses.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnBlouses.AppearancePressed.Options.UseFont = True
        Me.btnBlouses.AppearancePressed.Options.UseForeColor = True
        Me.btnBlouses.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnBlouses.ImageOptions.Image = CType(resources.GetObject("btnBlouses.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBlouses.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBlouses.Location = New System.Drawing.Point(68, 22)
        Me.btnBlouses.Name = "btnBlouses"
        Me.btnBlouses.Size = New System.Drawing.Size(136, 130)
        Me.btnBlouses.TabIndex = 165
        Me.btnBlouses.Tag = "2"
        Me.btnBlouses.Text = "Tops / Jackets"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.XtraScrollableControl4)
        Me.PanelControl4.Location = New System.Drawing.Point(188, 472)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(611, 172)
        Me.PanelControl4.TabIndex = 3
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.btnYC)
        Me.XtraScrollableControl4.Controls.Add(Me.btnWildStyles)
        Me.XtraScrollableControl4.Controls.Add(Me.btnStyleCatalog)
        Me.XtraScrollableControl4.Controls.Add(Me.btnPE)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(607, 168)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'btnYC
        '
        Me.btnYC.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnYC.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnYC.Appearance.Options.UseBackColor = True
        Me.btnYC.Appearance.Options.UseFont = True
        Me.btnYC.Appearance.Options.UseTextOptions = True
        Me.btnYC.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnYC.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnYC.AppearanceHovered.Options.UseFont = True
        Me.btnYC.AppearanceHovered.Options.UseForeColor = True
        Me.btnYC.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnYC.AppearancePressed.Options.UseFont = True
        Me.btnYC.AppearancePressed.Options.UseForeColor = True
        Me.btnYC.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnYC.ImageOptions.Image = CType(resources.GetObject("btnYC.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYC.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnYC.Location = New System.Drawing.Point(456, 17)
        Me.btnYC.Name = "btnYC"
        Me.btnYC.Size = New System.Drawing.Size(136, 130)
        Me.btnYC.TabIndex = 175
        Me.btnYC.Text = "Yardage"
        '
        'btnWildStyles
        '
        Me.btnWildStyles.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnWildStyles.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnWildStyles.Appearance.Options.UseBackColor = True
        Me.btnWildStyles.Appearance.Options.UseFont = True
        Me.btnWildStyles.Appearance.Options.UseTextOptions = True
        Me.btnWildStyles.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnWildStyles.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnWildStyles.AppearanceHovered.Options.UseFont = True
        Me.btnWildStyles.AppearanceHovered.Options.UseForeColor = True
        Me.btnWildStyles.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnWildStyles.AppearancePressed.Options.UseFont = True
        Me.btnWildStyles.AppearancePressed.Options.UseForeColor = True
        Me.btnWildStyles.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnWildStyles.ImageOptions.Image = CType(resources.GetObject("btnWildStyles.ImageOptions.Image"), System.Drawing.Image)
        Me.btnWildStyles.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnWildStyles.Location = New System.Drawing.Point(162, 17)
        Me.btnWildStyles.Name = "btnWildStyles"
        Me.btnWildStyles.Size = New System.Drawing.Size(136, 130)
        Me.btnWildStyles.TabIndex = 174
        Me.btnWildStyles.Text = "Wild Styles"
        '
        'btnStyleCatalog
        '
        Me.btnStyleCatalog.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnStyleCatalog.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnStyleCatalog.Appearance.Options.UseBackColor = True
        Me.btnStyleCatalog.Appearance.Options.UseFont = True
        Me.btnStyleCatalog.Appearance.Options.UseTextOptions = True
        Me.btnStyleCatalog.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnStyleCatalog.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnStyleCatalog.AppearanceHovered.Options.UseFont = True
        Me.btnStyleCatalog.AppearanceHovered.Options.UseForeColor = True
        Me.btnStyleCatalog.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnStyleCatalog.AppearancePressed.Options.UseFont = True
        Me.btnStyleCatalog.AppearancePressed.Options.UseForeColor = True
        Me.btnStyleCatalog.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnStyleCatalog.ImageOptions.Image = CType(resources.GetObject("btnStyleCatalog.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStyleCatalog.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnStyleCatalog.Location = New System.Drawing.Point(20, 17)
        Me.btnStyleCatalog.Name = "btnStyleCatalog"
        Me.btnStyleCatalog.Size = New System.Drawing.Size(136, 130)
        Me.btnStyleCatalog.TabIndex = 173
        Me.btnStyleCatalog.Text = "Style Catalog"
        '
        'btnPE
        '
        Me.btnPE.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnPE.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnPE.Appearance.Options.UseBackColor = True
        Me.btnPE.Appearance.Options.UseFont = True
        Me.btnPE.Appearance.Options.UseTextOptions = True
        Me.btnPE.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnPE.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnPE.AppearanceHovered.Options.UseFont = True
        Me.btnPE.AppearanceHovered.Options.UseForeColor = True
        Me.btnPE.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnPE.AppearancePressed.Options.UseFont = True
        Me.btnPE.AppearancePressed.Options.UseForeColor = True
        Me.btnPE.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnPE.ImageOptions.Image = CType(resources.GetObject("btnPE.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPE.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPE.Location = New System.Drawing.Point(310, 17)
        Me.btnPE.Name = "btnPE"
        Me.btnPE.Size = New System.Drawing.Size(136, 130)
        Me.btnPE.TabIndex = 172
        Me.btnPE.Text = "Pattern Editor"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.XtraScrollableControl5)
        Me.PanelControl5.Location = New System.Drawing.Point(805, 132)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(179, 512)
        Me.PanelControl5.TabIndex = 4
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.btnCollections)
        Me.XtraScrollableControl5.Controls.Add(Me.btnSettings)
        Me.XtraScrollableControl5.Controls.Add(Me.btnReport)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(175, 508)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'btnCollections
        '
        Me.btnCollections.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnCollections.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCollections.Appearance.Options.UseBackColor = True
        Me.btnCollections.Appearance.Options.UseFont = True
        Me.btnCollections.Appearance.Options.UseTextOptions = True
        Me.btnCollections.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnCollections.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCollections.AppearanceHovered.Options.UseFont = True
        Me.btnCollections.AppearanceHovered.Options.UseForeColor = True
        Me.btnCollections.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCollections.AppearancePressed.Options.UseFont = True
        Me.btnCollections.AppearancePressed.Options.UseForeColor = True
        Me.btnCollections.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnCollections.ImageOptions.Image = CType(resources.GetObject("btnCollections.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCollections.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCollections.Location = New System.Drawing.Point(14, 340)
        Me.btnCollections.Name = "btnCollections"
        Me.btnCollections.Size = New System.Drawing.Size(136, 130)
        Me.btnCollections.TabIndex = 181
        Me.btnCollections.Tag = "1"
        Me.btnCollections.Text = "Collections"
        Me.btnCollections.Visible = False
        '
        'btnSettings
        '
        Me.btnSettings.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSettings.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSettings.Appearance.Options.UseBackColor = True
        Me.btnSettings.Appearance.Options.UseFont = True
        Me.btnSettings.Appearance.Options.UseTextOptions = True
        Me.btnSettings.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnSettings.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSettings.AppearanceHovered.Options.UseFont = True
        Me.btnSettings.AppearanceHovered.Options.UseForeColor = True
        Me.btnSettings.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSettings.AppearancePressed.Options.UseFont = True
        Me.btnSettings.AppearancePressed.Options.UseForeColor = True
        Me.btnSettings.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSettings.ImageOptions.Image = CType(resources.GetObject("btnSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSettings.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSettings.Location = New System.Drawing.Point(14, 22)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(136, 130)
        Me.btnSettings.TabIndex = 178
        Me.btnSettings.Tag = "1"
        Me.btnSettings.Text = "Settings"
        '
        'btnReport
        '
        Me.btnReport.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnReport.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnReport.Appearance.Options.UseBackColor = True
        Me.btnReport.Appearance.Options.UseFont = True
        Me.btnReport.Appearance.Options.UseTextOptions = True
        Me.btnReport.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnReport.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnReport.AppearanceHovered.Options.UseFont = True
        Me.btnReport.AppearanceHovered.Options.UseForeColor = True
        Me.btnReport.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnReport.AppearancePressed.Options.UseFont = True
        Me.btnReport.AppearancePressed.Options.UseForeColor = True
        Me.btnReport.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnReport.ImageOptions.Image = CType(resources.GetObject("btnReport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReport.Location = New System.Drawing.Point(14, 178)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(136, 130)
        Me.btnReport.TabIndex = 167
        Me.btnReport.Tag = "1"
        Me.btnReport.Text = "Editor"
        '
        'panelMain
        '
        Me.panelMain.AutoScroll = True
        Me.panelMain.Controls.Add(Me.PanelControl1)
        Me.panelMain.Controls.Add(Me.PanelControl5)
        Me.panelMain.Controls.Add(Me.PanelControl2)
        Me.panelMain.Controls.Add(Me.PanelControl4)
        Me.panelMain.Controls.Add(Me.PanelControl3)
        Me.panelMain.Location = New System.Drawing.Point(12, 12)
        Me.panelMain.Name = "panelMain"
        Me.panelMain.Size = New System.Drawing.Size(996, 655)
        Me.panelMain.TabIndex = 5
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Controls.Add(Me.panelMain)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(1025, 687)
        Me.XtraScrollableControl6.TabIndex = 6
        '
        'frmWelcome
        '
        Me.Appearance.BackColor = System.Drawing.Color.LightGray
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1025, 687)
        Me.ControlBox = False
        Me.Controls.Add(Me.XtraScrollableControl6)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconOptions.ShowIcon = False
        Me.MinimizeBox = False
        Me.Name = "frmWelcome"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Home Screen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        Me.panelMain.ResumeLayout(False)
        Me.XtraScrollableControl6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents picIcon As System.Windows.Forms.PictureBox
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnFitGarments As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSkirts As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAccessories As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPants As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnJumpsuits As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDresses As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBlouses As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnYC As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnWildStyles As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnStyleCatalog As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClients As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents panelMain As System.Windows.Forms.Panel
    Friend WithEvents btnSettings As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInterface As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraScrollableControl6 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnCollections As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMeasurements As DevExpress.XtraEditors.SimpleButton
End Class
