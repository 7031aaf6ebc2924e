' Holds assembly-wide references to controls that live on the program's forms and user controls,
' so other code can reach a control through one shared name instead of through the form that hosts
' it. Every field starts as Nothing and only becomes usable after something assigns it; the
' loaders at the end fill lstStyles, rtfEdit, ctrlPrintLink and ctrlPrintSys from frmStyleName,
' frmGuideSheet and frmReport. The guide sheet and report loaders write the same three fields, so
' whichever ran last decides which form's editor and printing objects the rest of the program
' works with. Arrays are declared by upper bound, so each holds one more slot than the number in
' parentheses.
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraNavBar
Imports System.ComponentModel
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Win32
Imports ElraDor.E_Enums

Partial Module modControlArrays

    '***************************************************
    '   LOAD CONTROL ARRAYS
    '***************************************************
    Friend ctrlPrintSys As PrintingSystem

    ''' <summary>
    ''' Set together with ctrlPrintSys by LoadGuideSheetControlArrays and by
    ''' LoadReportControlArrays, so after either call the link and the printing system come from the
    ''' same form.
    ''' </summary>
    Friend ctrlPrintLink As PrintableComponentLink

    '***************************************************
    '   CONTROL ARRAYS ON FORM
    '***************************************************

    Friend picPhoto(5) As PictureBox

    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so picMeasPhoto(3) has four slots, indices 0 to 3,
    ''' and picPhoto(5) above has six, indices 0 to 5; slot 0 is a real slot and stays Nothing
    ''' unless it is assigned.
    ''' </summary>
    Friend picMeasPhoto(3) As PictureBox

    ''' <summary>
    ''' Single-control fields like these are Nothing until assigned, and reading a member through
    ''' one before then raises a NullReferenceException.
    ''' </summary>
    Friend galleryStyle As GalleryControl
    Friend galleryOptions1 As GalleryControl
    Friend galleryOptions2 As GalleryControl
    Friend galleryOptions3 As GalleryControl

    ''' <summary>
    ''' The frame, its two pages and the three bar buttons sit side by side here, so code using this
    ''' module can reach all of them without a reference to the hosting form.
    ''' </summary>
    Friend navFrame As NavigationFrame
    Friend navPage1 As NavigationPage
    Friend navPage2 As NavigationPage
    Friend navNext As BarButtonItem
    Friend navBack As BarButtonItem
    Friend navDraft As BarButtonItem

    ''' <summary>
    ''' rtfEdit is shared by the guide sheet and report loaders and points at whichever form's
    ''' RichEditControl was loaded last, so code that edits or prints it after switching forms must
    ''' call the matching loader first.
    ''' </summary>
    Friend rtfEdit As RichEditControl
    ''' <summary>
    ''' These three are standard Windows Forms RichTextBox controls, not the DevExpress
    ''' RichEditControl used by rtfEdit, so they offer the Rtf and Text members rather than the
    ''' DevExpress document API.
    ''' </summary>
    Friend rtfSummary As RichTextBox
    Friend rtfDefaults As RichTextBox
    Friend rtfNotes As RichTextBox

    Friend seBArmLeftRight As SpinEdit
    Friend seBArmUpDown As SpinEdit
    Friend seFArmLeftRight As SpinEdit
    Friend seFArmUpDown As SpinEdit
    Friend btnFArmReset As SimpleButton
    Friend btnBArmReset As SimpleButton
    Friend seBNeckLeftRight As SpinEdit
    Friend seBNeckUpDown As SpinEdit
    Friend seFNeckLeftRight As SpinEdit
    Friend seFNeckUpDown As SpinEdit
    Friend btnFNeckReset As SimpleButton
    Friend btnBNeckReset As SimpleButton

    Friend CADAll As CADEngine.NET.CADControl
    Friend CADTorso As CADEngine.NET.CADControl
    Friend CADCollar As CADEngine.NET.CADControl
    Friend CADSleeve As CADEngine.NET.CADControl
    Friend CADLower As CADEngine.NET.CADControl
    Friend CADPocket As CADEngine.NET.CADControl
    Friend CADFacing As CADEngine.NET.CADControl

    Friend lblSave As Label

    ''' <summary>
    ''' Despite its prefix, lblCapEase is typed as a FocusedTextBox, the same type as the txtMeasure
    ''' array, not a Label.
    ''' </summary>
    Friend lblCapEase As FocusedTextBox.FocusedTextBox
    Friend webChartSummary As WebBrowser
    Friend tvContents As TreeView
    Friend tvIndex As TreeView
    Friend tvSettings As TreeView
    Friend tvArticles As TreeView
    Friend tvVideos As TreeView
    Friend tvClasses As TreeView
    Friend tvStyles As TreeView
    Friend tvGlossary As TreeView

    '***************************************************
    '   CONTROL ARRAYS ON USERCONTROLS
    '***************************************************

    '**************************
    '   LOOK
    '**************************

    Friend lstStyles As ImageListBoxControl
    ''' <summary>
    ''' Each style list is a DevExpress ImageListBoxControl, so an entry can show an image beside
    ''' its text.
    ''' </summary>
    Friend lstSkirtStyles As ImageListBoxControl
    Friend lstFNeckStyles As ImageListBoxControl
    Friend lstBNeckStyles As ImageListBoxControl
    Friend lstCollarStyles As ImageListBoxControl
    Friend lstSleeveStyles As ImageListBoxControl
    Friend lstSleeveCuffStyles As ImageListBoxControl
    Friend lstSleeveTreatments As ImageListBoxControl
    Friend lstFrontDarts As ImageListBoxControl
    Friend lstBackDarts As ImageListBoxControl

    '**************************
    '   CHARTS - MEASUREMENTS
    '**************************
    Friend navbarGarments As NavBarControl

    Friend cmbBraSize As ComboBoxEdit
    Friend cmbCrotchWidth As ComboBoxEdit
    Friend chkSeatedFigure As CheckEdit

    '**************************
    '   DESIGN
    '**************************

    Friend cmbLayouts As ComboBoxEdit

    Friend cmbFNeckDepth As ComboBoxEdit
    Friend cmbBNeckDepth As ComboBoxEdit
    Friend cmbNeckPoint As ComboBoxEdit
    Friend cmbNeckWidth As ComboBoxEdit

    Friend cmbButton As ComboBoxEdit

    Friend cmbShoulderDartPos As ComboBoxEdit
    Friend cmbFUDartLength As ComboBoxEdit
    Friend cmbBUDartLength As ComboBoxEdit
    Friend cmbBTorsoDartPosition As ComboBoxEdit

    Friend cmbSideArmPoint As ComboBoxEdit
    Friend cmbSideWaistPoint As ComboBoxEdit
    Friend cmbSideHipPoint As ComboBoxEdit

    Friend cmbShoulderLength As ComboBoxEdit
    Friend cmbShoulderPoint As ComboBoxEdit
    Friend cmbArmhole As ComboBoxEdit

    Friend cmbTummyAdj As ComboBoxEdit
    Friend cmbShoulderHeight As ComboBoxEdit
    Friend cmbDartOverride As ComboBoxEdit
    Friend cmbTrainLength As ComboBoxEdit

    Friend cmbShldBustPt As ComboBoxEdit
    Friend cmbBustPt As ComboBoxEdit

    Friend cmbFYokeDepth As ComboBoxEdit
    Friend cmbBYokeDepth As ComboBoxEdit
    Friend cmbCfWaistDepth As ComboBoxEdit
    Friend cmbCbWaistDepth As ComboBoxEdit
    Friend cmbBlousing As ComboBoxEdit

    Friend cmbRaiseWaistline As ComboBoxEdit
    Friend cmbKickPleat As ComboBoxEdit
    Friend cmbBeltWidth As ComboBoxEdit

    Friend cmbSleeveHemCir As ComboBoxEdit
    Friend cmbSleeveCuffWidth As ComboBoxEdit
    Friend cmbSleeveCuffLength As ComboBoxEdit
    Friend cmbSleeveCapHeight As ComboBoxEdit
    Friend cmbSleeveLength As ComboBoxEdit
    Friend cmbSleeveHemWidth As ComboBoxEdit
    Friend cmbSleeveGathers As ComboBoxEdit
    Friend cmbSleeveFlare As ComboBoxEdit
    Friend cmbSleeveElbowCir As ComboBoxEdit
    Friend cmbSleeveElbowDepth As ComboBoxEdit
    Friend cmbSleevePleatWidth As ComboBoxEdit

    Friend cmbCollar As ComboBoxEdit
    Friend cmbCollarBandWidth As ComboBoxEdit
    Friend cmbCollarBandHeight As ComboBoxEdit
    Friend cmbCollarPoints As ComboBoxEdit
    Friend cmbCollarSpread As ComboBoxEdit
    Friend cmbNotchWidth As ComboBoxEdit
    Friend cmbNotchDepth As ComboBoxEdit

    Friend cmbCfExtension As ComboBoxEdit
    Friend cmbCbExtension As ComboBoxEdit
    Friend cmbFlareDepth As ComboBoxEdit

    Friend cmbYokeGathers As ComboBoxEdit
    Friend cmbSkirtGathers As ComboBoxEdit
    Friend cmbFHemDepth As ComboBoxEdit

    Friend cmbChestEase As ComboBoxEdit
    Friend cmbSheathLength As ComboBoxEdit

    Friend chkFYoke As CheckEdit
    Friend chkBYoke As CheckEdit
    Friend chkDetachableSleeve As CheckEdit
    Friend chkSleeveGusset As CheckEdit
    Friend chkKneePleat As CheckEdit
    Friend chkShoulderPlacket As CheckEdit

    Friend chkCfBoxPleat As CheckEdit
    Friend chkCbBoxPleat As CheckEdit
    Friend chkSfBoxPleat As CheckEdit
    Friend chkFKickPleat As CheckEdit
    Friend chkBKickPleat As CheckEdit
    Friend chkBeltFront As CheckEdit
    Friend chkBeltBack As CheckEdit

    Friend DcmbSheathBlouseLen As ComboBoxEdit
    Friend DcmbSheathMiniLen As ComboBoxEdit
    Friend DcmbSheathKneeLen As ComboBoxEdit
    Friend DcmbSheathMidiLen As ComboBoxEdit
    Friend DcmbSheathMaxiLen As ComboBoxEdit
    Friend DcmbSheathFloorLen As ComboBoxEdit

    Friend DcmbSleeveShortLen As ComboBoxEdit
    Friend DcmbSleeveThreeQtrLen As ComboBoxEdit
    Friend DcmbSleeveElbowLen As ComboBoxEdit
    Friend DcmbSleeveWristLen As ComboBoxEdit

    Friend DcmbSleeveShortHem As ComboBoxEdit
    Friend DcmbSleeveThreeQtrHem As ComboBoxEdit
    Friend DcmbSleeveElbowHem As ComboBoxEdit
    Friend DcmbSleeveWristHem As ComboBoxEdit

    Friend DcmbSkirtMiniLen As ComboBoxEdit
    Friend DcmbSkirtKneeLen As ComboBoxEdit
    Friend DcmbSkirtMidiLen As ComboBoxEdit
    Friend DcmbSkirtMaxiLen As ComboBoxEdit
    Friend DcmbSkirtFloorLen As ComboBoxEdit

    Friend DcmbPantShortsLen As ComboBoxEdit
    Friend DcmbPantBermudaLen As ComboBoxEdit
    Friend DcmbPantKneeLen As ComboBoxEdit
    Friend DcmbPantCapriLen As ComboBoxEdit
    Friend DcmbPantAnkleLen As ComboBoxEdit

    Friend DcmbPantShortsHem As ComboBoxEdit
    Friend DcmbPantBermudaHem As ComboBoxEdit
    Friend DcmbPantKneeHem As ComboBoxEdit
    Friend DcmbPantCapriHem As ComboBoxEdit
    Friend DcmbPantAnkleHem As ComboBoxEdit

    Friend cmbShellSleeveLength As ComboBoxEdit
    Friend cmbShellSleeveHemCir As ComboBoxEdit
    Friend cmbShellKneeDepth As ComboBoxEdit
    Friend cmbShellKneeWidth As ComboBoxEdit
    Friend cmbShellPantLength As ComboBoxEdit
    Friend cmbShellPantHemCir As ComboBoxEdit
    Friend cmbShellLength As ComboBoxEdit

    Friend chkZeroEase As CheckEdit
    Friend chkRuching As CheckEdit
    Friend chkCollarBand As CheckEdit
    Friend chkFWaistPleats As CheckEdit
    Friend chkBWaistPleats As CheckEdit

    '**************************
    '   CAPES
    '**************************

    Friend txtMeasure(16) As FocusedTextBox.FocusedTextBox

    Friend cmdCapReset As SimpleButton
    Friend cmdCapUp As SimpleButton
    Friend cmdCapDown As SimpleButton

    Friend cmbALength As ComboBoxEdit
    Friend cmbAWidth As ComboBoxEdit
    Friend cmbADepth As ComboBoxEdit
    Friend cmbAHeight As ComboBoxEdit
    Friend cmbADiameter As ComboBoxEdit
    Friend cmbACircum As ComboBoxEdit

    Friend cmbOpenHeight As ComboBoxEdit
    Friend cmbOpenWidth As ComboBoxEdit

    '**************************
    '   POCKETS
    '**************************

    Friend cmbPocket(10) As ComboBoxEdit
    ''' <summary>
    ''' cmbPocket, cmbPocketWidth and cmbPocketHeight share the upper bound 10, so any index from 0
    ''' to 10 is valid in all three and each holds eleven slots.
    ''' </summary>
    Friend cmbPocketWidth(10) As ComboBoxEdit
    Friend cmbPocketHeight(10) As ComboBoxEdit

    '***************************************************
    '   DESIGN CONTROL BUTTON ARRAYS
    '***************************************************

    Friend DSheathLengthBtns(6) As CheckEdit

    ''' <summary>
    ''' DSleeveLengthBtns(4) has five slots, indices 0 to 4, while four sleeve length combos are
    ''' declared above; likewise DSheathLengthBtns has seven slots against six sheath length combos,
    ''' and the skirt and pant button arrays have six slots against five combos each.
    ''' </summary>
    Friend DSleeveLengthBtns(4) As CheckEdit

    Friend DSkirtLengthBtns(5) As CheckEdit

    Friend DPantLengthBtns(5) As CheckEdit

    Friend DFTorsoDartBtns(5) As CheckEdit
    Friend DBTorsoDartBtns(5) As CheckEdit
    Friend DFDartBtns(2) As CheckEdit
    Friend DBDartBtns(5) As CheckEdit
    Friend DCrotchCutBtns(4) As CheckEdit

    ''' <summary>
    ''' The closure arrays differ in size: UClosureBtns and LClosureBtns hold 21 slots each but
    ''' BClosureBtns only 11, so an index such as 15 that is valid for the U or L set raises
    ''' IndexOutOfRangeException on the B set.
    ''' </summary>
    Friend UClosureBtns(20) As CheckEdit
    Friend BClosureBtns(10) As CheckEdit
    Friend LClosureBtns(20) As CheckEdit

    ''' <summary>
    ''' UFDartBtns holds sixteen slots (0 to 15) and UBDartBtns eleven (0 to 10), so front and back
    ''' dart indices do not line up one to one past 10.
    ''' </summary>
    Friend UFDartBtns(15) As CheckEdit
    Friend UBDartBtns(10) As CheckEdit
    Friend UFYokeBtns(5) As CheckEdit

    'Blouse
    Friend YokeStyleBtns(4) As CheckEdit
    Friend YokeSeamBtns(5) As CheckEdit
    Friend HemSweepBtns(3) As CheckEdit

    'Pants
    Friend LDartBtns(4) As CheckEdit

    'Skirt
    Friend PanelStyleBtns(3) As CheckEdit
    Friend InsetPanelBtns(3) As CheckEdit

    Friend ULengthBtns(6) As CheckEdit
    Friend MidriffBtns(4) As CheckEdit

    Friend FWaistShapeBtns(3) As CheckEdit
    Friend BWaistShapeBtns(3) As CheckEdit

    Friend PeplumBtns(10) As CheckEdit

    '***************************************************
    '   JACKET PANEL CONTROL BUTTON ARRAYS
    '***************************************************

    Friend CbStyleBtns(2) As CheckEdit

    Friend LiningBtns(2) As CheckEdit
    Friend PantStyleBtns(12) As CheckEdit
    Friend PantLegStyleBtns(5) As CheckEdit
    Friend SkirtYokeBtns(7) As CheckEdit
    Friend SkirtFlounceBtns(5) As CheckEdit
    Friend InsetBtns(2) As CheckEdit

    Friend TierBtns(3) As CheckEdit
    Friend GoreBtns(4) As CheckEdit
    Friend WrapShapeBtns(6) As CheckEdit
    Friend WaistBtns(7) As CheckEdit
    Friend WaistFitBtns(3) As CheckEdit
    ''' <summary>
    ''' SkirtLengthBtns, SheathLengthBtns, PantLengthBtns, CrotchCutBtns and SleeveLengthBtns repeat
    ''' the bounds of their D-prefixed counterparts (5, 6, 5, 4 and 4) but are separate arrays, so
    ''' filling one set leaves the other set's slots Nothing.
    ''' </summary>
    Friend SkirtLengthBtns(5) As CheckEdit
    Friend JacketLengthBtns(6) As CheckEdit
    Friend SheathLengthBtns(6) As CheckEdit
    Friend PantLengthBtns(5) As CheckEdit
    Friend CrotchCutBtns(4) As CheckEdit

    Friend SleeveSeamBtns(7) As CheckEdit
    Friend SleeveHemShapeBtns(8) As CheckEdit
    Friend SleeveLengthBtns(4) As CheckEdit
    Friend SleeveGodetBtns(3) As CheckEdit
    Friend SleevePlacketBtns(3) As CheckEdit

    Friend CollarStyleBtns(3) As CheckEdit
    Friend CollarShawlNotchBtns(3) As CheckEdit
    Friend CollarRollBtns(4) As CheckEdit
    Friend LPockets(12) As CheckEdit
    ''' <summary>
    ''' FTorsoDartBtns and BTorsoDartBtns have the same six slots as DFTorsoDartBtns and
    ''' DBTorsoDartBtns but are distinct arrays with their own contents.
    ''' </summary>
    Friend FTorsoDartBtns(5) As CheckEdit
    Friend BTorsoDartBtns(5) As CheckEdit

    Friend HemBtns(11) As CheckEdit

    '***************************************************
    '   PANTS PANEL CONTROL BUTTON ARRAYS
    '***************************************************

    Friend PantHemBtns(15) As CheckEdit

    ''' <summary>
    ''' PantHemBtns above holds sixteen slots (0 to 15), more than HemBtns with twelve or
    ''' HemShapeBtns with eleven.
    ''' </summary>
    Friend HemShapeBtns(10) As CheckEdit
    Friend GodetStyleBtns(3) As CheckEdit
    Friend TrainStyleBtns(3) As CheckEdit
    Friend TrainHemBtns(3) As CheckEdit
    Friend TrainWaistBtns(3) As CheckEdit
    ''' <summary>
    ''' DWaistFitBtns matches WaistFitBtns in size, four slots each, yet is a separate array.
    ''' </summary>
    Friend DWaistFitBtns(3) As CheckEdit

    '***************************************************
    '   LOAD CONTROL ARRAYS
    '***************************************************

    '**************************************************************************
    '
    '   FUNCTION:       LoadStyleNameArrays
    '
    '   DESCRIPTION:    Load the references to the style name controls.
    '
    '**************************************************************************
    Friend Sub LoadStyleNameArrays()

        ' Only the reference is copied, so lstStyles and the form's list are the same control
        ' object and changes through either are seen by both; before this runs lstStyles is
        ' Nothing.
        lstStyles = frmStyleName.lstStyles

    End Sub

    ''' <summary>
    ''' Points rtfEdit and the printing pair at the guide sheet form's editor and printing
    ''' components, overwriting whatever LoadReportControlArrays last set, so editing or printing
    ''' through these fields afterward acts on the guide sheet.
    ''' </summary>
    Friend Sub LoadGuideSheetControlArrays()

        rtfEdit = frmGuideSheet.rtfEdit
        ' The link and the printing system are taken from the same form in consecutive steps;
        ' setting one without the other would leave ctrlPrintLink and ctrlPrintSys referring to
        ' different forms.
        ctrlPrintLink = frmGuideSheet.PrintableComponentLink1
        ctrlPrintSys = frmGuideSheet.PrintingSystem1

    End Sub

    ''' <summary>
    ''' Mirror of LoadGuideSheetControlArrays for the report form; calling the guide sheet loader
    ''' and then this one leaves rtfEdit pointing at frmReport.rtfEdit and the printing pair at
    ''' frmReport's components.
    ''' </summary>
    Friend Sub LoadReportControlArrays()

        ' The three assignments do not depend on one another, only on frmReport exposing rtfEdit,
        ' PrintableComponentLink1 and PrintingSystem1 at the time of the call.
        rtfEdit = frmReport.rtfEdit
        ctrlPrintLink = frmReport.PrintableComponentLink1
        ctrlPrintSys = frmReport.PrintingSystem1

    End Sub


End Module
