' Binds the module's shared control variables and control arrays to the controls of one particular
' form, with one loader sub per form. Every loader rebinds some of the same names, such as CAD1 to
' CAD3, rtfEdit, ctrlPrintLink, ctrlPrintSys, picPhoto and webSummary, to its own form's controls.
' Whichever loader ran last therefore decides which form those names point at. A loader sets only
' the names it lists, so any name it skips keeps pointing at the form bound earlier. Code that
' reaches a form through these names needs that form's loader called first.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports System.Data.SqlServerCe
Imports DevExpress.XtraRichEdit
Imports FocusedTextBox
Imports System.Math

Partial Module modControlArrays

	'Skirt Main Form----------------------
	Friend Sub LoadSkirtControlArrays()
		' The main style list, sort checkbox and toolbar items use the same variables that
		' LoadAccessoriesControlArrays sets. Whichever of the two subs runs later owns them.
		lstMainStyles = frmSkirts.lstMainStyles
		chkSort = frmSkirts.chkSort
		tbHome = frmSkirts.tbHome
		tbCharts = frmSkirts.tbCharts
		tbDefaults = frmSkirts.tbDefaults
		tbSave = frmSkirts.tbSave
		tbPrint = frmSkirts.tbPrint
		tbGuideSheet = frmSkirts.tbGuideSheet
		tbSloper = frmSkirts.tbSloper
		tbHelp = frmSkirts.tbHelp
		tbZoomAll = frmSkirts.tbZoomAll
		tbZoomWin = frmSkirts.tbZoomWin
		tbFullScreen = frmSkirts.tbFullScreen
		tbEase = frmSkirts.tbEase
		tbDecimal = frmSkirts.tbEase
		'
		CAD1 = frmSkirts.CAD1
		CAD2 = frmSkirts.CAD2
		CAD3 = frmSkirts.CAD3
		'
		webSummary = frmSkirts.webSummary
		webDimensions = frmSkirts.webDimensions
		'
		picStyleFront = frmSkirts.picStylePicFront
		picStyleBack = frmSkirts.picStylePicBack
		'
		cmbButton = frmSkirts.cmbButton
		cmbFLDartLength = frmSkirts.cmbFLDartLength
		cmbBLDartLength = frmSkirts.cmbBLDartLength
		cmbLength = frmSkirts.cmbLength
		cmbHipDepth = frmSkirts.cmbHipDepth
		cmbStretch = frmSkirts.cmbStretch
		cmbZipperType = frmSkirts.cmbZipperType
		cmbLPocketHeight = frmSkirts.cmbLPocketHeight
		cmbPktDepth = frmSkirts.cmbPktDepth
		cmbPktOpen = frmSkirts.cmbPktOpen
		cmbPktBag = frmSkirts.cmbPktBag
		cmbCfExtension = frmSkirts.cmbCfExtension
		cmbCbExtension = frmSkirts.cmbCbExtension
		cmbFlare = frmSkirts.cmbFlare
		cmbFlareDepth = frmSkirts.cmbFlareDepth
		cmbPanelWidth = frmSkirts.cmbPanelWidth
		cmbLowWaist = frmSkirts.cmbLowWaist
		cmbGodetHeight = frmSkirts.cmbGodetHeight
		cmbGodetWidth = frmSkirts.cmbGodetWidth
		cmbRuffleWidth = frmSkirts.cmbRuffleWidth
		cmbRuffleGathers = frmSkirts.cmbRuffleGathers
		cmbFHemDepth = frmSkirts.cmbFHemDepth
		cmbPleatWidth = frmSkirts.cmbPleatWidth
		cmbLYokeDepth = frmSkirts.cmbLYokeDepth
		cmbSkirtGathers = frmSkirts.cmbSkirtGathers
		cmbWaistband = frmSkirts.cmbWaistband
		cmbFDartPosition = frmSkirts.cmbFDartPosition
		cmbBDartPosition = frmSkirts.cmbBDartPosition
		cmbSsMove = frmSkirts.cmbSsMove
		cmbCfDrop = frmSkirts.cmbCfDrop
		cmbCbDrop = frmSkirts.cmbCbDrop
		cmbSsDrop = frmSkirts.cmbSsDrop
		cmbKickPleat = frmSkirts.cmbKickPleat
		chkCfBoxPleat = frmSkirts.chkCfBoxPleat
		chkCbBoxPleat = frmSkirts.chkCbBoxPleat
		chkFKickPleat = frmSkirts.chkFKickPleat
		chkBKickPleat = frmSkirts.chkBKickPleat
		' The variable and the control are named differently (chkSfBoxPleat and chkSFPleat), so a
		' search for one name will not find the other.
		chkSfBoxPleat = frmSkirts.chkSFPleat
		'
		cmbWaistEase = frmSkirts.cmbWaistEase
		cmbHipEase = frmSkirts.cmbHipEase
		cmbSeams = frmSkirts.cmbSeams
		cmbFacings = frmSkirts.cmbFacings
		' cmbHemWidth is bound to the control named cmbHem.
		cmbHemWidth = frmSkirts.cmbHem
		'
		WaistBtns(1) = frmSkirts.optWaist1
		WaistBtns(2) = frmSkirts.optWaist2
		WaistBtns(3) = frmSkirts.optWaist3
		WaistBtns(4) = frmSkirts.optWaist4
		WaistBtns(5) = frmSkirts.optWaist5
		WaistBtns(6) = frmSkirts.optWaist6
		WaistBtns(7) = frmSkirts.optWaist7
		'
		WaistFitBtns(1) = frmSkirts.optWaistFit1
		WaistFitBtns(2) = frmSkirts.optWaistFit2
		WaistFitBtns(3) = frmSkirts.optWaistFit3
		'
		SkirtYokeBtns(1) = frmSkirts.optSkirtYoke1
		SkirtYokeBtns(2) = frmSkirts.optSkirtYoke2
		SkirtYokeBtns(3) = frmSkirts.optSkirtYoke3
		SkirtYokeBtns(4) = frmSkirts.optSkirtYoke4
		SkirtYokeBtns(5) = frmSkirts.optSkirtYoke5
		SkirtYokeBtns(6) = frmSkirts.optSkirtYoke6
		SkirtYokeBtns(7) = frmSkirts.optSkirtYoke7
		'
		SkirtFlounceBtns(1) = frmSkirts.optFlounce1
		SkirtFlounceBtns(2) = frmSkirts.optFlounce2
		SkirtFlounceBtns(3) = frmSkirts.optFlounce3
		SkirtFlounceBtns(4) = frmSkirts.optFlounce4
		SkirtFlounceBtns(5) = frmSkirts.optFlounce5
		'
		InsetBtns(1) = frmSkirts.optInsetPleats1
		InsetBtns(2) = frmSkirts.optInsetPleats2
		'
		TierBtns(1) = frmSkirts.optTiers1
		TierBtns(2) = frmSkirts.optTiers2
		TierBtns(3) = frmSkirts.optTiers3
		'
		GoreBtns(1) = frmSkirts.optGores1
		GoreBtns(2) = frmSkirts.optGores2
		'
		WrapShapeBtns(1) = frmSkirts.optWrapShape1
		WrapShapeBtns(2) = frmSkirts.optWrapShape2
		WrapShapeBtns(3) = frmSkirts.optWrapShape3
		WrapShapeBtns(4) = frmSkirts.optWrapShape4
		WrapShapeBtns(5) = frmSkirts.optWrapShape5
		WrapShapeBtns(6) = frmSkirts.optWrapShape6
		'
		SkirtLengthBtns(1) = frmSkirts.optSkirtLength1
		SkirtLengthBtns(2) = frmSkirts.optSkirtLength2
		SkirtLengthBtns(3) = frmSkirts.optSkirtLength3
		SkirtLengthBtns(4) = frmSkirts.optSkirtLength4
		SkirtLengthBtns(5) = frmSkirts.optSkirtLength5
		'
		LClosureBtns(0) = frmSkirts.optClosure0
		LClosureBtns(1) = frmSkirts.optClosure1
		LClosureBtns(2) = frmSkirts.optClosure2
		LClosureBtns(3) = frmSkirts.optClosure3
		LClosureBtns(4) = frmSkirts.optClosure4
		LClosureBtns(5) = frmSkirts.optClosure5
		LClosureBtns(6) = frmSkirts.optClosure6
		LClosureBtns(15) = frmSkirts.optClosure15
		LClosureBtns(16) = frmSkirts.optClosure16
		LClosureBtns(17) = frmSkirts.optClosure17
		'
		SkirtYokeBtns(1) = frmSkirts.optSkirtYoke1
		SkirtYokeBtns(2) = frmSkirts.optSkirtYoke2
		SkirtYokeBtns(3) = frmSkirts.optSkirtYoke3
		SkirtYokeBtns(4) = frmSkirts.optSkirtYoke4
		SkirtYokeBtns(5) = frmSkirts.optSkirtYoke5
		SkirtYokeBtns(6) = frmSkirts.optSkirtYoke6
		'
		HemSweepBtns(1) = frmSkirts.optHemSweep1
		HemSweepBtns(2) = frmSkirts.optHemSweep2
		HemSweepBtns(3) = frmSkirts.optHemSweep3
		'
		LPockets(0) = frmSkirts.optLPocket0
		LPockets(1) = frmSkirts.optLPocket1
		LPockets(2) = frmSkirts.optLPocket2
		LPockets(3) = frmSkirts.optLPocket3
		LPockets(4) = frmSkirts.optLPocket4
		LPockets(5) = frmSkirts.optLPocket5
		LPockets(6) = frmSkirts.optLPocket6
		LPockets(7) = frmSkirts.optLPocket7
		LPockets(8) = frmSkirts.optLPocket8
		LPockets(9) = frmSkirts.optLPocket9
		LPockets(10) = frmSkirts.optLPocket10
		'
		HemBtns(0) = frmSkirts.optHem0
		HemBtns(1) = frmSkirts.optHem1
		HemBtns(2) = frmSkirts.optHem2
		HemBtns(3) = frmSkirts.optHem3
		HemBtns(4) = frmSkirts.optHem4
		HemBtns(5) = frmSkirts.optHem5
		HemBtns(6) = frmSkirts.optHem6
		HemBtns(7) = frmSkirts.optHem7
		HemBtns(8) = frmSkirts.optHem8
		HemBtns(9) = frmSkirts.optHem9
		HemBtns(10) = frmSkirts.optHem10
		'
		HemShapeBtns(1) = frmSkirts.optHemShape1
		HemShapeBtns(2) = frmSkirts.optHemShape2
		HemShapeBtns(3) = frmSkirts.optHemShape3
		HemShapeBtns(4) = frmSkirts.optHemShape4
		HemShapeBtns(5) = frmSkirts.optHemShape5
		HemShapeBtns(6) = frmSkirts.optHemShape6
		HemShapeBtns(7) = frmSkirts.optHemShape7
		HemShapeBtns(8) = frmSkirts.optHemShape8
		HemShapeBtns(9) = frmSkirts.optHemShape9
		'
		GodetStyleBtns(1) = frmSkirts.optGodetStyle1
		GodetStyleBtns(2) = frmSkirts.optGodetStyle2
		GodetStyleBtns(3) = frmSkirts.optGodetStyle3
		'
		TrainStyleBtns(0) = frmSkirts.optTrain0
		TrainStyleBtns(1) = frmSkirts.optTrain1
		TrainStyleBtns(2) = frmSkirts.optTrain2
		'
		TrainWaistBtns(1) = frmSkirts.optTrainWaist1
		TrainWaistBtns(2) = frmSkirts.optTrainWaist2
		TrainWaistBtns(3) = frmSkirts.optTrainWaist3
		TrainHemBtns(1) = frmSkirts.optTrainHem1
		TrainHemBtns(2) = frmSkirts.optTrainHem2
		TrainHemBtns(3) = frmSkirts.optTrainHem3
		cmbTrainLength = frmSkirts.cmbTrainLength
		'
		cmbPocket(1) = frmSkirts.cmbPocket1
		cmbPocket(2) = frmSkirts.cmbPocket2
		cmbPocket(3) = frmSkirts.cmbPocket3
		cmbPocket(4) = frmSkirts.cmbPocket4
		cmbPocket(5) = frmSkirts.cmbPocket5
		cmbPocket(6) = frmSkirts.cmbPocket6
		cmbPocket(7) = frmSkirts.cmbPocket7
		cmbPocket(8) = frmSkirts.cmbPocket8
		'
		cmbPocketWidth(1) = frmSkirts.cmbPktWidth1
		cmbPocketHeight(1) = frmSkirts.cmbPktHeight1
		cmbPocketWidth(2) = frmSkirts.cmbPktWidth2
		cmbPocketHeight(2) = frmSkirts.cmbPktHeight2
		cmbPocketWidth(3) = frmSkirts.cmbPktWidth3
		cmbPocketHeight(3) = frmSkirts.cmbPktHeight3
		cmbPocketWidth(4) = frmSkirts.cmbPktWidth4
		cmbPocketHeight(4) = frmSkirts.cmbPktHeight4
		cmbPocketWidth(5) = frmSkirts.cmbPktWidth5
		cmbPocketHeight(5) = frmSkirts.cmbPktHeight5
		cmbPocketWidth(6) = frmSkirts.cmbPktWidth6
		cmbPocketHeight(6) = frmSkirts.cmbPktHeight6
		cmbPocketWidth(7) = frmSkirts.cmbPktWidth7
		cmbPocketHeight(7) = frmSkirts.cmbPktHeight7
		cmbPocketWidth(8) = frmSkirts.cmbPktWidth8
		cmbPocketHeight(8) = frmSkirts.cmbPktHeight8

	End Sub

	'Print Form----------------------
	Friend Sub LoadFormPrintArrays()
		' The seven piece-level CAD views are also bound by the save and full screen loaders. The
		' one that runs last decides which form's views these names reach.
		CADAll = frmPrint.CADAll
		CADTorso = frmPrint.CADTorso
		CADCollar = frmPrint.CADCollar
		CADSleeve = frmPrint.CADSleeve
		CADPocket = frmPrint.CADPocket
		CADLower = frmPrint.CADLower
		CADFacing = frmPrint.CADFacing
		' CAD1 is not set by this loader, so it stays bound to the form that set it last.
		CAD2 = frmPrint.CAD2
		CAD3 = frmPrint.CAD3
		'
		rtfEdit = frmPrint.rtfEdit
		'
		ctrlPrintLink = frmPrint.PrintableComponentLink1
		' The printable link and its printing system are set together here and in the catalog,
		' measurement and clients loaders, so the pair always comes from the same form.
		ctrlPrintSys = frmPrint.PrintingSystem1
		'
	End Sub


	'Catalog Form--------------------
	Friend Sub LoadCatalogArrays()
		' The catalog form binds all three CAD views.
		CAD1 = frmCatalog.CAD1
		CAD2 = frmCatalog.CAD2
		CAD3 = frmCatalog.CAD3
		' The catalog fills photo slots 1 to 4. The save loader clears only 1 to 3, and the
		' clients and wild styles loaders set only slot 1.
		picPhoto(1) = frmCatalog.picFront
		picPhoto(2) = frmCatalog.picBack
		picPhoto(3) = frmCatalog.picSide
		picPhoto(4) = frmCatalog.picSwatch
		cmbLayouts = frmCatalog.cmbLayouts
		' navbarGarments is shared with the wild styles loader.
		navbarGarments = frmCatalog.navbarGarments
		'
		rtfEdit = frmCatalog.rtfEdit
		'
		ctrlPrintLink = frmCatalog.PrintableComponentLink1
		ctrlPrintSys = frmCatalog.PrintingSystem1
		'
	End Sub

	'Save Form--------------------
	Friend Sub LoadSaveArrays()
		'Clear Arrays--------------
		picPhoto(1) = Nothing
		' Photo slots 1 to 3 are set to Nothing before the save form's controls are bound, so no
		' picture box from an earlier form is reached through them. Slot 4 is not cleared.
		picPhoto(2) = Nothing
		picPhoto(3) = Nothing
		'Load controls for use--------
		CADAll = frmSave.CADAll
		CADTorso = frmSave.CADTorso
		CADCollar = frmSave.CADCollar
		CADSleeve = frmSave.CADSleeve
		CADPocket = frmSave.CADPocket
		CADLower = frmSave.CADLower
		CADFacing = frmSave.CADFacing
		CAD2 = frmSave.CAD2
		CAD3 = frmSave.CAD3
		' lstStyles is bound only by this loader.
		lstStyles = frmSave.lstStyles
		' The shared summary name points at this form's webSaveSummary control, not a control
		' called webSummary.
		webSummary = frmSave.webSaveSummary
		'
		rtfEdit = frmSave.rtfEdit
		'
	End Sub

	'Full Screen Form-------------------
	Friend Sub LoadFullScreenArrays()
		' Only the piece-level CAD views are rebound. CAD1 to CAD3, the rich edit box and the
		' print controls keep their earlier bindings.
		With frmFullScreen
			CADAll = .CADAll
			CADTorso = .CADTorso
			CADCollar = .CADCollar
			CADSleeve = .CADSleeve
			CADPocket = .CADPocket
			CADLower = .CADLower
			CADFacing = .CADFacing
		End With
	End Sub

	'Wild Styles  Form-----------------
	Friend Sub LoadWildStylesStyleArrays()
		' The wild styles form fills all three CAD views but only photo slot 1. Photo slots 2 to 4
		' keep whatever they held.
		CAD1 = frmWildStyles.CAD1
		CAD2 = frmWildStyles.CAD2
		CAD3 = frmWildStyles.CAD3
		picPhoto(1) = frmWildStyles.picFront
		'
		navbarGarments = frmWildStyles.navbarGarments
		'
	End Sub

	'Measurement Chart Form-----------------------
	Friend Sub LoadMeasurementChartControlArrays()
		' Measurement photos use their own array, picMeasPhoto, so the shared picPhoto slots are
		' left alone.
		picMeasPhoto(1) = frmMeasure.picPhoto1
		picMeasPhoto(2) = frmMeasure.picPhoto2
		picMeasPhoto(3) = frmMeasure.picPhoto3
		cmbBraSize = frmMeasure.cmbBraSize
		chkSeatedFigure = frmMeasure.chkSeated
		' Each text box goes to a fixed slot from 1 to 10. The slot number, not the order of the
		' statements, decides where a box lands; for example, crotch length goes to slot 7 and
		' bicep to slot 8.
		txtMeasure(1) = frmMeasure.txtChest
		txtMeasure(2) = frmMeasure.txtCb
		txtMeasure(3) = frmMeasure.txtBWidth
		txtMeasure(4) = frmMeasure.txtNeck
		txtMeasure(5) = frmMeasure.txtWaist
		txtMeasure(6) = frmMeasure.txtHip
		txtMeasure(8) = frmMeasure.txtBicep
		txtMeasure(7) = frmMeasure.txtCrotchLength
		txtMeasure(9) = frmMeasure.txtHeight
		txtMeasure(10) = frmMeasure.txtWeight
		'
		rtfEdit = frmMeasure.rtfEdit
		'
		ctrlPrintLink = frmMeasure.PrintableComponentLink1
		ctrlPrintSys = frmMeasure.PrintingSystem1
		' webChartSummary is set only by this loader.
		webChartSummary = frmMeasure.webChartSummary
	End Sub

	'Clients Form------------------------------------
	Friend Sub LoadClientControlArrays()
		' The clients form provides one photo, bound to slot 1, and the same rich edit and print
		' controls the other forms share.
		picPhoto(1) = frmClients.picPhoto
		rtfEdit = frmClients.rtfEdit
		ctrlPrintLink = frmClients.PrintableComponentLink1
		ctrlPrintSys = frmClients.PrintingSystem1
	End Sub

	'Accessories Design Studio-----------------------
	Friend Sub LoadAccessoriesControlArrays()
		'Main form----------
		lstMainStyles = frmAccessories.lstMainStyles
		' The main list, sort checkbox and toolbar items reuse the skirt form's variables, so
		' running this loader after the skirt loader points them at the accessories form.
		chkSort = frmAccessories.chkSort
		tbHome = frmAccessories.tbHome
		tbCharts = frmAccessories.tbCharts
		tbDefaults = frmAccessories.tbDefaults
		tbSave = frmAccessories.tbSave
		tbPrint = frmAccessories.tbPrint
		tbGuideSheet = frmAccessories.tbGuideSheet
		tbSloper = frmAccessories.tbSloper
		tbHelp = frmAccessories.tbHelp
		tbZoomAll = frmAccessories.tbZoomAll
		tbZoomWin = frmAccessories.tbZoomWin
		tbFullScreen = frmAccessories.tbFullScreen
		tbEase = frmAccessories.tbEase
		tbDecimal = frmAccessories.tbEase
		'CAD-----------------
		CAD1 = frmAccessories.CAD1
		CAD2 = frmAccessories.CAD2
		CAD3 = frmAccessories.CAD3
		'Web pages-------------------------
		webSummary = frmAccessories.webSummary
		picStyleFront = frmAccessories.picStylePicFront
		'Combos------------------------
		cmbALength = frmAccessories.cmbLength
		cmbAWidth = frmAccessories.cmbWidth
		cmbADepth = frmAccessories.cmbDepth
		cmbAHeight = frmAccessories.cmbHeight
		cmbADiameter = frmAccessories.cmbDiameter
		cmbACircum = frmAccessories.cmbCircum
		cmbOpenHeight = frmAccessories.cmbOpenHeight
		cmbOpenWidth = frmAccessories.cmbOpenWidth
		' cmbSeams is shared with the skirt loader and is rebound here.
		cmbSeams = frmAccessories.cmbSeams
		'-----------------------------
		cmbPocket(1) = frmAccessories.cmbPocket1
		cmbPocket(5) = frmAccessories.cmbPocket5

		' The height and width combos for pockets 1 and 5 fill the same slot numbers as the pocket
		' combos above.
		cmbPocketHeight(1) = frmAccessories.cmbPktHeight1
		cmbPocketWidth(1) = frmAccessories.cmbPktWidth1

		cmbPocketHeight(5) = frmAccessories.cmbPktHeight5
		cmbPocketWidth(5) = frmAccessories.cmbPktWidth5
	End Sub
End Module
