<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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
        Dim SlideFadeTransition3 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp))
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.tabCenter = New DevExpress.XtraTab.XtraTabPage()
        Me.webCenter = New System.Windows.Forms.WebBrowser()
        Me.tabHelpIndex = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.webIndex = New System.Windows.Forms.WebBrowser()
        Me.tvIndex = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tabArticles = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.webArticles = New System.Windows.Forms.WebBrowser()
        Me.tvArticles = New System.Windows.Forms.TreeView()
        Me.tabVideos = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.tvVideos = New System.Windows.Forms.TreeView()
        Me.WPM1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.tabRTF = New DevExpress.XtraTab.XtraTabPage()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.tbGuides = New DevExpress.XtraBars.BarSubItem()
        Me.tbHelpGuide = New DevExpress.XtraBars.BarButtonItem()
        Me.tbSupport = New DevExpress.XtraBars.BarButtonItem()
        Me.tbPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.chkWPM = New DevExpress.XtraBars.BarCheckItem()
        Me.tbDone = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemSearchControl1 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        Me.btnPrintHandbook = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAll.SuspendLayout()
        Me.tabCenter.SuspendLayout()
        Me.tabHelpIndex.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.tabArticles.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.tabVideos.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.WPM1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRTF.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabAll
        '
        Me.tabAll.Appearance.BackColor = System.Drawing.Color.White
        Me.tabAll.Appearance.Options.UseBackColor = True
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.AppearancePage.HeaderActive.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.HeaderActive.Options.UseFont = True
        Me.tabAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabAll.Location = New System.Drawing.Point(5, 35)
        Me.tabAll.Margin = New System.Windows.Forms.Padding(5)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabCenter
        Me.tabAll.Size = New System.Drawing.Size(1316, 687)
        Me.tabAll.TabIndex = 23
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabCenter, Me.tabHelpIndex, Me.tabArticles, Me.tabVideos, Me.tabRTF})
        Me.tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabAll.Transition.TransitionType = SlideFadeTransition3
        '
        'tabCenter
        '
        Me.tabCenter.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCenter.Appearance.Header.Options.UseFont = True
        Me.tabCenter.Controls.Add(Me.webCenter)
        Me.tabCenter.ImageOptions.Image = CType(resources.GetObject("tabCenter.ImageOptions.Image"), System.Drawing.Image)
        Me.tabCenter.Name = "tabCenter"
        Me.tabCenter.Size = New System.Drawing.Size(1314, 643)
        Me.tabCenter.Text = "Help Center"
        '
        'webCenter
        '
        Me.webCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webCenter.IsWebBrowserContextMenuEnabled = False
        Me.webCenter.Location = New System.Drawing.Point(0, 0)
        Me.webCenter.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webCenter.Name = "webCenter"
        Me.webCenter.ScriptErrorsSuppressed = True
        Me.webCenter.Size = New System.Drawing.Size(1314, 643)
        Me.webCenter.TabIndex = 331
        '
        'tabHelpIndex
        '
        Me.tabHelpIndex.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabHelpIndex.Appearance.Header.Options.UseFont = True
        Me.tabHelpIndex.Controls.Add(Me.TableLayoutPanel4)
        Me.tabHelpIndex.ImageOptions.Image = CType(resources.GetObject("tabHelpIndex.ImageOptions.Image"), System.Drawing.Image)
        Me.tabHelpIndex.Name = "tabHelpIndex"
        Me.tabHelpIndex.Size = New System.Drawing.Size(1314, 645)
        Me.tabHelpIndex.Text = "Index"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.webIndex, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.tvIndex, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(1314, 645)
        Me.TableLayoutPanel4.TabIndex = 332
        '
        'webIndex
        '
        Me.webIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webIndex.IsWebBrowserContextMenuEnabled = False
        Me.webIndex.Location = New System.Drawing.Point(303, 3)
        Me.webIndex.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webIndex.Name = "webIndex"
        Me.webIndex.ScriptErrorsSuppressed = True
        Me.webIndex.Size = New System.Drawing.Size(1008, 639)
        Me.webIndex.TabIndex = 331
        '
        'tvIndex
        '
        Me.tvIndex.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvIndex.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvIndex.ImageIndex = 0
        Me.tvIndex.ImageList = Me.ImageList1
        Me.tvIndex.Location = New System.Drawing.Point(15, 15)
        Me.tvIndex.Margin = New System.Windows.Forms.Padding(15)
        Me.tvIndex.Name = "tvIndex"
        Me.tvIndex.SelectedImageIndex = 0
        Me.tvIndex.Size = New System.Drawing.Size(270, 615)
        Me.tvIndex.TabIndex = 330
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
        Me.ImageList1.Images.SetKeyName(6, "Video_16x16.png")
        Me.ImageList1.Images.SetKeyName(7, "Video_16x16.png")
        Me.ImageList1.Images.SetKeyName(8, "Wizard_16x16.png")
        Me.ImageList1.Images.SetKeyName(9, "ChartsShowLegend_16x16.png")
        Me.ImageList1.Images.SetKeyName(10, "Design_16x16.png")
        Me.ImageList1.Images.SetKeyName(11, "PreviewChart_16x16.png")
        Me.ImageList1.Images.SetKeyName(12, "ShowProduct_16x16.png")
        Me.ImageList1.Images.SetKeyName(13, "Wiki16.png")
        '
        'tabArticles
        '
        Me.tabArticles.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabArticles.Appearance.Header.Options.UseFont = True
        Me.tabArticles.Controls.Add(Me.XtraScrollableControl2)
        Me.tabArticles.ImageOptions.Image = CType(resources.GetObject("tabArticles.ImageOptions.Image"), System.Drawing.Image)
        Me.tabArticles.Name = "tabArticles"
        Me.tabArticles.Size = New System.Drawing.Size(1314, 645)
        Me.tabArticles.Text = "Articles"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.TableLayoutPanel5)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(1314, 645)
        Me.XtraScrollableControl2.TabIndex = 331
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 301.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.webArticles, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.tvArticles, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(1314, 645)
        Me.TableLayoutPanel5.TabIndex = 330
        '
        'webArticles
        '
        Me.webArticles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webArticles.IsWebBrowserContextMenuEnabled = False
        Me.webArticles.Location = New System.Drawing.Point(304, 3)
        Me.webArticles.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webArticles.Name = "webArticles"
        Me.webArticles.ScriptErrorsSuppressed = True
        Me.webArticles.Size = New System.Drawing.Size(1007, 639)
        Me.webArticles.TabIndex = 330
        '
        'tvArticles
        '
        Me.tvArticles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvArticles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvArticles.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvArticles.ImageIndex = 0
        Me.tvArticles.ImageList = Me.ImageList1
        Me.tvArticles.Location = New System.Drawing.Point(15, 15)
        Me.tvArticles.Margin = New System.Windows.Forms.Padding(15)
        Me.tvArticles.Name = "tvArticles"
        Me.tvArticles.SelectedImageIndex = 0
        Me.tvArticles.Size = New System.Drawing.Size(271, 615)
        Me.tvArticles.TabIndex = 329
        '
        'tabVideos
        '
        Me.tabVideos.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabVideos.Appearance.Header.Options.UseFont = True
        Me.tabVideos.Controls.Add(Me.XtraScrollableControl4)
        Me.tabVideos.ImageOptions.Image = CType(resources.GetObject("tabVideos.ImageOptions.Image"), System.Drawing.Image)
        Me.tabVideos.Name = "tabVideos"
        Me.tabVideos.Size = New System.Drawing.Size(1314, 645)
        Me.tabVideos.Text = "Videos"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Controls.Add(Me.TableLayoutPanel6)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(1314, 645)
        Me.XtraScrollableControl4.TabIndex = 331
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 310.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.tvVideos, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.WPM1, 1, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(1314, 645)
        Me.TableLayoutPanel6.TabIndex = 330
        '
        'tvVideos
        '
        Me.tvVideos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvVideos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvVideos.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvVideos.ImageIndex = 0
        Me.tvVideos.ImageList = Me.ImageList1
        Me.tvVideos.Location = New System.Drawing.Point(15, 15)
        Me.tvVideos.Margin = New System.Windows.Forms.Padding(15)
        Me.tvVideos.Name = "tvVideos"
        Me.tvVideos.SelectedImageIndex = 0
        Me.tvVideos.Size = New System.Drawing.Size(280, 615)
        Me.tvVideos.TabIndex = 329
        '
        'WPM1
        '
        Me.WPM1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WPM1.Enabled = True
        Me.WPM1.Location = New System.Drawing.Point(313, 3)
        Me.WPM1.Name = "WPM1"
        Me.WPM1.OcxState = CType(resources.GetObject("WPM1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WPM1.Size = New System.Drawing.Size(998, 639)
        Me.WPM1.TabIndex = 3
        '
        'tabRTF
        '
        Me.tabRTF.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabRTF.Appearance.Header.Options.UseFont = True
        Me.tabRTF.Controls.Add(Me.rtfEdit)
        Me.tabRTF.Name = "tabRTF"
        Me.tabRTF.PageVisible = False
        Me.tabRTF.Size = New System.Drawing.Size(1314, 645)
        Me.tabRTF.Text = "RTF"
        '
        'rtfEdit
        '
        Me.rtfEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfEdit.Location = New System.Drawing.Point(0, 0)
        Me.rtfEdit.MenuManager = Me.barTools
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(1314, 645)
        Me.rtfEdit.TabIndex = 373
        '
        'barTools
        '
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("View", New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")), New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce"))})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tbHelpGuide, Me.tbGuides, Me.tbDone, Me.tbSupport, Me.tbPrint, Me.lblScreen, Me.chkWPM})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemSearchControl1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbGuides, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSupport, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbPrint, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.chkWPM, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDone, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Help"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        '
        'tbGuides
        '
        Me.tbGuides.Caption = "PDF Guides"
        Me.tbGuides.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbGuides.Id = 5
        Me.tbGuides.ImageOptions.Image = CType(resources.GetObject("tbGuides.ImageOptions.Image"), System.Drawing.Image)
        Me.tbGuides.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGuides.ItemAppearance.Normal.Options.UseFont = True
        Me.tbGuides.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHelpGuide, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.tbGuides.Name = "tbGuides"
        '
        'tbHelpGuide
        '
        Me.tbHelpGuide.Caption = "Program Help Guide"
        Me.tbHelpGuide.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbHelpGuide.Id = 0
        Me.tbHelpGuide.ImageOptions.Image = CType(resources.GetObject("tbHelpGuide.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHelpGuide.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHelpGuide.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHelpGuide.Name = "tbHelpGuide"
        Me.tbHelpGuide.Tag = ""
        '
        'tbSupport
        '
        Me.tbSupport.Caption = "Support Ticket"
        Me.tbSupport.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSupport.Id = 8
        Me.tbSupport.ImageOptions.Image = CType(resources.GetObject("tbSupport.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSupport.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSupport.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSupport.Name = "tbSupport"
        Me.tbSupport.Tag = ""
        '
        'tbPrint
        '
        Me.tbPrint.Caption = "Print"
        Me.tbPrint.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbPrint.Enabled = False
        Me.tbPrint.Id = 12
        Me.tbPrint.ImageOptions.Image = CType(resources.GetObject("tbPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.tbPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Tag = ""
        '
        'chkWPM
        '
        Me.chkWPM.Caption = "WPM"
        Me.chkWPM.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.chkWPM.Enabled = False
        Me.chkWPM.Id = 19
        Me.chkWPM.ImageOptions.Image = CType(resources.GetObject("chkWPM.ImageOptions.Image"), System.Drawing.Image)
        Me.chkWPM.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWPM.ItemAppearance.Normal.Options.UseFont = True
        Me.chkWPM.Name = "chkWPM"
        '
        'tbDone
        '
        Me.tbDone.Caption = "Done"
        Me.tbDone.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbDone.Id = 6
        Me.tbDone.ImageOptions.Image = CType(resources.GetObject("tbDone.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDone.ItemAppearance.Normal.Options.UseFont = True
        Me.tbDone.Name = "tbDone"
        Me.tbDone.Tag = ""
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(1326, 49)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 776)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1326, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 49)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 727)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1326, 49)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 727)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemSearchControl1
        '
        Me.RepositoryItemSearchControl1.AutoHeight = False
        Me.RepositoryItemSearchControl1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
        Me.RepositoryItemSearchControl1.Name = "RepositoryItemSearchControl1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabAll, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl5, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 49)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1326, 727)
        Me.TableLayoutPanel1.TabIndex = 28
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Controls.Add(Me.lblSepHorz)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(3, 3)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(1320, 24)
        Me.XtraScrollableControl5.TabIndex = 24
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSepHorz.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSepHorz.Location = New System.Drawing.Point(0, 0)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(1320, 2)
        Me.lblSepHorz.TabIndex = 24
        '
        'btnPrintHandbook
        '
        Me.btnPrintHandbook.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnPrintHandbook.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintHandbook.Appearance.Options.UseBackColor = True
        Me.btnPrintHandbook.Appearance.Options.UseFont = True
        Me.btnPrintHandbook.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnPrintHandbook.Enabled = False
        Me.btnPrintHandbook.ImageOptions.Image = CType(resources.GetObject("btnPrintHandbook.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrintHandbook.Location = New System.Drawing.Point(190, 1)
        Me.btnPrintHandbook.Name = "btnPrintHandbook"
        Me.btnPrintHandbook.Size = New System.Drawing.Size(114, 48)
        Me.btnPrintHandbook.TabIndex = 0
        Me.btnPrintHandbook.Text = "Help Guide"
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
        'frmHelp
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1326, 776)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PatternMaster v7 Help"
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabCenter.ResumeLayout(False)
        Me.tabHelpIndex.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.tabArticles.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.tabVideos.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        CType(Me.WPM1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRTF.ResumeLayout(False)
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tabAll As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents btnPrintHandbook As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabHelpIndex As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents tvIndex As TreeView
    Friend WithEvents webIndex As WebBrowser
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents tbDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbSupport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbGuides As DevExpress.XtraBars.BarSubItem
    Friend WithEvents tbHelpGuide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabArticles As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabVideos As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents WPM1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents XtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents RepositoryItemSearchControl1 As DevExpress.XtraEditors.Repository.RepositoryItemSearchControl
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents webArticles As WebBrowser
    Friend WithEvents tvArticles As TreeView
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents tvVideos As TreeView
    Friend WithEvents chkWPM As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents tabCenter As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents webCenter As WebBrowser
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents tabRTF As DevExpress.XtraTab.XtraTabPage
End Class
