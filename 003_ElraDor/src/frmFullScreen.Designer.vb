<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFullScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFullScreen))
        Me.CADSleeve = New CADEngine.NET.CADControl()
        Me.barSide = New DevExpress.XtraBars.Bar()
        Me.tbZA = New DevExpress.XtraBars.BarButtonItem()
        Me.tbZW = New DevExpress.XtraBars.BarButtonItem()
        Me.tbZI = New DevExpress.XtraBars.BarButtonItem()
        Me.tbZO = New DevExpress.XtraBars.BarButtonItem()
        Me.tbZP = New DevExpress.XtraBars.BarButtonItem()
        Me.tbNumbers = New DevExpress.XtraBars.BarButtonItem()
        Me.tbEsc = New DevExpress.XtraBars.BarButtonItem()
        Me.chkSE = New DevExpress.XtraBars.BarCheckItem()
        Me.tbColor = New DevExpress.XtraBars.BarButtonItem()
        Me.chkPan = New DevExpress.XtraBars.BarCheckItem()
        Me.tbSpace = New DevExpress.XtraBars.BarButtonItem()
        Me.tbErase = New DevExpress.XtraBars.BarButtonItem()
        Me.tbEnter = New DevExpress.XtraBars.BarButtonItem()
        Me.tbDone = New DevExpress.XtraBars.BarButtonItem()
        Me.tbHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.tbFO = New DevExpress.XtraBars.BarButtonItem()
        Me.tbGP = New DevExpress.XtraBars.BarButtonItem()
        Me.tbGX = New DevExpress.XtraBars.BarButtonItem()
        Me.tbMS = New DevExpress.XtraBars.BarButtonItem()
        Me.tbMA = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barTop = New DevExpress.XtraBars.Bar()
        Me.picIcon = New DevExpress.XtraBars.BarStaticItem()
        Me.tbLI = New DevExpress.XtraBars.BarButtonItem()
        Me.tbAR = New DevExpress.XtraBars.BarButtonItem()
        Me.tbIN = New DevExpress.XtraBars.BarButtonItem()
        Me.tbAL = New DevExpress.XtraBars.BarButtonItem()
        Me.tbCP = New DevExpress.XtraBars.BarButtonItem()
        Me.tbMP = New DevExpress.XtraBars.BarButtonItem()
        Me.tbFH = New DevExpress.XtraBars.BarButtonItem()
        Me.tbFV = New DevExpress.XtraBars.BarButtonItem()
        Me.tbCH = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.lblCmd = New System.Windows.Forms.Label()
        Me.btnDXF = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlFullScreen = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.CADAll = New CADEngine.NET.CADControl()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblSave = New System.Windows.Forms.Label()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.CADFacing = New CADEngine.NET.CADControl()
        Me.CADCollar = New CADEngine.NET.CADControl()
        Me.CADLower = New CADEngine.NET.CADControl()
        Me.CADTorso = New CADEngine.NET.CADControl()
        Me.CADPocket = New CADEngine.NET.CADControl()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFullScreen.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'CADSleeve
        '
        Me.CADSleeve.BackColor = System.Drawing.Color.White
        Me.CADSleeve.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CADSleeve.Location = New System.Drawing.Point(1301, 449)
        Me.CADSleeve.Name = "CADSleeve"
        Me.CADSleeve.Size = New System.Drawing.Size(100, 83)
        Me.CADSleeve.TabIndex = 352
        Me.CADSleeve.Visible = False
        '
        'barSide
        '
        Me.barSide.BarAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barSide.BarAppearance.Normal.Options.UseFont = True
        Me.barSide.BarName = "barSide"
        Me.barSide.DockCol = 0
        Me.barSide.DockRow = 0
        Me.barSide.DockStyle = DevExpress.XtraBars.BarDockStyle.Left
        Me.barSide.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZA, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZW, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZI, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZO, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZP, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbNumbers, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbEsc, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.chkSE, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbColor, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.chkPan, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSpace, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbErase, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbEnter, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.barSide.OptionsBar.AllowQuickCustomization = False
        Me.barSide.OptionsBar.DisableClose = True
        Me.barSide.OptionsBar.DisableCustomization = True
        Me.barSide.OptionsBar.DrawDragBorder = False
        Me.barSide.OptionsBar.RotateWhenVertical = False
        Me.barSide.OptionsBar.UseWholeRow = True
        Me.barSide.Text = "SideBar"
        '
        'tbZA
        '
        Me.tbZA.Caption = "ZA"
        Me.tbZA.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZA.Hint = "Zoom All"
        Me.tbZA.Id = 0
        Me.tbZA.ImageOptions.Image = CType(resources.GetObject("tbZA.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZA.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZA.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZA.Name = "tbZA"
        Me.tbZA.Tag = "ZA"
        '
        'tbZW
        '
        Me.tbZW.Caption = "ZW"
        Me.tbZW.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZW.Hint = "Zoom Window"
        Me.tbZW.Id = 1
        Me.tbZW.ImageOptions.Image = CType(resources.GetObject("tbZW.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZW.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbZW.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZW.Name = "tbZW"
        Me.tbZW.Tag = "ZW"
        '
        'tbZI
        '
        Me.tbZI.Caption = "ZI"
        Me.tbZI.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZI.Hint = "Zoom In"
        Me.tbZI.Id = 2
        Me.tbZI.ImageOptions.Image = CType(resources.GetObject("tbZI.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZI.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbZI.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZI.Name = "tbZI"
        Me.tbZI.Tag = "ZI"
        '
        'tbZO
        '
        Me.tbZO.Caption = "ZO"
        Me.tbZO.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZO.Hint = "Zoom Out"
        Me.tbZO.Id = 3
        Me.tbZO.ImageOptions.Image = CType(resources.GetObject("tbZO.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZO.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbZO.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZO.Name = "tbZO"
        Me.tbZO.Tag = "ZO"
        '
        'tbZP
        '
        Me.tbZP.Caption = "ZP"
        Me.tbZP.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZP.Hint = "Zoom Previous"
        Me.tbZP.Id = 4
        Me.tbZP.ImageOptions.Image = CType(resources.GetObject("tbZP.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZP.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZP.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZP.Name = "tbZP"
        Me.tbZP.Tag = "ZP"
        '
        'tbNumbers
        '
        Me.tbNumbers.Caption = "Num"
        Me.tbNumbers.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbNumbers.Hint = "Number Keys"
        Me.tbNumbers.Id = 31
        Me.tbNumbers.ImageOptions.Image = CType(resources.GetObject("tbNumbers.ImageOptions.Image"), System.Drawing.Image)
        Me.tbNumbers.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbNumbers.ItemAppearance.Normal.Options.UseFont = True
        Me.tbNumbers.Name = "tbNumbers"
        Me.tbNumbers.Tag = "Nums"
        '
        'tbEsc
        '
        Me.tbEsc.Caption = "ESC"
        Me.tbEsc.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbEsc.Hint = "Escape"
        Me.tbEsc.Id = 24
        Me.tbEsc.ImageOptions.Image = CType(resources.GetObject("tbEsc.ImageOptions.Image"), System.Drawing.Image)
        Me.tbEsc.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbEsc.ItemAppearance.Normal.Options.UseFont = True
        Me.tbEsc.Name = "tbEsc"
        Me.tbEsc.Tag = "ESC"
        '
        'chkSE
        '
        Me.chkSE.Caption = "SE"
        Me.chkSE.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.chkSE.Id = 35
        Me.chkSE.ImageOptions.Image = CType(resources.GetObject("chkSE.ImageOptions.Image"), System.Drawing.Image)
        Me.chkSE.ItemAppearance.Hovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.chkSE.ItemAppearance.Hovered.Options.UseFont = True
        Me.chkSE.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSE.ItemAppearance.Normal.Options.UseFont = True
        Me.chkSE.ItemAppearance.Pressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.chkSE.ItemAppearance.Pressed.Options.UseFont = True
        Me.chkSE.Name = "chkSE"
        '
        'tbColor
        '
        Me.tbColor.Caption = "CS"
        Me.tbColor.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbColor.Hint = "Select by Color"
        Me.tbColor.Id = 26
        Me.tbColor.ImageOptions.Image = CType(resources.GetObject("tbColor.ImageOptions.Image"), System.Drawing.Image)
        Me.tbColor.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbColor.ItemAppearance.Normal.Options.UseFont = True
        Me.tbColor.Name = "tbColor"
        Me.tbColor.Tag = "Color"
        '
        'chkPan
        '
        Me.chkPan.Caption = "Pan"
        Me.chkPan.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.chkPan.Id = 36
        Me.chkPan.ImageOptions.Image = CType(resources.GetObject("chkPan.ImageOptions.Image"), System.Drawing.Image)
        Me.chkPan.ItemAppearance.Hovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.chkPan.ItemAppearance.Hovered.Options.UseFont = True
        Me.chkPan.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPan.ItemAppearance.Normal.Options.UseFont = True
        Me.chkPan.ItemAppearance.Pressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.chkPan.ItemAppearance.Pressed.Options.UseFont = True
        Me.chkPan.Name = "chkPan"
        '
        'tbSpace
        '
        Me.tbSpace.Caption = "SPC"
        Me.tbSpace.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSpace.Hint = "Space Bar"
        Me.tbSpace.Id = 28
        Me.tbSpace.ImageOptions.Image = CType(resources.GetObject("tbSpace.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSpace.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSpace.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSpace.Name = "tbSpace"
        Me.tbSpace.Tag = "Space"
        '
        'tbErase
        '
        Me.tbErase.Caption = "DEL"
        Me.tbErase.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbErase.Hint = "Erase Objects"
        Me.tbErase.Id = 29
        Me.tbErase.ImageOptions.Image = CType(resources.GetObject("tbErase.ImageOptions.Image"), System.Drawing.Image)
        Me.tbErase.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbErase.ItemAppearance.Normal.Options.UseFont = True
        Me.tbErase.Name = "tbErase"
        Me.tbErase.Tag = "Erase"
        '
        'tbEnter
        '
        Me.tbEnter.Caption = "Enter"
        Me.tbEnter.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbEnter.Hint = "Enter Key"
        Me.tbEnter.Id = 30
        Me.tbEnter.ImageOptions.Image = CType(resources.GetObject("tbEnter.ImageOptions.Image"), System.Drawing.Image)
        Me.tbEnter.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbEnter.ItemAppearance.Normal.Options.UseFont = True
        Me.tbEnter.Name = "tbEnter"
        Me.tbEnter.Tag = "Enter"
        '
        'tbDone
        '
        Me.tbDone.Caption = "Done"
        Me.tbDone.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbDone.Hint = "Done"
        Me.tbDone.Id = 23
        Me.tbDone.ImageOptions.Image = CType(resources.GetObject("tbDone.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbDone.ItemAppearance.Normal.Options.UseFont = True
        Me.tbDone.Name = "tbDone"
        Me.tbDone.Tag = "Done"
        '
        'tbHelp
        '
        Me.tbHelp.Caption = "Help"
        Me.tbHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHelp.Hint = "Program Help"
        Me.tbHelp.Id = 13
        Me.tbHelp.ImageOptions.Image = CType(resources.GetObject("tbHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.Tag = "Help"
        '
        'tbFO
        '
        Me.tbFO.Caption = "FO"
        Me.tbFO.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbFO.Hint = "Open File"
        Me.tbFO.Id = 22
        Me.tbFO.ImageOptions.Image = CType(resources.GetObject("tbFO.ImageOptions.Image"), System.Drawing.Image)
        Me.tbFO.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbFO.ItemAppearance.Normal.Options.UseFont = True
        Me.tbFO.Name = "tbFO"
        Me.tbFO.Tag = "FO"
        '
        'tbGP
        '
        Me.tbGP.Caption = "GP"
        Me.tbGP.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbGP.Hint = "Group Objects"
        Me.tbGP.Id = 18
        Me.tbGP.ImageOptions.Image = CType(resources.GetObject("tbGP.ImageOptions.Image"), System.Drawing.Image)
        Me.tbGP.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbGP.ItemAppearance.Normal.Options.UseFont = True
        Me.tbGP.Name = "tbGP"
        Me.tbGP.Tag = "GP"
        '
        'tbGX
        '
        Me.tbGX.Caption = "GX"
        Me.tbGX.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbGX.Hint = "Ungroup Objects"
        Me.tbGX.Id = 19
        Me.tbGX.ImageOptions.Image = CType(resources.GetObject("tbGX.ImageOptions.Image"), System.Drawing.Image)
        Me.tbGX.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbGX.ItemAppearance.Normal.Options.UseFont = True
        Me.tbGX.Name = "tbGX"
        Me.tbGX.Tag = "GX"
        '
        'tbMS
        '
        Me.tbMS.Caption = "MS"
        Me.tbMS.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbMS.Hint = "Measure"
        Me.tbMS.Id = 20
        Me.tbMS.ImageOptions.Image = CType(resources.GetObject("tbMS.ImageOptions.Image"), System.Drawing.Image)
        Me.tbMS.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbMS.ItemAppearance.Normal.Options.UseFont = True
        Me.tbMS.Name = "tbMS"
        Me.tbMS.Tag = "MS"
        '
        'tbMA
        '
        Me.tbMA.Caption = "MA"
        Me.tbMA.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbMA.Hint = "Measure Angle"
        Me.tbMA.Id = 21
        Me.tbMA.ImageOptions.Image = CType(resources.GetObject("tbMA.ImageOptions.Image"), System.Drawing.Image)
        Me.tbMA.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbMA.ItemAppearance.Normal.Options.UseFont = True
        Me.tbMA.Name = "tbMA"
        Me.tbMA.Tag = "MA"
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 50)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(98, 776)
        '
        'barTools
        '
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barTop, Me.barSide})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("View", New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")), New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce"))})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tbZA, Me.tbZW, Me.tbZI, Me.tbZO, Me.tbZP, Me.tbLI, Me.tbAR, Me.tbIN, Me.tbAL, Me.tbCP, Me.tbMP, Me.tbFH, Me.tbHelp, Me.tbFV, Me.tbCH, Me.tbGP, Me.tbGX, Me.tbMS, Me.tbMA, Me.tbFO, Me.tbDone, Me.tbEsc, Me.tbColor, Me.tbSpace, Me.tbErase, Me.tbEnter, Me.tbNumbers, Me.picIcon, Me.chkSE, Me.chkPan})
        Me.barTools.MaxItemId = 37
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'barTop
        '
        Me.barTop.BarAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barTop.BarAppearance.Normal.Options.UseFont = True
        Me.barTop.BarName = "barTools"
        Me.barTop.DockCol = 0
        Me.barTop.DockRow = 0
        Me.barTop.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barTop.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.picIcon, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.KeyTip), DevExpress.XtraBars.BarLinkUserDefines), Me.tbLI, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph, "", ""),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbAR, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbIN, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbAL, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCP, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbMP, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbFH, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbFV, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCH, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbGP, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbGX, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbMS, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbMA, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbFO, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDone, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.barTop.OptionsBar.AllowQuickCustomization = False
        Me.barTop.OptionsBar.DisableClose = True
        Me.barTop.OptionsBar.DisableCustomization = True
        Me.barTop.OptionsBar.DrawDragBorder = False
        Me.barTop.OptionsBar.UseWholeRow = True
        Me.barTop.Text = "Tools"
        '
        'picIcon
        '
        Me.picIcon.Caption = "Full Screen"
        Me.picIcon.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.picIcon.Id = 34
        Me.picIcon.ImageOptions.Image = CType(resources.GetObject("picIcon.ImageOptions.Image"), System.Drawing.Image)
        Me.picIcon.Name = "picIcon"
        '
        'tbLI
        '
        Me.tbLI.Caption = "LI"
        Me.tbLI.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbLI.Hint = "Line"
        Me.tbLI.Id = 6
        Me.tbLI.ImageOptions.Image = CType(resources.GetObject("tbLI.ImageOptions.Image"), System.Drawing.Image)
        Me.tbLI.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLI.ItemAppearance.Normal.Options.UseFont = True
        Me.tbLI.Name = "tbLI"
        Me.tbLI.Tag = "LI"
        '
        'tbAR
        '
        Me.tbAR.Caption = "AR"
        Me.tbAR.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbAR.Hint = "Arc"
        Me.tbAR.Id = 7
        Me.tbAR.ImageOptions.Image = CType(resources.GetObject("tbAR.ImageOptions.Image"), System.Drawing.Image)
        Me.tbAR.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAR.ItemAppearance.Normal.Options.UseFont = True
        Me.tbAR.Name = "tbAR"
        Me.tbAR.Tag = "AR"
        '
        'tbIN
        '
        Me.tbIN.Caption = "IN"
        Me.tbIN.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbIN.Hint = "Intersect"
        Me.tbIN.Id = 8
        Me.tbIN.ImageOptions.Image = CType(resources.GetObject("tbIN.ImageOptions.Image"), System.Drawing.Image)
        Me.tbIN.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbIN.ItemAppearance.Normal.Options.UseFont = True
        Me.tbIN.Name = "tbIN"
        Me.tbIN.Tag = "IN"
        '
        'tbAL
        '
        Me.tbAL.Caption = "AL"
        Me.tbAL.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbAL.Hint = "Align Objects"
        Me.tbAL.Id = 9
        Me.tbAL.ImageOptions.Image = CType(resources.GetObject("tbAL.ImageOptions.Image"), System.Drawing.Image)
        Me.tbAL.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbAL.ItemAppearance.Normal.Options.UseFont = True
        Me.tbAL.Name = "tbAL"
        Me.tbAL.Tag = "AL"
        '
        'tbCP
        '
        Me.tbCP.Caption = "CP"
        Me.tbCP.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCP.Hint = "Construction Points"
        Me.tbCP.Id = 10
        Me.tbCP.ImageOptions.Image = CType(resources.GetObject("tbCP.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCP.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbCP.ItemAppearance.Normal.Options.UseFont = True
        Me.tbCP.Name = "tbCP"
        Me.tbCP.Tag = "CP"
        '
        'tbMP
        '
        Me.tbMP.Caption = "MP"
        Me.tbMP.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbMP.Hint = "Move Point"
        Me.tbMP.Id = 11
        Me.tbMP.ImageOptions.Image = CType(resources.GetObject("tbMP.ImageOptions.Image"), System.Drawing.Image)
        Me.tbMP.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbMP.ItemAppearance.Normal.Options.UseFont = True
        Me.tbMP.Name = "tbMP"
        Me.tbMP.Tag = "MP"
        '
        'tbFH
        '
        Me.tbFH.Caption = "FH"
        Me.tbFH.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbFH.Hint = "Flip Horizontal"
        Me.tbFH.Id = 12
        Me.tbFH.ImageOptions.Image = CType(resources.GetObject("tbFH.ImageOptions.Image"), System.Drawing.Image)
        Me.tbFH.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbFH.ItemAppearance.Normal.Options.UseFont = True
        Me.tbFH.Name = "tbFH"
        Me.tbFH.Tag = "FH"
        '
        'tbFV
        '
        Me.tbFV.Caption = "FV"
        Me.tbFV.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbFV.Hint = "Flip Vertical"
        Me.tbFV.Id = 16
        Me.tbFV.ImageOptions.Image = CType(resources.GetObject("tbFV.ImageOptions.Image"), System.Drawing.Image)
        Me.tbFV.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbFV.ItemAppearance.Normal.Options.UseFont = True
        Me.tbFV.Name = "tbFV"
        Me.tbFV.Tag = "FV"
        '
        'tbCH
        '
        Me.tbCH.Caption = "CH"
        Me.tbCH.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCH.Hint = "Change Object Settings"
        Me.tbCH.Id = 17
        Me.tbCH.ImageOptions.Image = CType(resources.GetObject("tbCH.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCH.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbCH.ItemAppearance.Normal.Options.UseFont = True
        Me.tbCH.Name = "tbCH"
        Me.tbCH.Tag = "CH"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(1413, 50)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 826)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1413, 0)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1413, 50)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 776)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'lblCmd
        '
        Me.lblCmd.AutoSize = True
        Me.lblCmd.BackColor = System.Drawing.Color.Transparent
        Me.lblCmd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCmd.Location = New System.Drawing.Point(8, 9)
        Me.lblCmd.Name = "lblCmd"
        Me.lblCmd.Size = New System.Drawing.Size(182, 14)
        Me.lblCmd.TabIndex = 3
        Me.lblCmd.Text = "Length of Selected Objects:"
        '
        'btnDXF
        '
        Me.btnDXF.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDXF.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDXF.Appearance.Options.UseBackColor = True
        Me.btnDXF.Appearance.Options.UseFont = True
        Me.btnDXF.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnDXF.ImageOptions.Image = CType(resources.GetObject("btnDXF.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDXF.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDXF.Location = New System.Drawing.Point(1342, -2)
        Me.btnDXF.Name = "btnDXF"
        Me.btnDXF.Size = New System.Drawing.Size(38, 32)
        Me.btnDXF.TabIndex = 360
        Me.btnDXF.Visible = False
        '
        'pnlFullScreen
        '
        Me.pnlFullScreen.ColumnCount = 2
        Me.pnlFullScreen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.pnlFullScreen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlFullScreen.Controls.Add(Me.LabelControl14, 0, 1)
        Me.pnlFullScreen.Controls.Add(Me.XtraScrollableControl1, 1, 2)
        Me.pnlFullScreen.Controls.Add(Me.lblSepHorz, 0, 0)
        Me.pnlFullScreen.Controls.Add(Me.PanelControl1, 1, 1)
        Me.pnlFullScreen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFullScreen.Location = New System.Drawing.Point(98, 50)
        Me.pnlFullScreen.Name = "pnlFullScreen"
        Me.pnlFullScreen.RowCount = 3
        Me.pnlFullScreen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 12.0!))
        Me.pnlFullScreen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.pnlFullScreen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 555.0!))
        Me.pnlFullScreen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.pnlFullScreen.Size = New System.Drawing.Size(1315, 776)
        Me.pnlFullScreen.TabIndex = 359
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl14.Location = New System.Drawing.Point(3, 15)
        Me.LabelControl14.Name = "LabelControl14"
        Me.pnlFullScreen.SetRowSpan(Me.LabelControl14, 2)
        Me.LabelControl14.Size = New System.Drawing.Size(2, 758)
        Me.LabelControl14.TabIndex = 349
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.CADAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(19, 61)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1293, 712)
        Me.XtraScrollableControl1.TabIndex = 18
        '
        'CADAll
        '
        Me.CADAll.BackColor = System.Drawing.Color.White
        Me.CADAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CADAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CADAll.Location = New System.Drawing.Point(0, 0)
        Me.CADAll.Name = "CADAll"
        Me.CADAll.Size = New System.Drawing.Size(1293, 712)
        Me.CADAll.TabIndex = 10
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlFullScreen.SetColumnSpan(Me.lblSepHorz, 2)
        Me.lblSepHorz.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSepHorz.Location = New System.Drawing.Point(3, 3)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(1309, 2)
        Me.lblSepHorz.TabIndex = 348
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lblSave)
        Me.PanelControl1.Controls.Add(Me.XtraScrollableControl3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(19, 15)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1293, 40)
        Me.PanelControl1.TabIndex = 15
        '
        'lblSave
        '
        Me.lblSave.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSave.BackColor = System.Drawing.Color.Transparent
        Me.lblSave.Location = New System.Drawing.Point(1063, 12)
        Me.lblSave.Name = "lblSave"
        Me.lblSave.Size = New System.Drawing.Size(83, 18)
        Me.lblSave.TabIndex = 4
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.lblCmd)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(1289, 36)
        Me.XtraScrollableControl3.TabIndex = 5
        '
        'CADFacing
        '
        Me.CADFacing.BackColor = System.Drawing.Color.White
        Me.CADFacing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CADFacing.Location = New System.Drawing.Point(1190, 449)
        Me.CADFacing.Name = "CADFacing"
        Me.CADFacing.Size = New System.Drawing.Size(105, 83)
        Me.CADFacing.TabIndex = 11
        Me.CADFacing.Visible = False
        '
        'CADCollar
        '
        Me.CADCollar.BackColor = System.Drawing.Color.White
        Me.CADCollar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CADCollar.Location = New System.Drawing.Point(1301, 538)
        Me.CADCollar.Name = "CADCollar"
        Me.CADCollar.Size = New System.Drawing.Size(100, 86)
        Me.CADCollar.TabIndex = 351
        Me.CADCollar.Visible = False
        '
        'CADLower
        '
        Me.CADLower.BackColor = System.Drawing.Color.White
        Me.CADLower.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CADLower.Location = New System.Drawing.Point(1079, 449)
        Me.CADLower.Name = "CADLower"
        Me.CADLower.Size = New System.Drawing.Size(105, 83)
        Me.CADLower.TabIndex = 350
        Me.CADLower.Visible = False
        '
        'CADTorso
        '
        Me.CADTorso.BackColor = System.Drawing.Color.White
        Me.CADTorso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CADTorso.Location = New System.Drawing.Point(1079, 538)
        Me.CADTorso.Name = "CADTorso"
        Me.CADTorso.Size = New System.Drawing.Size(103, 86)
        Me.CADTorso.TabIndex = 353
        Me.CADTorso.Visible = False
        '
        'CADPocket
        '
        Me.CADPocket.BackColor = System.Drawing.Color.White
        Me.CADPocket.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CADPocket.Location = New System.Drawing.Point(1188, 538)
        Me.CADPocket.Name = "CADPocket"
        Me.CADPocket.Size = New System.Drawing.Size(107, 86)
        Me.CADPocket.TabIndex = 349
        Me.CADPocket.Visible = False
        '
        'frmFullScreen
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1413, 826)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDXF)
        Me.Controls.Add(Me.pnlFullScreen)
        Me.Controls.Add(Me.CADSleeve)
        Me.Controls.Add(Me.CADFacing)
        Me.Controls.Add(Me.CADCollar)
        Me.Controls.Add(Me.CADLower)
        Me.Controls.Add(Me.CADTorso)
        Me.Controls.Add(Me.CADPocket)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmFullScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Full Screen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFullScreen.ResumeLayout(False)
        Me.pnlFullScreen.PerformLayout()
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CADSleeve As CADEngine.NET.CADControl
    Friend WithEvents barSide As DevExpress.XtraBars.Bar
    Friend WithEvents tbZA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbZW As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbZI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbZO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbZP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbNumbers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbEsc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkSE As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents tbColor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkPan As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents tbSpace As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbErase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbEnter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbFO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbGP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbGX As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbMS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbMA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents barTop As DevExpress.XtraBars.Bar
    Friend WithEvents picIcon As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents tbLI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbAR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbIN As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbAL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbCP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbMP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbFH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbFV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbCH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnDXF As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlFullScreen As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents CADAll As CADEngine.NET.CADControl
    Friend WithEvents CADFacing As CADEngine.NET.CADControl
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblSave As System.Windows.Forms.Label
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lblCmd As System.Windows.Forms.Label
    Friend WithEvents CADCollar As CADEngine.NET.CADControl
    Friend WithEvents CADLower As CADEngine.NET.CADControl
    Friend WithEvents CADTorso As CADEngine.NET.CADControl
    Friend WithEvents CADPocket As CADEngine.NET.CADControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
End Class
