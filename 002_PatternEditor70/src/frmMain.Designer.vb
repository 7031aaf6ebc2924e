Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenu = New DevExpress.XtraBars.Bar()
        Me.sbSpacer2 = New DevExpress.XtraBars.BarStaticItem()
        Me.mnuFile = New DevExpress.XtraBars.BarSubItem()
        Me.btnNew = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMerge = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSaveAs = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReprint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrintMarks = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYC = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOpenFolder = New DevExpress.XtraBars.BarButtonItem()
        Me.btnShowWelcome = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExit = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuEdit = New DevExpress.XtraBars.BarSubItem()
        Me.btnUndo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEnter = New DevExpress.XtraBars.BarButtonItem()
        Me.btnErase = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEraseInvalid = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEscape = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSpace = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSelectAll = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSelectCrossing = New DevExpress.XtraBars.BarButtonItem()
        Me.btnColorSelect = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSelect = New DevExpress.XtraBars.BarCheckItem()
        Me.mnuCreate = New DevExpress.XtraBars.BarSubItem()
        Me.btnLine = New DevExpress.XtraBars.BarButtonItem()
        Me.btnArc = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCircle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContLine = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContinuousCurve = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCurve = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRectangle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnText = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPoint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSpec = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuTools = New DevExpress.XtraBars.BarSubItem()
        Me.btnAlign = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCopyRadial = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFlipH = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFlipV = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIntersect = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLocateMid = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLocatePt = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMirror = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMovePoint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOffset = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRotate = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRotateAngle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRotateUnits = New DevExpress.XtraBars.BarButtonItem()
        Me.btnScale = New DevExpress.XtraBars.BarButtonItem()
        Me.btnScissors = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSegment = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSquareLine = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuDesign = New DevExpress.XtraBars.BarSubItem()
        Me.btnDartTransfer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSlashSpread = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSlashPivot = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTrueDart = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTruePleat = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMoveDart = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuMeasure = New DevExpress.XtraBars.BarSubItem()
        Me.btnMeasure = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMeasureAngle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTapeMeasure = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuSymbols = New DevExpress.XtraBars.BarSubItem()
        Me.btnPlaceSymbol = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFillSymbol = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuZooms = New DevExpress.XtraBars.BarSubItem()
        Me.btnZoomAll = New DevExpress.XtraBars.BarButtonItem()
        Me.btnZoomWindow = New DevExpress.XtraBars.BarButtonItem()
        Me.btnZoomIn = New DevExpress.XtraBars.BarButtonItem()
        Me.btnZoomOut = New DevExpress.XtraBars.BarButtonItem()
        Me.btnZoomPrevious = New DevExpress.XtraBars.BarButtonItem()
        Me.btnZoomSelected = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPan = New DevExpress.XtraBars.BarCheckItem()
        Me.mnuUtilities = New DevExpress.XtraBars.BarSubItem()
        Me.btnConstPt = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCalculator = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCalcScale = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDecimalChart = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSetGrid = New DevExpress.XtraBars.BarButtonItem()
        Me.btnViewGrid = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDeleteGrid = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSettings = New DevExpress.XtraBars.BarButtonItem()
        Me.btnChange = New DevExpress.XtraBars.BarButtonItem()
        Me.btnObjectInfo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGroup = New DevExpress.XtraBars.BarButtonItem()
        Me.btnUngroup = New DevExpress.XtraBars.BarButtonItem()
        Me.btnShowSloper = New DevExpress.XtraBars.BarButtonItem()
        Me.btnResetDocker = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTablet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHide = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuHelp = New DevExpress.XtraBars.BarSubItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.sbSpacer1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem5 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnCalcEdit = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.btnUnits = New DevExpress.XtraBars.BarButtonItem()
        Me.barStatus = New DevExpress.XtraBars.Bar()
        Me.sbDrawingName = New DevExpress.XtraBars.BarStaticItem()
        Me.sbSpacer3 = New DevExpress.XtraBars.BarStaticItem()
        Me.sbColorEdit = New DevExpress.XtraBars.BarEditItem()
        Me.ricboType = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.sbcboStyle = New DevExpress.XtraBars.BarEditItem()
        Me.ricboStyle = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.sbcboWidth = New DevExpress.XtraBars.BarEditItem()
        Me.ricboWidth = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.imgStatusList = New System.Windows.Forms.ImageList(Me.components)
        Me.sbSpacer4 = New DevExpress.XtraBars.BarStaticItem()
        Me.barZooms = New DevExpress.XtraBars.Bar()
        Me.barFile = New DevExpress.XtraBars.Bar()
        Me.barTools = New DevExpress.XtraBars.Bar()
        Me.barSelect = New DevExpress.XtraBars.Bar()
        Me.barDesign = New DevExpress.XtraBars.Bar()
        Me.barNumberPad = New DevExpress.XtraBars.Bar()
        Me.btn1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn3 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn4 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn5 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn6 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn7 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn8 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn9 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn0 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDec = New DevExpress.XtraBars.BarButtonItem()
        Me.btnComma = New DevExpress.XtraBars.BarButtonItem()
        Me.barTouchMode = New DevExpress.XtraBars.Bar()
        Me.barCreate = New DevExpress.XtraBars.Bar()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ricboCameoType = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblCmd = New System.Windows.Forms.Label()
        Me.imgOMColorList = New System.Windows.Forms.ImageList(Me.components)
        Me.SD1 = New System.Windows.Forms.SaveFileDialog()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.txtCalc = New DevExpress.XtraBars.BarStaticItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricboType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricboStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricboWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricboCameoType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenu, Me.barStatus, Me.barZooms, Me.barFile, Me.barTools, Me.barSelect, Me.barDesign, Me.barNumberPad, Me.barTouchMode, Me.barCreate})
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("File", New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")), New DevExpress.XtraBars.BarManagerCategory("Edit", New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")), New DevExpress.XtraBars.BarManagerCategory("Create", New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")), New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")), New DevExpress.XtraBars.BarManagerCategory("Design", New System.Guid("7645bb1d-9464-4166-a3f5-8de03a9a9631")), New DevExpress.XtraBars.BarManagerCategory("Measure", New System.Guid("dae07feb-20e4-40ac-944d-e7f8cd3f6fb6")), New DevExpress.XtraBars.BarManagerCategory("Zooms", New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")), New DevExpress.XtraBars.BarManagerCategory("Utilities", New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")), New DevExpress.XtraBars.BarManagerCategory("Help", New System.Guid("27e395d1-3c1d-4e11-9942-089541ea2be1")), New DevExpress.XtraBars.BarManagerCategory("Symbols", New System.Guid("d7198230-34d2-40fc-97a2-365e4c49dc35")), New DevExpress.XtraBars.BarManagerCategory("Status Bar", New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")), New DevExpress.XtraBars.BarManagerCategory("Keyboard", New System.Guid("81a0029e-f3e9-4afb-87fc-f179e9f66479")), New DevExpress.XtraBars.BarManagerCategory("NumberPad", New System.Guid("554b473a-5817-481c-8e37-df6474c3727f"))})
        Me.BarManager1.Controller = Me.BarAndDockingController1
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.HideBarsWhenMerging = False
        Me.BarManager1.Images = Me.imgStatusList
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.mnuFile, Me.mnuEdit, Me.mnuCreate, Me.mnuTools, Me.mnuDesign, Me.mnuMeasure, Me.mnuZooms, Me.mnuUtilities, Me.mnuHelp, Me.mnuSymbols, Me.btnNew, Me.btnOpen, Me.btnMerge, Me.btnSave, Me.btnSaveAs, Me.btnPrint, Me.btnPrintMarks, Me.btnExit, Me.btnUndo, Me.btnSelectAll, Me.btnSelectCrossing, Me.btnColorSelect, Me.btnLine, Me.btnArc, Me.btnCircle, Me.btnCurve, Me.btnRectangle, Me.btnText, Me.btnAlign, Me.btnCopy, Me.btnCopyRadial, Me.btnFlipH, Me.btnFlipV, Me.btnIntersect, Me.btnLocateMid, Me.btnLocatePt, Me.btnMirror, Me.btnMovePoint, Me.btnOffset, Me.btnRotate, Me.btnRotateAngle, Me.btnRotateUnits, Me.btnScale, Me.btnScissors, Me.btnSegment, Me.btnSquareLine, Me.btnDartTransfer, Me.btnSlashSpread, Me.btnSlashPivot, Me.btnTrueDart, Me.btnTruePleat, Me.btnMoveDart, Me.btnPlaceSymbol, Me.btnMeasure, Me.btnMeasureAngle, Me.btnTapeMeasure, Me.btnZoomAll, Me.btnZoomWindow, Me.btnZoomIn, Me.btnZoomOut, Me.btnZoomPrevious, Me.btnZoomSelected, Me.btnConstPt, Me.btnChange, Me.btnCalculator, Me.btnDecimalChart, Me.btnSetGrid, Me.btnViewGrid, Me.btnDeleteGrid, Me.btnShowSloper, Me.btnGroup, Me.btnUngroup, Me.btnHelp, Me.btnUnits, Me.btnFillSymbol, Me.btnObjectInfo, Me.sbDrawingName, Me.sbSpacer1, Me.sbSpacer3, Me.sbColorEdit, Me.BarStaticItem1, Me.sbcboStyle, Me.BarStaticItem2, Me.sbcboWidth, Me.btnPoint, Me.btnCalcEdit, Me.btnReprint, Me.btnYC, Me.btnOpenFolder, Me.btnShowWelcome, Me.btnContLine, Me.btnErase, Me.btnResetDocker, Me.btnCalcScale, Me.sbSpacer2, Me.sbSpacer4, Me.BarStaticItem5, Me.btnSpec, Me.btnContinuousCurve, Me.btnSettings, Me.btnEscape, Me.btnEnter, Me.btnSpace, Me.btnTablet, Me.btnSelect, Me.btnPan, Me.btn1, Me.btn2, Me.btn3, Me.btn4, Me.btn5, Me.btn6, Me.btn7, Me.btn8, Me.btn9, Me.btn0, Me.btnDec, Me.btnComma, Me.btnHide, Me.btnEraseInvalid})
        Me.BarManager1.MainMenu = Me.MainMenu
        Me.BarManager1.MaxItemId = 196
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ricboType, Me.ricboStyle, Me.ricboWidth, Me.ricboCameoType, Me.RepositoryItemCalcEdit1, Me.RepositoryItemCalcEdit2})
        Me.BarManager1.ShowFullMenus = True
        Me.BarManager1.StatusBar = Me.barStatus
        '
        'MainMenu
        '
        Me.MainMenu.BarAppearance.Normal.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenu.BarAppearance.Normal.Options.UseFont = True
        Me.MainMenu.BarName = "Main menu"
        Me.MainMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.MainMenu.DockCol = 0
        Me.MainMenu.DockRow = 0
        Me.MainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.sbSpacer2), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuFile, True), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuEdit), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuCreate), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTools), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuDesign), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuMeasure, True), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuSymbols), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuZooms), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuUtilities), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuHelp), New DevExpress.XtraBars.LinkPersistInfo(Me.sbSpacer1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCalcEdit), New DevExpress.XtraBars.LinkPersistInfo(Me.btnUnits)})
        Me.MainMenu.OptionsBar.MultiLine = True
        Me.MainMenu.OptionsBar.UseWholeRow = True
        Me.MainMenu.Text = "Main menu"
        '
        'sbSpacer2
        '
        Me.sbSpacer2.Caption = "     "
        Me.sbSpacer2.Id = 160
        Me.sbSpacer2.Name = "sbSpacer2"
        '
        'mnuFile
        '
        Me.mnuFile.Caption = "&File"
        Me.mnuFile.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.mnuFile.Id = 0
        Me.mnuFile.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuFile.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuFile.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.btnNew, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOpen), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMerge), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSave, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSaveAs), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrint, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnReprint), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrintMarks), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYC, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOpenFolder), New DevExpress.XtraBars.LinkPersistInfo(Me.btnShowWelcome), New DevExpress.XtraBars.LinkPersistInfo(Me.btnExit, True)})
        Me.mnuFile.Name = "mnuFile"
        '
        'btnNew
        '
        Me.btnNew.Caption = "New"
        Me.btnNew.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnNew.Id = 12
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnNew.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNew.Name = "btnNew"
        Me.btnNew.ShortcutKeyDisplayString = "Ctrl+N"
        '
        'btnOpen
        '
        Me.btnOpen.Caption = "Open"
        Me.btnOpen.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnOpen.Id = 13
        Me.btnOpen.ImageOptions.Image = CType(resources.GetObject("btnOpen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnOpen.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.ShortcutKeyDisplayString = "Ctrl+O"
        '
        'btnMerge
        '
        Me.btnMerge.Caption = "Merge"
        Me.btnMerge.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnMerge.Id = 14
        Me.btnMerge.ImageOptions.Image = CType(resources.GetObject("btnMerge.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMerge.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnMerge.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMerge.Name = "btnMerge"
        Me.btnMerge.ShortcutKeyDisplayString = "FM"
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save"
        Me.btnSave.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnSave.Id = 15
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSave.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSave.Name = "btnSave"
        Me.btnSave.ShortcutKeyDisplayString = "Ctrl+S"
        '
        'btnSaveAs
        '
        Me.btnSaveAs.Caption = "Save As"
        Me.btnSaveAs.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnSaveAs.Id = 16
        Me.btnSaveAs.ImageOptions.Image = CType(resources.GetObject("btnSaveAs.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSaveAs.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSaveAs.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSaveAs.Name = "btnSaveAs"
        Me.btnSaveAs.ShortcutKeyDisplayString = "FA"
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "Print/Plot"
        Me.btnPrint.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnPrint.Id = 17
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.ShortcutKeyDisplayString = "Ctrl+P"
        '
        'btnReprint
        '
        Me.btnReprint.Caption = "Reprint"
        Me.btnReprint.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnReprint.Id = 146
        Me.btnReprint.ImageOptions.Image = CType(resources.GetObject("btnReprint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReprint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnReprint.ItemAppearance.Normal.Options.UseFont = True
        Me.btnReprint.Name = "btnReprint"
        Me.btnReprint.ShortcutKeyDisplayString = "RP"
        '
        'btnPrintMarks
        '
        Me.btnPrintMarks.Caption = "Display Print Marks"
        Me.btnPrintMarks.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnPrintMarks.Id = 18
        Me.btnPrintMarks.ImageOptions.Image = CType(resources.GetObject("btnPrintMarks.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrintMarks.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPrintMarks.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPrintMarks.Name = "btnPrintMarks"
        '
        'btnYC
        '
        Me.btnYC.Caption = "Yardage Calculator"
        Me.btnYC.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnYC.Id = 147
        Me.btnYC.ImageOptions.Image = CType(resources.GetObject("btnYC.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYC.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnYC.ItemAppearance.Normal.Options.UseFont = True
        Me.btnYC.Name = "btnYC"
        '
        'btnOpenFolder
        '
        Me.btnOpenFolder.Caption = "Open Folder in Windows Explorer"
        Me.btnOpenFolder.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnOpenFolder.Id = 148
        Me.btnOpenFolder.ImageOptions.Image = CType(resources.GetObject("btnOpenFolder.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpenFolder.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnOpenFolder.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOpenFolder.Name = "btnOpenFolder"
        '
        'btnShowWelcome
        '
        Me.btnShowWelcome.Caption = "Show Home Screen"
        Me.btnShowWelcome.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnShowWelcome.Id = 149
        Me.btnShowWelcome.ImageOptions.Image = CType(resources.GetObject("btnShowWelcome.ImageOptions.Image"), System.Drawing.Image)
        Me.btnShowWelcome.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnShowWelcome.ItemAppearance.Normal.Options.UseFont = True
        Me.btnShowWelcome.Name = "btnShowWelcome"
        Me.btnShowWelcome.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnExit
        '
        Me.btnExit.Caption = "Exit"
        Me.btnExit.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnExit.Id = 21
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnExit.ItemAppearance.Normal.Options.UseFont = True
        Me.btnExit.Name = "btnExit"
        '
        'mnuEdit
        '
        Me.mnuEdit.Caption = "&Edit"
        Me.mnuEdit.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.mnuEdit.Id = 1
        Me.mnuEdit.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuEdit.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuEdit.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnUndo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEnter), New DevExpress.XtraBars.LinkPersistInfo(Me.btnErase), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEraseInvalid), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEscape), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSpace), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSelectAll, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSelectCrossing), New DevExpress.XtraBars.LinkPersistInfo(Me.btnColorSelect), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSelect)})
        Me.mnuEdit.Name = "mnuEdit"
        '
        'btnUndo
        '
        Me.btnUndo.Caption = "Undo"
        Me.btnUndo.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnUndo.Id = 22
        Me.btnUndo.ImageOptions.Image = CType(resources.GetObject("btnUndo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUndo.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnUndo.ItemAppearance.Normal.Options.UseFont = True
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.ShortcutKeyDisplayString = "Ctrl+Z"
        '
        'btnEnter
        '
        Me.btnEnter.Caption = "Enter"
        Me.btnEnter.CategoryGuid = New System.Guid("81a0029e-f3e9-4afb-87fc-f179e9f66479")
        Me.btnEnter.Id = 173
        Me.btnEnter.ImageOptions.Image = CType(resources.GetObject("btnEnter.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEnter.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnEnter.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEnter.Name = "btnEnter"
        '
        'btnErase
        '
        Me.btnErase.Caption = "Erase"
        Me.btnErase.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnErase.Id = 156
        Me.btnErase.ImageOptions.Image = CType(resources.GetObject("btnErase.ImageOptions.Image"), System.Drawing.Image)
        Me.btnErase.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnErase.ItemAppearance.Normal.Options.UseFont = True
        Me.btnErase.Name = "btnErase"
        Me.btnErase.ShortcutKeyDisplayString = "ER"
        '
        'btnEraseInvalid
        '
        Me.btnEraseInvalid.Caption = "Delete Invalid Objects"
        Me.btnEraseInvalid.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnEraseInvalid.Id = 195
        Me.btnEraseInvalid.ImageOptions.Image = CType(resources.GetObject("btnEraseInvalid.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEraseInvalid.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnEraseInvalid.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEraseInvalid.Name = "btnEraseInvalid"
        Me.btnEraseInvalid.ShortcutKeyDisplayString = "DI"
        '
        'btnEscape
        '
        Me.btnEscape.Caption = "ESC"
        Me.btnEscape.CategoryGuid = New System.Guid("81a0029e-f3e9-4afb-87fc-f179e9f66479")
        Me.btnEscape.Id = 172
        Me.btnEscape.ImageOptions.Image = CType(resources.GetObject("btnEscape.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEscape.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnEscape.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEscape.Name = "btnEscape"
        '
        'btnSpace
        '
        Me.btnSpace.Caption = "Space"
        Me.btnSpace.CategoryGuid = New System.Guid("81a0029e-f3e9-4afb-87fc-f179e9f66479")
        Me.btnSpace.Id = 176
        Me.btnSpace.ImageOptions.Image = CType(resources.GetObject("btnSpace.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSpace.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSpace.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSpace.Name = "btnSpace"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Caption = "Select All"
        Me.btnSelectAll.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnSelectAll.Id = 23
        Me.btnSelectAll.ImageOptions.Image = CType(resources.GetObject("btnSelectAll.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSelectAll.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSelectAll.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.ShortcutKeyDisplayString = "SA"
        '
        'btnSelectCrossing
        '
        Me.btnSelectCrossing.Caption = "Select Crossing"
        Me.btnSelectCrossing.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnSelectCrossing.Id = 24
        Me.btnSelectCrossing.ImageOptions.Image = CType(resources.GetObject("btnSelectCrossing.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSelectCrossing.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSelectCrossing.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSelectCrossing.Name = "btnSelectCrossing"
        Me.btnSelectCrossing.ShortcutKeyDisplayString = "SC"
        '
        'btnColorSelect
        '
        Me.btnColorSelect.Caption = "Color Select"
        Me.btnColorSelect.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnColorSelect.Id = 25
        Me.btnColorSelect.ImageOptions.Image = CType(resources.GetObject("btnColorSelect.ImageOptions.Image"), System.Drawing.Image)
        Me.btnColorSelect.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnColorSelect.ItemAppearance.Normal.Options.UseFont = True
        Me.btnColorSelect.Name = "btnColorSelect"
        Me.btnColorSelect.ShortcutKeyDisplayString = "CS"
        '
        'btnSelect
        '
        Me.btnSelect.Caption = "Select Multiple Objects"
        Me.btnSelect.CategoryGuid = New System.Guid("81a0029e-f3e9-4afb-87fc-f179e9f66479")
        Me.btnSelect.Hint = "Select Multiple Objects"
        Me.btnSelect.Id = 180
        Me.btnSelect.ImageOptions.Image = CType(resources.GetObject("btnSelect.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSelect.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSelect.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSelect.Name = "btnSelect"
        '
        'mnuCreate
        '
        Me.mnuCreate.Caption = "&Create"
        Me.mnuCreate.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.mnuCreate.Id = 2
        Me.mnuCreate.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuCreate.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuCreate.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnLine), New DevExpress.XtraBars.LinkPersistInfo(Me.btnArc), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCircle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnContLine), New DevExpress.XtraBars.LinkPersistInfo(Me.btnContinuousCurve), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCurve), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRectangle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnText, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPoint), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSpec)})
        Me.mnuCreate.Name = "mnuCreate"
        '
        'btnLine
        '
        Me.btnLine.Caption = "Line"
        Me.btnLine.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnLine.Id = 30
        Me.btnLine.ImageOptions.Image = CType(resources.GetObject("btnLine.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLine.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnLine.ItemAppearance.Normal.Options.UseFont = True
        Me.btnLine.Name = "btnLine"
        Me.btnLine.ShortcutKeyDisplayString = "LI"
        '
        'btnArc
        '
        Me.btnArc.Caption = "Arc"
        Me.btnArc.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnArc.Id = 34
        Me.btnArc.ImageOptions.Image = CType(resources.GetObject("btnArc.ImageOptions.Image"), System.Drawing.Image)
        Me.btnArc.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnArc.ItemAppearance.Normal.Options.UseFont = True
        Me.btnArc.Name = "btnArc"
        Me.btnArc.ShortcutKeyDisplayString = "AR"
        '
        'btnCircle
        '
        Me.btnCircle.Caption = "Circle"
        Me.btnCircle.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnCircle.Id = 35
        Me.btnCircle.ImageOptions.Image = CType(resources.GetObject("btnCircle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCircle.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCircle.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCircle.Name = "btnCircle"
        Me.btnCircle.ShortcutKeyDisplayString = "CI"
        '
        'btnContLine
        '
        Me.btnContLine.Caption = "Continuous Line"
        Me.btnContLine.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnContLine.Id = 154
        Me.btnContLine.ImageOptions.Image = CType(resources.GetObject("btnContLine.ImageOptions.Image"), System.Drawing.Image)
        Me.btnContLine.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnContLine.ItemAppearance.Normal.Options.UseFont = True
        Me.btnContLine.Name = "btnContLine"
        Me.btnContLine.ShortcutKeyDisplayString = "CL"
        '
        'btnContinuousCurve
        '
        Me.btnContinuousCurve.Caption = "Continuous Curve"
        Me.btnContinuousCurve.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnContinuousCurve.Id = 170
        Me.btnContinuousCurve.ImageOptions.Image = CType(resources.GetObject("btnContinuousCurve.ImageOptions.Image"), System.Drawing.Image)
        Me.btnContinuousCurve.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnContinuousCurve.ItemAppearance.Normal.Options.UseFont = True
        Me.btnContinuousCurve.Name = "btnContinuousCurve"
        Me.btnContinuousCurve.ShortcutKeyDisplayString = "CC"
        '
        'btnCurve
        '
        Me.btnCurve.Caption = "Curve"
        Me.btnCurve.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnCurve.Id = 38
        Me.btnCurve.ImageOptions.Image = CType(resources.GetObject("btnCurve.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCurve.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCurve.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCurve.Name = "btnCurve"
        Me.btnCurve.ShortcutKeyDisplayString = "CV"
        '
        'btnRectangle
        '
        Me.btnRectangle.Caption = "Rectangle"
        Me.btnRectangle.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnRectangle.Id = 39
        Me.btnRectangle.ImageOptions.Image = CType(resources.GetObject("btnRectangle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRectangle.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnRectangle.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRectangle.Name = "btnRectangle"
        Me.btnRectangle.ShortcutKeyDisplayString = "RE"
        '
        'btnText
        '
        Me.btnText.Caption = "Text"
        Me.btnText.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnText.Id = 40
        Me.btnText.ImageOptions.Image = CType(resources.GetObject("btnText.ImageOptions.Image"), System.Drawing.Image)
        Me.btnText.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnText.ItemAppearance.Normal.Options.UseFont = True
        Me.btnText.Name = "btnText"
        Me.btnText.ShortcutKeyDisplayString = "TE"
        '
        'btnPoint
        '
        Me.btnPoint.Caption = "Point"
        Me.btnPoint.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnPoint.Id = 140
        Me.btnPoint.ImageOptions.Image = CType(resources.GetObject("btnPoint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPoint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPoint.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPoint.Name = "btnPoint"
        Me.btnPoint.ShortcutKeyDisplayString = "PO"
        '
        'btnSpec
        '
        Me.btnSpec.Caption = "Specification"
        Me.btnSpec.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnSpec.Id = 169
        Me.btnSpec.ImageOptions.Image = CType(resources.GetObject("btnSpec.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSpec.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSpec.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSpec.Name = "btnSpec"
        Me.btnSpec.ShortcutKeyDisplayString = "SK"
        '
        'mnuTools
        '
        Me.mnuTools.Caption = "&Tools"
        Me.mnuTools.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.mnuTools.Id = 3
        Me.mnuTools.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuTools.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuTools.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnAlign), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCopy, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCopyRadial), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFlipH, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFlipV), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIntersect, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLocateMid, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLocatePt), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMirror, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMovePoint), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOffset), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRotate, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRotateAngle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRotateUnits), New DevExpress.XtraBars.LinkPersistInfo(Me.btnScale, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnScissors), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSegment), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSquareLine)})
        Me.mnuTools.Name = "mnuTools"
        '
        'btnAlign
        '
        Me.btnAlign.Caption = "Align"
        Me.btnAlign.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnAlign.Id = 42
        Me.btnAlign.ImageOptions.Image = CType(resources.GetObject("btnAlign.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAlign.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnAlign.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAlign.Name = "btnAlign"
        Me.btnAlign.ShortcutKeyDisplayString = "AL"
        '
        'btnCopy
        '
        Me.btnCopy.Caption = "Copy Objects"
        Me.btnCopy.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnCopy.Id = 43
        Me.btnCopy.ImageOptions.Image = CType(resources.GetObject("btnCopy.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCopy.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCopy.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.ShortcutKeyDisplayString = "CO"
        '
        'btnCopyRadial
        '
        Me.btnCopyRadial.Caption = "Copy Radial"
        Me.btnCopyRadial.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnCopyRadial.Id = 44
        Me.btnCopyRadial.ImageOptions.Image = CType(resources.GetObject("btnCopyRadial.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCopyRadial.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCopyRadial.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCopyRadial.Name = "btnCopyRadial"
        Me.btnCopyRadial.ShortcutKeyDisplayString = "RC"
        '
        'btnFlipH
        '
        Me.btnFlipH.Caption = "Flip Horizontal"
        Me.btnFlipH.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnFlipH.Id = 45
        Me.btnFlipH.ImageOptions.Image = CType(resources.GetObject("btnFlipH.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFlipH.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnFlipH.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFlipH.Name = "btnFlipH"
        Me.btnFlipH.ShortcutKeyDisplayString = "FH"
        '
        'btnFlipV
        '
        Me.btnFlipV.Caption = "Flip Vertical"
        Me.btnFlipV.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnFlipV.Id = 46
        Me.btnFlipV.ImageOptions.Image = CType(resources.GetObject("btnFlipV.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFlipV.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnFlipV.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFlipV.Name = "btnFlipV"
        Me.btnFlipV.ShortcutKeyDisplayString = "FV"
        '
        'btnIntersect
        '
        Me.btnIntersect.Caption = "Intersect"
        Me.btnIntersect.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnIntersect.Id = 47
        Me.btnIntersect.ImageOptions.Image = CType(resources.GetObject("btnIntersect.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIntersect.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnIntersect.ItemAppearance.Normal.Options.UseFont = True
        Me.btnIntersect.Name = "btnIntersect"
        Me.btnIntersect.ShortcutKeyDisplayString = "IN"
        '
        'btnLocateMid
        '
        Me.btnLocateMid.Caption = "Locate Mid Point"
        Me.btnLocateMid.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnLocateMid.Id = 48
        Me.btnLocateMid.ImageOptions.Image = CType(resources.GetObject("btnLocateMid.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLocateMid.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnLocateMid.ItemAppearance.Normal.Options.UseFont = True
        Me.btnLocateMid.Name = "btnLocateMid"
        Me.btnLocateMid.ShortcutKeyDisplayString = "LM"
        '
        'btnLocatePt
        '
        Me.btnLocatePt.Caption = "Locate Points"
        Me.btnLocatePt.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnLocatePt.Id = 49
        Me.btnLocatePt.ImageOptions.Image = CType(resources.GetObject("btnLocatePt.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLocatePt.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnLocatePt.ItemAppearance.Normal.Options.UseFont = True
        Me.btnLocatePt.Name = "btnLocatePt"
        Me.btnLocatePt.ShortcutKeyDisplayString = "LP"
        '
        'btnMirror
        '
        Me.btnMirror.Caption = "Mirror"
        Me.btnMirror.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnMirror.Id = 50
        Me.btnMirror.ImageOptions.Image = CType(resources.GetObject("btnMirror.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMirror.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnMirror.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMirror.Name = "btnMirror"
        Me.btnMirror.ShortcutKeyDisplayString = "MI"
        '
        'btnMovePoint
        '
        Me.btnMovePoint.Caption = "Move Point"
        Me.btnMovePoint.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnMovePoint.Id = 51
        Me.btnMovePoint.ImageOptions.Image = CType(resources.GetObject("btnMovePoint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMovePoint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnMovePoint.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMovePoint.Name = "btnMovePoint"
        Me.btnMovePoint.ShortcutKeyDisplayString = "MP"
        '
        'btnOffset
        '
        Me.btnOffset.Caption = "Offset"
        Me.btnOffset.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnOffset.Id = 52
        Me.btnOffset.ImageOptions.Image = CType(resources.GetObject("btnOffset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOffset.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnOffset.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOffset.Name = "btnOffset"
        Me.btnOffset.ShortcutKeyDisplayString = "OF"
        '
        'btnRotate
        '
        Me.btnRotate.Caption = "Rotate"
        Me.btnRotate.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnRotate.Id = 53
        Me.btnRotate.ImageOptions.Image = CType(resources.GetObject("btnRotate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRotate.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnRotate.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRotate.Name = "btnRotate"
        Me.btnRotate.ShortcutKeyDisplayString = "RO"
        '
        'btnRotateAngle
        '
        Me.btnRotateAngle.Caption = "Rotate by Angle"
        Me.btnRotateAngle.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnRotateAngle.Id = 54
        Me.btnRotateAngle.ImageOptions.Image = CType(resources.GetObject("btnRotateAngle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRotateAngle.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnRotateAngle.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRotateAngle.Name = "btnRotateAngle"
        Me.btnRotateAngle.ShortcutKeyDisplayString = "RA"
        '
        'btnRotateUnits
        '
        Me.btnRotateUnits.Caption = "Rotate by Units"
        Me.btnRotateUnits.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnRotateUnits.Id = 55
        Me.btnRotateUnits.ImageOptions.Image = CType(resources.GetObject("btnRotateUnits.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRotateUnits.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnRotateUnits.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRotateUnits.Name = "btnRotateUnits"
        Me.btnRotateUnits.ShortcutKeyDisplayString = "RU"
        '
        'btnScale
        '
        Me.btnScale.Caption = "Scale"
        Me.btnScale.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnScale.Id = 56
        Me.btnScale.ImageOptions.Image = CType(resources.GetObject("btnScale.ImageOptions.Image"), System.Drawing.Image)
        Me.btnScale.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnScale.ItemAppearance.Normal.Options.UseFont = True
        Me.btnScale.Name = "btnScale"
        Me.btnScale.ShortcutKeyDisplayString = "SZ"
        '
        'btnScissors
        '
        Me.btnScissors.Caption = "Scissors"
        Me.btnScissors.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnScissors.Id = 57
        Me.btnScissors.ImageOptions.Image = CType(resources.GetObject("btnScissors.ImageOptions.Image"), System.Drawing.Image)
        Me.btnScissors.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnScissors.ItemAppearance.Normal.Options.UseFont = True
        Me.btnScissors.Name = "btnScissors"
        Me.btnScissors.ShortcutKeyDisplayString = "BR"
        '
        'btnSegment
        '
        Me.btnSegment.Caption = "Segment"
        Me.btnSegment.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnSegment.Id = 58
        Me.btnSegment.ImageOptions.Image = CType(resources.GetObject("btnSegment.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSegment.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSegment.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSegment.Name = "btnSegment"
        Me.btnSegment.ShortcutKeyDisplayString = "SG"
        '
        'btnSquareLine
        '
        Me.btnSquareLine.Caption = "Square Line"
        Me.btnSquareLine.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnSquareLine.Id = 59
        Me.btnSquareLine.ImageOptions.Image = CType(resources.GetObject("btnSquareLine.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSquareLine.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSquareLine.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSquareLine.Name = "btnSquareLine"
        Me.btnSquareLine.ShortcutKeyDisplayString = "SQ"
        '
        'mnuDesign
        '
        Me.mnuDesign.Caption = "&Design"
        Me.mnuDesign.CategoryGuid = New System.Guid("7645bb1d-9464-4166-a3f5-8de03a9a9631")
        Me.mnuDesign.Id = 4
        Me.mnuDesign.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuDesign.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuDesign.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnDartTransfer, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSlashSpread), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSlashPivot), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTrueDart, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTruePleat), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMoveDart)})
        Me.mnuDesign.Name = "mnuDesign"
        '
        'btnDartTransfer
        '
        Me.btnDartTransfer.Caption = "Dart Transfer"
        Me.btnDartTransfer.CategoryGuid = New System.Guid("7645bb1d-9464-4166-a3f5-8de03a9a9631")
        Me.btnDartTransfer.Id = 60
        Me.btnDartTransfer.ImageOptions.Image = CType(resources.GetObject("btnDartTransfer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDartTransfer.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDartTransfer.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDartTransfer.Name = "btnDartTransfer"
        Me.btnDartTransfer.ShortcutKeyDisplayString = "DT"
        '
        'btnSlashSpread
        '
        Me.btnSlashSpread.Caption = "Slash/Spread"
        Me.btnSlashSpread.CategoryGuid = New System.Guid("7645bb1d-9464-4166-a3f5-8de03a9a9631")
        Me.btnSlashSpread.Id = 61
        Me.btnSlashSpread.ImageOptions.Image = CType(resources.GetObject("btnSlashSpread.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSlashSpread.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSlashSpread.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSlashSpread.Name = "btnSlashSpread"
        Me.btnSlashSpread.ShortcutKeyDisplayString = "SS"
        '
        'btnSlashPivot
        '
        Me.btnSlashPivot.Caption = "Slash/Pivot"
        Me.btnSlashPivot.CategoryGuid = New System.Guid("7645bb1d-9464-4166-a3f5-8de03a9a9631")
        Me.btnSlashPivot.Id = 62
        Me.btnSlashPivot.ImageOptions.Image = CType(resources.GetObject("btnSlashPivot.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSlashPivot.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSlashPivot.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSlashPivot.Name = "btnSlashPivot"
        Me.btnSlashPivot.ShortcutKeyDisplayString = "SV"
        '
        'btnTrueDart
        '
        Me.btnTrueDart.Caption = "True Dart"
        Me.btnTrueDart.CategoryGuid = New System.Guid("7645bb1d-9464-4166-a3f5-8de03a9a9631")
        Me.btnTrueDart.Id = 63
        Me.btnTrueDart.ImageOptions.Image = CType(resources.GetObject("btnTrueDart.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTrueDart.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnTrueDart.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTrueDart.Name = "btnTrueDart"
        Me.btnTrueDart.ShortcutKeyDisplayString = "TD"
        '
        'btnTruePleat
        '
        Me.btnTruePleat.Caption = "True Pleat"
        Me.btnTruePleat.CategoryGuid = New System.Guid("7645bb1d-9464-4166-a3f5-8de03a9a9631")
        Me.btnTruePleat.Id = 64
        Me.btnTruePleat.ImageOptions.Image = CType(resources.GetObject("btnTruePleat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTruePleat.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnTruePleat.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTruePleat.Name = "btnTruePleat"
        Me.btnTruePleat.ShortcutKeyDisplayString = "TP"
        '
        'btnMoveDart
        '
        Me.btnMoveDart.Caption = "Move Dart Point"
        Me.btnMoveDart.CategoryGuid = New System.Guid("7645bb1d-9464-4166-a3f5-8de03a9a9631")
        Me.btnMoveDart.Id = 65
        Me.btnMoveDart.ImageOptions.Image = CType(resources.GetObject("btnMoveDart.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMoveDart.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnMoveDart.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMoveDart.Name = "btnMoveDart"
        Me.btnMoveDart.ShortcutKeyDisplayString = "MD"
        '
        'mnuMeasure
        '
        Me.mnuMeasure.Caption = "&Measure"
        Me.mnuMeasure.CategoryGuid = New System.Guid("dae07feb-20e4-40ac-944d-e7f8cd3f6fb6")
        Me.mnuMeasure.Id = 5
        Me.mnuMeasure.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuMeasure.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuMeasure.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMeasure), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMeasureAngle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTapeMeasure, True)})
        Me.mnuMeasure.Name = "mnuMeasure"
        '
        'btnMeasure
        '
        Me.btnMeasure.Caption = "Measure Distance"
        Me.btnMeasure.CategoryGuid = New System.Guid("dae07feb-20e4-40ac-944d-e7f8cd3f6fb6")
        Me.btnMeasure.Id = 70
        Me.btnMeasure.ImageOptions.Image = CType(resources.GetObject("btnMeasure.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMeasure.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnMeasure.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMeasure.Name = "btnMeasure"
        Me.btnMeasure.ShortcutKeyDisplayString = "MS"
        '
        'btnMeasureAngle
        '
        Me.btnMeasureAngle.Caption = "Measure Angle"
        Me.btnMeasureAngle.CategoryGuid = New System.Guid("dae07feb-20e4-40ac-944d-e7f8cd3f6fb6")
        Me.btnMeasureAngle.Id = 71
        Me.btnMeasureAngle.ImageOptions.Image = CType(resources.GetObject("btnMeasureAngle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMeasureAngle.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnMeasureAngle.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMeasureAngle.Name = "btnMeasureAngle"
        Me.btnMeasureAngle.ShortcutKeyDisplayString = "MA"
        '
        'btnTapeMeasure
        '
        Me.btnTapeMeasure.Caption = "Tape Measure"
        Me.btnTapeMeasure.CategoryGuid = New System.Guid("dae07feb-20e4-40ac-944d-e7f8cd3f6fb6")
        Me.btnTapeMeasure.Id = 72
        Me.btnTapeMeasure.ImageOptions.Image = CType(resources.GetObject("btnTapeMeasure.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTapeMeasure.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnTapeMeasure.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTapeMeasure.Name = "btnTapeMeasure"
        Me.btnTapeMeasure.ShortcutKeyDisplayString = "TM"
        '
        'mnuSymbols
        '
        Me.mnuSymbols.Caption = "&Symbols"
        Me.mnuSymbols.CategoryGuid = New System.Guid("d7198230-34d2-40fc-97a2-365e4c49dc35")
        Me.mnuSymbols.Id = 10
        Me.mnuSymbols.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuSymbols.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuSymbols.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnPlaceSymbol), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFillSymbol)})
        Me.mnuSymbols.Name = "mnuSymbols"
        '
        'btnPlaceSymbol
        '
        Me.btnPlaceSymbol.Caption = "Place Symbol"
        Me.btnPlaceSymbol.CategoryGuid = New System.Guid("d7198230-34d2-40fc-97a2-365e4c49dc35")
        Me.btnPlaceSymbol.Id = 66
        Me.btnPlaceSymbol.ImageOptions.Image = CType(resources.GetObject("btnPlaceSymbol.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPlaceSymbol.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPlaceSymbol.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPlaceSymbol.Name = "btnPlaceSymbol"
        Me.btnPlaceSymbol.ShortcutKeyDisplayString = "PS"
        '
        'btnFillSymbol
        '
        Me.btnFillSymbol.Caption = "Fill Symbol"
        Me.btnFillSymbol.CategoryGuid = New System.Guid("d7198230-34d2-40fc-97a2-365e4c49dc35")
        Me.btnFillSymbol.Id = 111
        Me.btnFillSymbol.ImageOptions.Image = CType(resources.GetObject("btnFillSymbol.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFillSymbol.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnFillSymbol.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFillSymbol.Name = "btnFillSymbol"
        '
        'mnuZooms
        '
        Me.mnuZooms.Caption = "&Zooms"
        Me.mnuZooms.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.mnuZooms.Id = 6
        Me.mnuZooms.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuZooms.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuZooms.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomAll), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomWindow), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomIn), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomOut), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomPrevious), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomSelected), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPan)})
        Me.mnuZooms.Name = "mnuZooms"
        '
        'btnZoomAll
        '
        Me.btnZoomAll.Caption = "Zoom All"
        Me.btnZoomAll.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.btnZoomAll.Id = 76
        Me.btnZoomAll.ImageOptions.Image = CType(resources.GetObject("btnZoomAll.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomAll.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnZoomAll.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomAll.Name = "btnZoomAll"
        Me.btnZoomAll.ShortcutKeyDisplayString = "ZA"
        '
        'btnZoomWindow
        '
        Me.btnZoomWindow.Caption = "Zoom Window"
        Me.btnZoomWindow.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.btnZoomWindow.Id = 77
        Me.btnZoomWindow.ImageOptions.Image = CType(resources.GetObject("btnZoomWindow.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomWindow.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnZoomWindow.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomWindow.Name = "btnZoomWindow"
        Me.btnZoomWindow.ShortcutKeyDisplayString = "ZW"
        '
        'btnZoomIn
        '
        Me.btnZoomIn.Caption = "Zoom In"
        Me.btnZoomIn.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.btnZoomIn.Id = 78
        Me.btnZoomIn.ImageOptions.Image = CType(resources.GetObject("btnZoomIn.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomIn.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnZoomIn.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomIn.Name = "btnZoomIn"
        Me.btnZoomIn.ShortcutKeyDisplayString = "ZI"
        '
        'btnZoomOut
        '
        Me.btnZoomOut.Caption = "Zoom Out"
        Me.btnZoomOut.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.btnZoomOut.Id = 79
        Me.btnZoomOut.ImageOptions.Image = CType(resources.GetObject("btnZoomOut.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomOut.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnZoomOut.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomOut.Name = "btnZoomOut"
        Me.btnZoomOut.ShortcutKeyDisplayString = "ZO"
        '
        'btnZoomPrevious
        '
        Me.btnZoomPrevious.Caption = "Zoom Previous"
        Me.btnZoomPrevious.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.btnZoomPrevious.Id = 80
        Me.btnZoomPrevious.ImageOptions.Image = CType(resources.GetObject("btnZoomPrevious.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomPrevious.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnZoomPrevious.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomPrevious.Name = "btnZoomPrevious"
        Me.btnZoomPrevious.ShortcutKeyDisplayString = "ZP"
        '
        'btnZoomSelected
        '
        Me.btnZoomSelected.Caption = "Zoom Selected"
        Me.btnZoomSelected.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.btnZoomSelected.Id = 81
        Me.btnZoomSelected.ImageOptions.Image = CType(resources.GetObject("btnZoomSelected.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomSelected.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnZoomSelected.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomSelected.Name = "btnZoomSelected"
        Me.btnZoomSelected.ShortcutKeyDisplayString = "ZS"
        '
        'btnPan
        '
        Me.btnPan.Caption = "Pan Once"
        Me.btnPan.CategoryGuid = New System.Guid("81a0029e-f3e9-4afb-87fc-f179e9f66479")
        Me.btnPan.Id = 181
        Me.btnPan.ImageOptions.Image = CType(resources.GetObject("btnPan.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPan.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPan.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPan.Name = "btnPan"
        Me.btnPan.ShortcutKeyDisplayString = "PA"
        '
        'mnuUtilities
        '
        Me.mnuUtilities.Caption = "&Utilities"
        Me.mnuUtilities.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.mnuUtilities.Id = 7
        Me.mnuUtilities.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuUtilities.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuUtilities.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnConstPt), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCalculator, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCalcScale), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDecimalChart), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSetGrid, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnViewGrid), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDeleteGrid), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSettings, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnChange), New DevExpress.XtraBars.LinkPersistInfo(Me.btnObjectInfo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGroup, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnUngroup), New DevExpress.XtraBars.LinkPersistInfo(Me.btnShowSloper, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnResetDocker), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTablet), New DevExpress.XtraBars.LinkPersistInfo(Me.btnHide)})
        Me.mnuUtilities.Name = "mnuUtilities"
        '
        'btnConstPt
        '
        Me.btnConstPt.Caption = "Construction Points"
        Me.btnConstPt.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnConstPt.Id = 82
        Me.btnConstPt.ImageOptions.Image = CType(resources.GetObject("btnConstPt.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConstPt.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnConstPt.ItemAppearance.Normal.Options.UseFont = True
        Me.btnConstPt.Name = "btnConstPt"
        Me.btnConstPt.ShortcutKeyDisplayString = "CP"
        '
        'btnCalculator
        '
        Me.btnCalculator.Caption = "Calculator"
        Me.btnCalculator.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnCalculator.Id = 85
        Me.btnCalculator.ImageOptions.Image = CType(resources.GetObject("btnCalculator.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCalculator.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCalculator.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCalculator.Name = "btnCalculator"
        Me.btnCalculator.ShortcutKeyDisplayString = "CA"
        '
        'btnCalcScale
        '
        Me.btnCalcScale.Caption = "Calculate and Scale"
        Me.btnCalcScale.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnCalcScale.Id = 159
        Me.btnCalcScale.ImageOptions.Image = CType(resources.GetObject("btnCalcScale.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCalcScale.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCalcScale.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCalcScale.Name = "btnCalcScale"
        Me.btnCalcScale.ShortcutKeyDisplayString = "CT"
        '
        'btnDecimalChart
        '
        Me.btnDecimalChart.Caption = "Decimal Chart"
        Me.btnDecimalChart.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnDecimalChart.Id = 86
        Me.btnDecimalChart.ImageOptions.Image = CType(resources.GetObject("btnDecimalChart.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDecimalChart.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDecimalChart.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDecimalChart.Name = "btnDecimalChart"
        Me.btnDecimalChart.ShortcutKeyDisplayString = "DC"
        '
        'btnSetGrid
        '
        Me.btnSetGrid.Caption = "Set Grid"
        Me.btnSetGrid.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnSetGrid.Id = 87
        Me.btnSetGrid.ImageOptions.Image = CType(resources.GetObject("btnSetGrid.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSetGrid.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSetGrid.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSetGrid.Name = "btnSetGrid"
        Me.btnSetGrid.ShortcutKeyDisplayString = "GS"
        '
        'btnViewGrid
        '
        Me.btnViewGrid.Caption = "View Grid"
        Me.btnViewGrid.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnViewGrid.Id = 88
        Me.btnViewGrid.ImageOptions.Image = CType(resources.GetObject("btnViewGrid.ImageOptions.Image"), System.Drawing.Image)
        Me.btnViewGrid.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnViewGrid.ItemAppearance.Normal.Options.UseFont = True
        Me.btnViewGrid.Name = "btnViewGrid"
        Me.btnViewGrid.ShortcutKeyDisplayString = "GV"
        '
        'btnDeleteGrid
        '
        Me.btnDeleteGrid.Caption = "Delete Grid"
        Me.btnDeleteGrid.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnDeleteGrid.Id = 89
        Me.btnDeleteGrid.ImageOptions.Image = CType(resources.GetObject("btnDeleteGrid.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDeleteGrid.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDeleteGrid.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDeleteGrid.Name = "btnDeleteGrid"
        Me.btnDeleteGrid.ShortcutKeyDisplayString = "GD"
        '
        'btnSettings
        '
        Me.btnSettings.Caption = "Object Settings"
        Me.btnSettings.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnSettings.Id = 171
        Me.btnSettings.ImageOptions.Image = CType(resources.GetObject("btnSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSettings.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSettings.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.ShortcutKeyDisplayString = "OP"
        '
        'btnChange
        '
        Me.btnChange.Caption = "Change Object Settings"
        Me.btnChange.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnChange.Id = 83
        Me.btnChange.ImageOptions.Image = CType(resources.GetObject("btnChange.ImageOptions.Image"), System.Drawing.Image)
        Me.btnChange.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnChange.ItemAppearance.Normal.Options.UseFont = True
        Me.btnChange.Name = "btnChange"
        Me.btnChange.ShortcutKeyDisplayString = "CH"
        '
        'btnObjectInfo
        '
        Me.btnObjectInfo.Caption = "Object Information"
        Me.btnObjectInfo.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnObjectInfo.Id = 112
        Me.btnObjectInfo.ImageOptions.Image = CType(resources.GetObject("btnObjectInfo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnObjectInfo.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnObjectInfo.ItemAppearance.Normal.Options.UseFont = True
        Me.btnObjectInfo.Name = "btnObjectInfo"
        Me.btnObjectInfo.ShortcutKeyDisplayString = "OI"
        '
        'btnGroup
        '
        Me.btnGroup.Caption = "Group Objects"
        Me.btnGroup.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnGroup.Id = 91
        Me.btnGroup.ImageOptions.Image = CType(resources.GetObject("btnGroup.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGroup.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnGroup.ItemAppearance.Normal.Options.UseFont = True
        Me.btnGroup.Name = "btnGroup"
        Me.btnGroup.ShortcutKeyDisplayString = "Ctrl+G"
        '
        'btnUngroup
        '
        Me.btnUngroup.Caption = "Ungroup Objects"
        Me.btnUngroup.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnUngroup.Id = 92
        Me.btnUngroup.ImageOptions.Image = CType(resources.GetObject("btnUngroup.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUngroup.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnUngroup.ItemAppearance.Normal.Options.UseFont = True
        Me.btnUngroup.Name = "btnUngroup"
        Me.btnUngroup.ShortcutKeyDisplayString = "Ctrl+U"
        '
        'btnShowSloper
        '
        Me.btnShowSloper.Caption = "Show Sloper"
        Me.btnShowSloper.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnShowSloper.Id = 90
        Me.btnShowSloper.ImageOptions.Image = CType(resources.GetObject("btnShowSloper.ImageOptions.Image"), System.Drawing.Image)
        Me.btnShowSloper.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnShowSloper.ItemAppearance.Normal.Options.UseFont = True
        Me.btnShowSloper.Name = "btnShowSloper"
        '
        'btnResetDocker
        '
        Me.btnResetDocker.Caption = "Reset Docker Location"
        Me.btnResetDocker.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnResetDocker.Id = 158
        Me.btnResetDocker.ImageOptions.Image = CType(resources.GetObject("btnResetDocker.ImageOptions.Image"), System.Drawing.Image)
        Me.btnResetDocker.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnResetDocker.ItemAppearance.Normal.Options.UseFont = True
        Me.btnResetDocker.Name = "btnResetDocker"
        '
        'btnTablet
        '
        Me.btnTablet.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.btnTablet.Caption = "Touch Screen Mode"
        Me.btnTablet.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnTablet.Id = 178
        Me.btnTablet.ImageOptions.Image = CType(resources.GetObject("btnTablet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTablet.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnTablet.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTablet.Name = "btnTablet"
        '
        'btnHide
        '
        Me.btnHide.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.btnHide.Caption = "Hide Toolbars"
        Me.btnHide.Down = True
        Me.btnHide.Id = 194
        Me.btnHide.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnHide.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHide.Name = "btnHide"
        '
        'mnuHelp
        '
        Me.mnuHelp.Caption = "Help"
        Me.mnuHelp.CategoryGuid = New System.Guid("27e395d1-3c1d-4e11-9942-089541ea2be1")
        Me.mnuHelp.Id = 8
        Me.mnuHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuHelp.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnHelp)})
        Me.mnuHelp.Name = "mnuHelp"
        '
        'btnHelp
        '
        Me.btnHelp.Caption = "Program Help"
        Me.btnHelp.CategoryGuid = New System.Guid("27e395d1-3c1d-4e11-9942-089541ea2be1")
        Me.btnHelp.Id = 96
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHelp.Name = "btnHelp"
        '
        'sbSpacer1
        '
        Me.sbSpacer1.Caption = "       "
        Me.sbSpacer1.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.sbSpacer1.Id = 120
        Me.sbSpacer1.ItemAppearance.Normal.BackColor = System.Drawing.Color.Transparent
        Me.sbSpacer1.ItemAppearance.Normal.Options.UseBackColor = True
        Me.sbSpacer1.Name = "sbSpacer1"
        '
        'BarStaticItem5
        '
        Me.BarStaticItem5.Caption = "Calculator"
        Me.BarStaticItem5.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.BarStaticItem5.Id = 168
        Me.BarStaticItem5.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarStaticItem5.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem5.Name = "BarStaticItem5"
        '
        'btnCalcEdit
        '
        Me.btnCalcEdit.Caption = "Calculator"
        Me.btnCalcEdit.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnCalcEdit.Edit = Me.RepositoryItemCalcEdit2
        Me.btnCalcEdit.Id = 143
        Me.btnCalcEdit.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCalcEdit.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCalcEdit.Name = "btnCalcEdit"
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'btnUnits
        '
        Me.btnUnits.Caption = "Units: IN"
        Me.btnUnits.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnUnits.Id = 108
        Me.btnUnits.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnUnits.ItemAppearance.Normal.Options.UseFont = True
        Me.btnUnits.Name = "btnUnits"
        '
        'barStatus
        '
        Me.barStatus.BarAppearance.Normal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barStatus.BarAppearance.Normal.Options.UseFont = True
        Me.barStatus.BarName = "Status Bar"
        Me.barStatus.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.barStatus.DockCol = 0
        Me.barStatus.DockRow = 0
        Me.barStatus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.barStatus.FloatLocation = New System.Drawing.Point(37, 783)
        Me.barStatus.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.sbSpacer1), New DevExpress.XtraBars.LinkPersistInfo(Me.sbDrawingName), New DevExpress.XtraBars.LinkPersistInfo(Me.sbSpacer3), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.sbColorEdit, "", False, True, True, 119), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.sbcboStyle, "", False, True, True, 122), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem2), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.sbcboWidth, "", False, True, True, 54), New DevExpress.XtraBars.LinkPersistInfo(Me.sbSpacer4)})
        Me.barStatus.OptionsBar.AllowQuickCustomization = False
        Me.barStatus.OptionsBar.DrawDragBorder = False
        Me.barStatus.OptionsBar.UseWholeRow = True
        Me.barStatus.Text = "Status Bar"
        '
        'sbDrawingName
        '
        Me.sbDrawingName.Caption = "Drawing Name:  Drawing 1"
        Me.sbDrawingName.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.sbDrawingName.Id = 113
        Me.sbDrawingName.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.sbDrawingName.ItemAppearance.Normal.Options.UseFont = True
        Me.sbDrawingName.Name = "sbDrawingName"
        '
        'sbSpacer3
        '
        Me.sbSpacer3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.sbSpacer3.Caption = "Color:"
        Me.sbSpacer3.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.sbSpacer3.Id = 130
        Me.sbSpacer3.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.sbSpacer3.ItemAppearance.Normal.Options.UseFont = True
        Me.sbSpacer3.Name = "sbSpacer3"
        '
        'sbColorEdit
        '
        Me.sbColorEdit.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.sbColorEdit.Caption = "Color Edit"
        Me.sbColorEdit.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.sbColorEdit.Edit = Me.ricboType
        Me.sbColorEdit.Id = 134
        Me.sbColorEdit.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbColorEdit.ItemAppearance.Normal.Options.UseFont = True
        Me.sbColorEdit.Name = "sbColorEdit"
        '
        'ricboType
        '
        Me.ricboType.AutoHeight = False
        Me.ricboType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricboType.Name = "ricboType"
        Me.ricboType.ShowSystemColors = False
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem1.Caption = "Style:"
        Me.BarStaticItem1.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.BarStaticItem1.Id = 135
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'sbcboStyle
        '
        Me.sbcboStyle.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.sbcboStyle.Caption = "Object Style"
        Me.sbcboStyle.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.sbcboStyle.Edit = Me.ricboStyle
        Me.sbcboStyle.Id = 136
        Me.sbcboStyle.Name = "sbcboStyle"
        '
        'ricboStyle
        '
        Me.ricboStyle.AutoHeight = False
        Me.ricboStyle.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricboStyle.Name = "ricboStyle"
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem2.Caption = "Width:"
        Me.BarStaticItem2.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.BarStaticItem2.Id = 137
        Me.BarStaticItem2.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarStaticItem2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem2.Name = "BarStaticItem2"
        '
        'sbcboWidth
        '
        Me.sbcboWidth.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.sbcboWidth.Caption = "Object Width"
        Me.sbcboWidth.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.sbcboWidth.Edit = Me.ricboWidth
        Me.sbcboWidth.Id = 138
        Me.sbcboWidth.ImageOptions.ImageIndex = 0
        Me.sbcboWidth.Name = "sbcboWidth"
        '
        'ricboWidth
        '
        Me.ricboWidth.AutoHeight = False
        Me.ricboWidth.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricboWidth.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ricboWidth.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 2, 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 3, 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 4, 4)})
        Me.ricboWidth.Name = "ricboWidth"
        Me.ricboWidth.SmallImages = Me.imgStatusList
        '
        'imgStatusList
        '
        Me.imgStatusList.ImageStream = CType(resources.GetObject("imgStatusList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgStatusList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgStatusList.Images.SetKeyName(0, "LineWidth0.gif")
        Me.imgStatusList.Images.SetKeyName(1, "LineWidth1.gif")
        Me.imgStatusList.Images.SetKeyName(2, "LineWidth2.gif")
        Me.imgStatusList.Images.SetKeyName(3, "LineWidth3.gif")
        Me.imgStatusList.Images.SetKeyName(4, "LineWidth4.gif")
        '
        'sbSpacer4
        '
        Me.sbSpacer4.Caption = "          "
        Me.sbSpacer4.Id = 161
        Me.sbSpacer4.Name = "sbSpacer4"
        '
        'barZooms
        '
        Me.barZooms.BarName = "Zooms"
        Me.barZooms.DockCol = 1
        Me.barZooms.DockRow = 0
        Me.barZooms.DockStyle = DevExpress.XtraBars.BarDockStyle.Left
        Me.barZooms.FloatLocation = New System.Drawing.Point(67, 445)
        Me.barZooms.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnZoomAll, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomWindow), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomIn), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomOut), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomPrevious), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomSelected), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMeasure, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMeasureAngle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTapeMeasure), New DevExpress.XtraBars.LinkPersistInfo(Me.btnConstPt, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCalculator)})
        Me.barZooms.Offset = 1
        Me.barZooms.Text = "Zooms"
        '
        'barFile
        '
        Me.barFile.BarName = "File"
        Me.barFile.DockCol = 0
        Me.barFile.DockRow = 1
        Me.barFile.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barFile.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnNew, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOpen), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMerge), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSave), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrint), New DevExpress.XtraBars.LinkPersistInfo(Me.btnUndo)})
        Me.barFile.Text = "File"
        '
        'barTools
        '
        Me.barTools.BarName = "Tools"
        Me.barTools.DockCol = 2
        Me.barTools.DockRow = 1
        Me.barTools.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barTools.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnAlign, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCopy), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFlipH), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFlipV), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIntersect), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLocateMid), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLocatePt), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMirror), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMovePoint), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOffset), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRotate), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRotateAngle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRotateUnits), New DevExpress.XtraBars.LinkPersistInfo(Me.btnScale), New DevExpress.XtraBars.LinkPersistInfo(Me.btnScissors), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSegment), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSquareLine), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPlaceSymbol), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGroup, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnUngroup), New DevExpress.XtraBars.LinkPersistInfo(Me.btnChange, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnHelp, True)})
        Me.barTools.Offset = 456
        Me.barTools.OptionsBar.AllowQuickCustomization = False
        Me.barTools.OptionsBar.DisableCustomization = True
        Me.barTools.Text = "Tools"
        '
        'barSelect
        '
        Me.barSelect.BarName = "Select"
        Me.barSelect.DockCol = 0
        Me.barSelect.DockRow = 0
        Me.barSelect.DockStyle = DevExpress.XtraBars.BarDockStyle.Left
        Me.barSelect.FloatLocation = New System.Drawing.Point(63, 276)
        Me.barSelect.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSelectAll), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSelectCrossing), New DevExpress.XtraBars.LinkPersistInfo(Me.btnColorSelect)})
        Me.barSelect.Offset = 16
        Me.barSelect.Text = "Select"
        '
        'barDesign
        '
        Me.barDesign.BarName = "Design"
        Me.barDesign.DockCol = 0
        Me.barDesign.DockRow = 0
        Me.barDesign.DockStyle = DevExpress.XtraBars.BarDockStyle.Right
        Me.barDesign.FloatLocation = New System.Drawing.Point(1313, 272)
        Me.barDesign.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnDartTransfer), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSlashSpread), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSlashPivot), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTrueDart), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTruePleat), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMoveDart)})
        Me.barDesign.Offset = 44
        Me.barDesign.Text = "Design"
        '
        'barNumberPad
        '
        Me.barNumberPad.BarAppearance.Normal.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barNumberPad.BarAppearance.Normal.Options.UseFont = True
        Me.barNumberPad.BarName = "NumberPad"
        Me.barNumberPad.DockCol = 2
        Me.barNumberPad.DockRow = 0
        Me.barNumberPad.DockStyle = DevExpress.XtraBars.BarDockStyle.Right
        Me.barNumberPad.FloatLocation = New System.Drawing.Point(701, 566)
        Me.barNumberPad.FloatSize = New System.Drawing.Size(72, 275)
        Me.barNumberPad.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btn1), New DevExpress.XtraBars.LinkPersistInfo(Me.btn2), New DevExpress.XtraBars.LinkPersistInfo(Me.btn3), New DevExpress.XtraBars.LinkPersistInfo(Me.btn4), New DevExpress.XtraBars.LinkPersistInfo(Me.btn5), New DevExpress.XtraBars.LinkPersistInfo(Me.btn6), New DevExpress.XtraBars.LinkPersistInfo(Me.btn7), New DevExpress.XtraBars.LinkPersistInfo(Me.btn8), New DevExpress.XtraBars.LinkPersistInfo(Me.btn9), New DevExpress.XtraBars.LinkPersistInfo(Me.btn0), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDec), New DevExpress.XtraBars.LinkPersistInfo(Me.btnComma)})
        Me.barNumberPad.Offset = 539
        Me.barNumberPad.Text = "Numbers"
        Me.barNumberPad.Visible = False
        '
        'btn1
        '
        Me.btn1.Caption = "1"
        Me.btn1.CategoryGuid = New System.Guid("554b473a-5817-481c-8e37-df6474c3727f")
        Me.btn1.Id = 182
        Me.btn1.ImageOptions.Image = CType(resources.GetObject("btn1.ImageOptions.Image"), System.Drawing.Image)
        Me.btn1.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.ItemAppearance.Normal.Options.UseFont = True
        Me.btn1.Name = "btn1"
        Me.btn1.Tag = "1"
        '
        'btn2
        '
        Me.btn2.Caption = "2"
        Me.btn2.CategoryGuid = New System.Guid("554b473a-5817-481c-8e37-df6474c3727f")
        Me.btn2.Id = 183
        Me.btn2.ImageOptions.Image = CType(resources.GetObject("btn2.ImageOptions.Image"), System.Drawing.Image)
        Me.btn2.Name = "btn2"
        Me.btn2.Tag = "2"
        '
        'btn3
        '
        Me.btn3.Caption = "3"
        Me.btn3.CategoryGuid = New System.Guid("554b473a-5817-481c-8e37-df6474c3727f")
        Me.btn3.Id = 184
        Me.btn3.ImageOptions.Image = CType(resources.GetObject("btn3.ImageOptions.Image"), System.Drawing.Image)
        Me.btn3.Name = "btn3"
        Me.btn3.Tag = "3"
        '
        'btn4
        '
        Me.btn4.Caption = "4"
        Me.btn4.CategoryGuid = New System.Guid("554b473a-5817-481c-8e37-df6474c3727f")
        Me.btn4.Id = 185
        Me.btn4.ImageOptions.Image = CType(resources.GetObject("btn4.ImageOptions.Image"), System.Drawing.Image)
        Me.btn4.Name = "btn4"
        Me.btn4.Tag = "4"
        '
        'btn5
        '
        Me.btn5.Caption = "5"
        Me.btn5.CategoryGuid = New System.Guid("554b473a-5817-481c-8e37-df6474c3727f")
        Me.btn5.Id = 186
        Me.btn5.ImageOptions.Image = CType(resources.GetObject("btn5.ImageOptions.Image"), System.Drawing.Image)
        Me.btn5.Name = "btn5"
        Me.btn5.Tag = "5"
        '
        'btn6
        '
        Me.btn6.Caption = "6"
        Me.btn6.CategoryGuid = New System.Guid("554b473a-5817-481c-8e37-df6474c3727f")
        Me.btn6.Id = 187
        Me.btn6.ImageOptions.Image = CType(resources.GetObject("btn6.ImageOptions.Image"), System.Drawing.Image)
        Me.btn6.Name = "btn6"
        Me.btn6.Tag = "6"
        '
        'btn7
        '
        Me.btn7.Caption = "7"
        Me.btn7.CategoryGuid = New System.Guid("554b473a-5817-481c-8e37-df6474c3727f")
        Me.btn7.Id = 188
        Me.btn7.ImageOptions.Image = CType(resources.GetObject("btn7.ImageOptions.Image"), System.Drawing.Image)
        Me.btn7.Name = "btn7"
        Me.btn7.Tag = "7"
        '
        'btn8
        '
        Me.btn8.Caption = "8"
        Me.btn8.CategoryGuid = New System.Guid("554b473a-5817-481c-8e37-df6474c3727f")
        Me.btn8.Id = 189
        Me.btn8.ImageOptions.Image = CType(resources.GetObject("btn8.ImageOptions.Image"), System.Drawing.Image)
        Me.btn8.Name = "btn8"
        Me.btn8.Tag = "8"
        '
        'btn9
        '
        Me.btn9.Caption = "9"
        Me.btn9.CategoryGuid = New System.Guid("554b473a-5817-481c-8e37-df6474c3727f")
        Me.btn9.Id = 190
        Me.btn9.ImageOptions.Image = CType(resources.GetObject("btn9.ImageOptions.Image"), System.Drawing.Image)
        Me.btn9.Name = "btn9"
        Me.btn9.Tag = "9"
        '
        'btn0
        '
        Me.btn0.Caption = "0"
        Me.btn0.CategoryGuid = New System.Guid("554b473a-5817-481c-8e37-df6474c3727f")
        Me.btn0.Id = 191
        Me.btn0.ImageOptions.Image = CType(resources.GetObject("btn0.ImageOptions.Image"), System.Drawing.Image)
        Me.btn0.Name = "btn0"
        Me.btn0.Tag = "0"
        '
        'btnDec
        '
        Me.btnDec.Caption = "."
        Me.btnDec.CategoryGuid = New System.Guid("554b473a-5817-481c-8e37-df6474c3727f")
        Me.btnDec.Id = 192
        Me.btnDec.ImageOptions.Image = CType(resources.GetObject("btnDec.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDec.Name = "btnDec"
        Me.btnDec.Tag = "."
        '
        'btnComma
        '
        Me.btnComma.Caption = ","
        Me.btnComma.CategoryGuid = New System.Guid("554b473a-5817-481c-8e37-df6474c3727f")
        Me.btnComma.Id = 193
        Me.btnComma.ImageOptions.Image = CType(resources.GetObject("btnComma.ImageOptions.Image"), System.Drawing.Image)
        Me.btnComma.Name = "btnComma"
        Me.btnComma.Tag = ","
        '
        'barTouchMode
        '
        Me.barTouchMode.BarName = "TouchMode"
        Me.barTouchMode.DockCol = 1
        Me.barTouchMode.DockRow = 0
        Me.barTouchMode.DockStyle = DevExpress.XtraBars.BarDockStyle.Right
        Me.barTouchMode.FloatLocation = New System.Drawing.Point(1276, 528)
        Me.barTouchMode.FloatSize = New System.Drawing.Size(46, 224)
        Me.barTouchMode.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnEnter), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSpace), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEscape), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSelect), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPan), New DevExpress.XtraBars.LinkPersistInfo(Me.btnErase)})
        Me.barTouchMode.Offset = 292
        Me.barTouchMode.Text = "TouchMode"
        Me.barTouchMode.Visible = False
        '
        'barCreate
        '
        Me.barCreate.BarName = "Create"
        Me.barCreate.DockCol = 1
        Me.barCreate.DockRow = 1
        Me.barCreate.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barCreate.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnLine), New DevExpress.XtraBars.LinkPersistInfo(Me.btnArc), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCircle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRectangle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnText)})
        Me.barCreate.Offset = 251
        Me.barCreate.Text = "Create"
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        Me.BarAndDockingController1.PropertiesDocking.ViewStyle = DevExpress.XtraBars.Docking2010.Views.DockingViewStyle.Light
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1448, 69)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 1010)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1448, 29)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 69)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(44, 941)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1401, 69)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(47, 941)
        '
        'ricboCameoType
        '
        Me.ricboCameoType.AutoHeight = False
        Me.ricboCameoType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricboCameoType.Items.AddRange(New Object() {"Sew Lines", "Cut Lines", "Internal Lines", "Internal Cut Outs", "Dart Legs", "Grainlines", "Foldlines"})
        Me.ricboCameoType.Name = "ricboCameoType"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lblCmd)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(44, 69)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1357, 39)
        Me.PanelControl1.TabIndex = 14
        '
        'lblCmd
        '
        Me.lblCmd.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCmd.AutoSize = True
        Me.lblCmd.BackColor = System.Drawing.Color.Transparent
        Me.lblCmd.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCmd.Location = New System.Drawing.Point(11, 13)
        Me.lblCmd.Name = "lblCmd"
        Me.lblCmd.Size = New System.Drawing.Size(124, 14)
        Me.lblCmd.TabIndex = 3
        Me.lblCmd.Text = "Dart Transfer (DT):"
        '
        'imgOMColorList
        '
        Me.imgOMColorList.ImageStream = CType(resources.GetObject("imgOMColorList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgOMColorList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgOMColorList.Images.SetKeyName(0, "ColorDkGreen.png")
        Me.imgOMColorList.Images.SetKeyName(1, "ColorDkBlue.png")
        Me.imgOMColorList.Images.SetKeyName(2, "ColorDkRed.png")
        Me.imgOMColorList.Images.SetKeyName(3, "ColorMagenta.png")
        Me.imgOMColorList.Images.SetKeyName(4, "ColorOrange.png")
        Me.imgOMColorList.Images.SetKeyName(5, "ColorBlack.png")
        Me.imgOMColorList.Images.SetKeyName(6, "ColorDkYellow.png")
        Me.imgOMColorList.Images.SetKeyName(7, "ColorPurple.png")
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(0, 0)
        Me.CAD1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(1357, 902)
        Me.CAD1.TabIndex = 15
        '
        'txtCalc
        '
        Me.txtCalc.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCalc.Caption = "Calculator:"
        Me.txtCalc.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.txtCalc.Id = 141
        Me.txtCalc.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txtCalc.ItemAppearance.Normal.Options.UseFont = True
        Me.txtCalc.Name = "txtCalc"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CAD1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(44, 108)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1357, 902)
        Me.Panel1.TabIndex = 20
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Metropolis"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1448, 1039)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("frmPEMain.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmPEMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pattern Editor"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricboType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricboStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricboWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricboCameoType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
