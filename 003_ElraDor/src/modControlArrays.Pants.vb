' Keeps Friend references to the Pants form's toolbar buttons, CAD viewers, browsers, spinners and
' style editors, so other code in the assembly can reach them without going through the form.
' LoadPantsControlArrays fills every field by copying the matching control from ElraDor.frmPants.
' It also fills the indexed option, pocket and size arrays, where each slot number equals the
' numeric suffix of the control put there. That routine must run before any code reads these
' fields or arrays. It must run again whenever a different frmPants instance is in use, because
' the references stay on whichever form's controls were current when it ran. Some fields are
' aliases that end up holding the same control.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraTabbedMdi
Imports CADEngine
Module modControlArrays

    'SWITCHBOARD TOOLBAR
    Friend tbHome As DevExpress.XtraBars.BarButtonItem
    Friend tbCharts As DevExpress.XtraBars.BarButtonItem
    Friend tbDefaults As DevExpress.XtraBars.BarButtonItem
    Friend tbSave As DevExpress.XtraBars.BarButtonItem
    Friend tbPrint As DevExpress.XtraBars.BarButtonItem
    Friend tbGuideSheet As DevExpress.XtraBars.BarButtonItem
    Friend tbSloper As DevExpress.XtraBars.BarButtonItem
    Friend tbHelp As DevExpress.XtraBars.BarButtonItem

    'CAD TOOLBAR
    Friend tbZoomAll As DevExpress.XtraBars.BarButtonItem
    Friend tbZoomWin As DevExpress.XtraBars.BarButtonItem
    Friend tbFullScreen As DevExpress.XtraBars.BarButtonItem
    Friend tbDecimal As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' LoadPantsControlArrays sets tbDecimal and tbEase to one and the same button, so both names
    ''' reach a single toolbar item.
    ''' </summary>
    Friend tbEase As DevExpress.XtraBars.BarButtonItem

    Friend chkSort As DevExpress.XtraBars.BarCheckItem

    'SPINNERS TOOLBAR
    Friend seBPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend seBPantUpDown As DevExpress.XtraEditors.SpinEdit
    Friend seFPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend seFPantUpDown As DevExpress.XtraEditors.SpinEdit

    'RESET BUTTONS
    Friend btnFPantReset As DevExpress.XtraEditors.SimpleButton
    Friend btnBPantReset As DevExpress.XtraEditors.SimpleButton


    'The 3 tabbed CAD Mdichild screens.
    Friend CAD1 As CADEngine.NET.CADControl
    Friend CAD2 As CADEngine.NET.CADControl
    Friend CAD3 As CADEngine.NET.CADControl

    ''' <summary>
    ''' These are filled from the form's picStylePicFront and picStylePicBack, which have longer
    ''' names than these fields.
    ''' </summary>
    Friend picStyleFront As PictureBox
    Friend picStyleBack As PictureBox
    Friend lstMainStyles As DevExpress.XtraEditors.ImageListBoxControl
    Friend cmbStretch As DevExpress.XtraEditors.ComboBoxEdit

    'For displaying Dimensions and  Summary.
    Friend webSummary As WebBrowser
    Friend webDimensions As WebBrowser

    'STYLE CONTROLS
    Friend cmbZipperType As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbPleatWidth As DevExpress.XtraEditors.ComboBoxEdit

    Friend cmbFLDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBLDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbFDartPosition As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBDartPosition As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbLYokeDepth As DevExpress.XtraEditors.ComboBoxEdit

    Friend cmbLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbHipDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbHipShape As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbWaistband As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbHemCir As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbKneeWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbKneeDepth As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' LoadPantsControlArrays fills this and cmbFlare from the same form combo, so both fields
    ''' refer to one control.
    ''' </summary>
    Friend cmbPantFlare As DevExpress.XtraEditors.ComboBoxEdit 'On Flared Pant
    Friend cmbLPocketHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbPktDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbPktOpen As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbPktBag As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSsMove As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbPantHemMove As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCfDrop As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCbDrop As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSsDrop As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbFCrotchExt As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBCrotchExt As DevExpress.XtraEditors.ComboBoxEdit

    Friend cmbLowWaist As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' This holds the same control as cmbPantFlare, so a value set through either name is read back
    ''' through the other.
    ''' </summary>
    Friend cmbFlare As DevExpress.XtraEditors.ComboBoxEdit 'on Yoke Flared
    Friend cmbPanelWidth As DevExpress.XtraEditors.ComboBoxEdit 'On Panelled
    Friend cmbGodetHeight As DevExpress.XtraEditors.ComboBoxEdit 'Godet Pant
    Friend cmbGodetWidth As DevExpress.XtraEditors.ComboBoxEdit 'Godet
    ''' <summary>
    ''' Filled from the form's cmbFlounceWidth, not from a combo named for ruffles.
    ''' </summary>
    Friend cmbRuffleWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbRuffleGathers As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCuffWidth As DevExpress.XtraEditors.ComboBoxEdit

    Friend cmbHipEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbWaistEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCrotchEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend chkPantGusset As DevExpress.XtraEditors.CheckEdit
    Friend chkSkortPanel As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' chkSkortPanel is filled from the form's chkSkort. The other two check editors keep the
    ''' form's own names.
    ''' </summary>
    Friend chkWildCut As DevExpress.XtraEditors.CheckEdit
    Friend cmbSeams As DevExpress.XtraEditors.ComboBoxEdit '0 - No Seams, 1-Seams
    Friend cmbFacings As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Filled from the form's cmbHem.
    ''' </summary>
    Friend cmbHemWidth As DevExpress.XtraEditors.ComboBoxEdit

    'Array according to style number : controls, and variables

    Public Sub LoadPantsControlArrays()
        'Any Controls used throught the Pants application are instantiated here.

        lstMainStyles = ElraDor.frmPants.lstMainStyles
        ' Each assignment only points a module field at a control that already exists on
        ' ElraDor.frmPants, so no control is created or shown here. No line reads a field that an
        ' earlier line set, so the order of the assignments does not matter. Calling the routine
        ' again just overwrites every field and slot with the current form's controls.
        chkSort = ElraDor.frmPants.chkSort

        tbHome = ElraDor.frmPants.tbHome
        tbCharts = ElraDor.frmPants.tbCharts
        tbDefaults = ElraDor.frmPants.tbDefaults
        tbSave = ElraDor.frmPants.tbSave
        tbPrint = ElraDor.frmPants.tbPrint
        tbGuideSheet = ElraDor.frmPants.tbGuideSheet
        tbSloper = ElraDor.frmPants.tbSloper
        tbHelp = ElraDor.frmPants.tbHelp

        tbZoomAll = ElraDor.frmPants.tbZoomAll
        tbZoomWin = ElraDor.frmPants.tbZoomWin
        tbFullScreen = ElraDor.frmPants.tbFullScreen
        tbEase = ElraDor.frmPants.tbEase
        ' Because both fields hold the same object, a caption, image or visibility change made
        ' through tbDecimal also shows on tbEase.
        tbDecimal = ElraDor.frmPants.tbEase                           'Uses same button, defined on activate to toggle between ease or decimal

        ' Pants has an array of 3 children forms : show the same section of the pattern
        CAD1 = ElraDor.frmPants.CAD1
        CAD2 = ElraDor.frmPants.CAD2
        CAD3 = ElraDor.frmPants.CAD3

        webSummary = ElraDor.frmPants.webSummary
        webDimensions = ElraDor.frmPants.webDimensions

        ' The picture boxes use shorter field names than the form's controls; both names refer to
        ' the same objects.
        picStyleFront = ElraDor.frmPants.picStylePicFront
        picStyleBack = ElraDor.frmPants.picStylePicBack
        cmbFLDartLength = ElraDor.frmPants.cmbFLDartLength
        cmbBLDartLength = ElraDor.frmPants.cmbBLDartLength
        cmbLYokeDepth = ElraDor.frmPants.cmbLYokeDepth

        cmbStretch = ElraDor.frmPants.cmbStretch
        cmbZipperType = ElraDor.frmPants.cmbZipperType
        cmbLength = ElraDor.frmPants.cmbLength
        cmbLPocketHeight = ElraDor.frmPants.cmbLPocketHeight
        cmbPktDepth = ElraDor.frmPants.cmbPktDepth
        cmbPktOpen = ElraDor.frmPants.cmbPktOpen
        cmbPktBag = ElraDor.frmPants.cmbPktBag

        ' The form's cmbFlare is assigned here and again to cmbFlare further down, so it ends up
        ' in two module fields.
        cmbPantFlare = ElraDor.frmPants.cmbFlare          'Flare on Flared Yoke Pant
        cmbCuffWidth = ElraDor.frmPants.cmbCuffWidth
        ' Ruffle width is read from the form's flounce-width combo.
        cmbRuffleWidth = ElraDor.frmPants.cmbFlounceWidth
        cmbGodetHeight = ElraDor.frmPants.cmbGodetHeight
        cmbGodetWidth = ElraDor.frmPants.cmbGodetWidth
        cmbRuffleGathers = ElraDor.frmPants.cmbRuffleGathers

        cmbFDartPosition = ElraDor.frmPants.cmbFDartPosition
        cmbBDartPosition = ElraDor.frmPants.cmbBDartPosition

        cmbSsMove = ElraDor.frmPants.cmbSsMove
        cmbPantHemMove = ElraDor.frmPants.cmbPantHemMove
        cmbCfDrop = ElraDor.frmPants.cmbCfDrop
        cmbCbDrop = ElraDor.frmPants.cmbCbDrop
        cmbSsDrop = ElraDor.frmPants.cmbSsDrop

        cmbFCrotchExt = ElraDor.frmPants.cmbFCrotchExt
        cmbBCrotchExt = ElraDor.frmPants.cmbBCrotchExt

        cmbHipDepth = ElraDor.frmPants.cmbHipDepth
        cmbHipShape = ElraDor.frmPants.cmbHipShape
        cmbLowWaist = ElraDor.frmPants.cmbLowWaist
        cmbWaistband = ElraDor.frmPants.cmbWaistband
        cmbHemCir = ElraDor.frmPants.cmbHemCir

        cmbKneeWidth = ElraDor.frmPants.cmbKneeWidth
        cmbKneeDepth = ElraDor.frmPants.cmbKneeDepth
        cmbPleatWidth = ElraDor.frmPants.cmbPleatWidth

        cmbPanelWidth = ElraDor.frmPants.cmbPanelWidth
        ' This is the same control already stored in cmbPantFlare above.
        cmbFlare = ElraDor.frmPants.cmbFlare

        cmbWaistEase = ElraDor.frmPants.cmbWaistEase
        cmbHipEase = ElraDor.frmPants.cmbHipEase
        cmbCrotchEase = ElraDor.frmPants.cmbCrotchEase
        cmbSeams = ElraDor.frmPants.cmbSeams
        cmbFacings = ElraDor.frmPants.cmbFacings
        ' The hem width field takes the form's combo named cmbHem.
        cmbHemWidth = ElraDor.frmPants.cmbHem

        ' Array of Controls
        WrapShapeBtns(1) = ElraDor.frmPants.optWrapShape1
        ' Wrap-shape slots start at 1, so index 0 is not set here and keeps whatever it held.
        ' Loops over these buttons should run from 1 to 6.
        WrapShapeBtns(2) = ElraDor.frmPants.optWrapShape2
        WrapShapeBtns(3) = ElraDor.frmPants.optWrapShape3
        WrapShapeBtns(4) = ElraDor.frmPants.optWrapShape4
        WrapShapeBtns(5) = ElraDor.frmPants.optWrapShape5
        WrapShapeBtns(6) = ElraDor.frmPants.optWrapShape6

        ' Leg-cut buttons fill slots 1 to 5 with no gaps.
        PantLegStyleBtns(1) = ElraDor.frmPants.optLegCut1
        PantLegStyleBtns(2) = ElraDor.frmPants.optLegCut2
        PantLegStyleBtns(3) = ElraDor.frmPants.optLegCut3
        PantLegStyleBtns(4) = ElraDor.frmPants.optLegCut4
        PantLegStyleBtns(5) = ElraDor.frmPants.optLegCut5

        ' Waist buttons fill slots 1 to 7. Waist-fit buttons below fill slots 1 to 3, again
        ' leaving index 0 untouched.
        WaistBtns(1) = ElraDor.frmPants.optWaist1
        WaistBtns(2) = ElraDor.frmPants.optWaist2
        WaistBtns(3) = ElraDor.frmPants.optWaist3
        WaistBtns(4) = ElraDor.frmPants.optWaist4
        WaistBtns(5) = ElraDor.frmPants.optWaist5
        WaistBtns(6) = ElraDor.frmPants.optWaist6
        WaistBtns(7) = ElraDor.frmPants.optWaist7

        WaistFitBtns(1) = ElraDor.frmPants.optWaistFit1
        WaistFitBtns(2) = ElraDor.frmPants.optWaistFit2
        WaistFitBtns(3) = ElraDor.frmPants.optWaistFit3

        ' Closure slots run from 0 to 6, then jump to 15 and 16. Slots 7 to 14 are not assigned by
        ' this routine, so code that walks the whole range must allow for unassigned entries.
        LClosureBtns(0) = ElraDor.frmPants.optClosure0
        LClosureBtns(1) = ElraDor.frmPants.optClosure1
        LClosureBtns(2) = ElraDor.frmPants.optClosure2
        LClosureBtns(3) = ElraDor.frmPants.optClosure3
        LClosureBtns(4) = ElraDor.frmPants.optClosure4
        LClosureBtns(5) = ElraDor.frmPants.optClosure5
        LClosureBtns(6) = ElraDor.frmPants.optClosure6
        ' The index equals the control's numeric suffix, so a closure value of 15 or 16 can be
        ' used directly as the array index.
        LClosureBtns(15) = ElraDor.frmPants.optClosure15
        LClosureBtns(16) = ElraDor.frmPants.optClosure16

        ' Pocket options start at 0 and run without gaps to 10, giving eleven filled slots.
        LPockets(0) = ElraDor.frmPants.optLPocket0
        LPockets(1) = ElraDor.frmPants.optLPocket1
        LPockets(2) = ElraDor.frmPants.optLPocket2
        LPockets(3) = ElraDor.frmPants.optLPocket3
        LPockets(4) = ElraDor.frmPants.optLPocket4
        LPockets(5) = ElraDor.frmPants.optLPocket5
        LPockets(6) = ElraDor.frmPants.optLPocket6
        LPockets(7) = ElraDor.frmPants.optLPocket7
        LPockets(8) = ElraDor.frmPants.optLPocket8
        LPockets(9) = ElraDor.frmPants.optLPocket9
        LPockets(10) = ElraDor.frmPants.optLPocket10

        ' Hem slots run from 0 to 8 and then skip to 10. Slot 9 is not set here, so a hem value of
        ' 9 would find no button from this routine.
        PantHemBtns(0) = ElraDor.frmPants.optHem0
        PantHemBtns(1) = ElraDor.frmPants.optHem1
        PantHemBtns(2) = ElraDor.frmPants.optHem2
        PantHemBtns(3) = ElraDor.frmPants.optHem3
        PantHemBtns(4) = ElraDor.frmPants.optHem4
        PantHemBtns(5) = ElraDor.frmPants.optHem5
        PantHemBtns(6) = ElraDor.frmPants.optHem6
        PantHemBtns(7) = ElraDor.frmPants.optHem7
        PantHemBtns(8) = ElraDor.frmPants.optHem8
        PantHemBtns(10) = ElraDor.frmPants.optHem10

        ' Godet style buttons fill slots 1 to 3.
        GodetStyleBtns(1) = ElraDor.frmPants.optGodetStyle1
        GodetStyleBtns(2) = ElraDor.frmPants.optGodetStyle2
        GodetStyleBtns(3) = ElraDor.frmPants.optGodetStyle3

        ' These three check editors are single controls, not array members, so they are stored in
        ' plain fields.
        chkWildCut = ElraDor.frmPants.chkWildCut
        chkPantGusset = ElraDor.frmPants.chkPantGusset
        chkSkortPanel = ElraDor.frmPants.chkSkort

        ' Crotch-cut buttons fill slots 1 to 3, and pant-length buttons below fill slots 1 to 5.
        ' Index 0 is left unset in both.
        CrotchCutBtns(1) = ElraDor.frmPants.optCrotchCut1
        CrotchCutBtns(2) = ElraDor.frmPants.optCrotchCut2
        CrotchCutBtns(3) = ElraDor.frmPants.optCrotchCut3

        PantLengthBtns(1) = ElraDor.frmPants.optPantLength1
        PantLengthBtns(2) = ElraDor.frmPants.optPantLength2
        PantLengthBtns(3) = ElraDor.frmPants.optPantLength3
        PantLengthBtns(4) = ElraDor.frmPants.optPantLength4
        PantLengthBtns(5) = ElraDor.frmPants.optPantLength5

        'The array of pocket combo#1-8
        cmbPocket(1) = ElraDor.frmPants.cmbPocket1
        ' Slots 1 to 8 hold the form's cmbPocket1 to cmbPocket8 in order. Index 0 is not used.
        cmbPocket(2) = ElraDor.frmPants.cmbPocket2
        cmbPocket(3) = ElraDor.frmPants.cmbPocket3
        cmbPocket(4) = ElraDor.frmPants.cmbPocket4
        cmbPocket(5) = ElraDor.frmPants.cmbPocket5
        cmbPocket(6) = ElraDor.frmPants.cmbPocket6
        cmbPocket(7) = ElraDor.frmPants.cmbPocket7
        cmbPocket(8) = ElraDor.frmPants.cmbPocket8

        'Array of pocket size controls for combos ie: 1-8 btn rage above
        cmbPocketWidth(1) = ElraDor.frmPants.cmbPktWidth1
        ' Width and height are assigned in pairs using the same index as cmbPocket. For example,
        ' slot 3 links cmbPocket(3) to cmbPocketWidth(3) and cmbPocketHeight(3), which come from
        ' the form's cmbPktWidth3 and cmbPktHeight3.
        cmbPocketHeight(1) = ElraDor.frmPants.cmbPktHeight1
        cmbPocketWidth(2) = ElraDor.frmPants.cmbPktWidth2
        cmbPocketHeight(2) = ElraDor.frmPants.cmbPktHeight2
        cmbPocketWidth(3) = ElraDor.frmPants.cmbPktWidth3
        cmbPocketHeight(3) = ElraDor.frmPants.cmbPktHeight3
        cmbPocketWidth(4) = ElraDor.frmPants.cmbPktWidth4
        cmbPocketHeight(4) = ElraDor.frmPants.cmbPktHeight4
        cmbPocketWidth(5) = ElraDor.frmPants.cmbPktWidth5
        cmbPocketHeight(5) = ElraDor.frmPants.cmbPktHeight5
        cmbPocketWidth(6) = ElraDor.frmPants.cmbPktWidth6
        cmbPocketHeight(6) = ElraDor.frmPants.cmbPktHeight6
        cmbPocketWidth(7) = ElraDor.frmPants.cmbPktWidth7
        cmbPocketHeight(7) = ElraDor.frmPants.cmbPktHeight7
        cmbPocketWidth(8) = ElraDor.frmPants.cmbPktWidth8
        cmbPocketHeight(8) = ElraDor.frmPants.cmbPktHeight8

        ' Spinners Toolbar
        seBPantUpDown = ElraDor.frmPants.seBPantUpDown
        ' Each side gets one vertical and one horizontal spinner. The field names keep the form's
        ' names, so the B and F pairs map one-to-one onto the form's controls.
        seBPantLeftRight = ElraDor.frmPants.seBPantLeftRight
        seFPantUpDown = ElraDor.frmPants.seFPantUpDown
        seFPantLeftRight = ElraDor.frmPants.seFPantLeftRight

        'Reset Style Buttons
        btnFPantReset = ElraDor.frmPants.btnFPantReset
        ' After this last assignment, every module field and every array slot assigned above
        ' points at a control on the current frmPants.
        btnBPantReset = ElraDor.frmPants.btnBPantReset

    End Sub
End Module
