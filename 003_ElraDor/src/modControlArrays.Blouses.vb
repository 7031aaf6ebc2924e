' Copies references to the blouse form's controls into modControlArrays' shared variables and
' arrays, so other code can reach those controls through one set of names instead of through
' frmBlouses. LoadBlouseControlArrays is the only routine here and does nothing but straight
' assignments. They are grouped by form area: style lists, toolbar buttons, display surfaces,
' measurement selectors, indexed option groups, pocket selectors and sizer controls. It must run
' before any code reads these variables. Option Explicit On makes every assignment target a
' declared name, so a misspelled target is a compile error rather than a new implicit variable.
Option Explicit On
Imports System.Data.SqlServerCe
Imports FocusedTextBox.RichEdit
Imports System.Drawing.Printing
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.Office.Utils

Partial Module modControlArrays

#Region "  Blouse only CONTROL Arrays  "

    ''' <summary>
    ''' Runs in one pass with no branching or checks. Nothing is created or cloned: each target
    ''' receives the object frmBlouses exposes at the moment of the call, so setting Text, Checked
    ''' or Enabled through a variable changes the control on the form. If the form is later
    ''' replaced, the variables keep the earlier controls until this sub runs again.
    ''' </summary>
    Friend Sub LoadBlouseControlArrays()

        ' Load up control arrays used just in Blouse module
        lstMainStyles = frmBlouses.lstMainStyles
        lstFNeckStyles = frmBlouses.lstFNeckStyles
        lstBNeckStyles = frmBlouses.lstBNeckStyles
        lstSleeveStyles = frmBlouses.lstSleeveStyles
        ' The variable name and the form control name differ here (lstSleeveCuffStyles against
        ' lstSleeveCuffs), so searching for one name will not find the other.
        lstSleeveCuffStyles = frmBlouses.lstSleeveCuffs
        lstCollarStyles = frmBlouses.lstCollarStyles
        ' chkSort sits with the style lists because it is loaded alongside them; its own behaviour
        ' lives with whatever code reads the variable.
        chkSort = frmBlouses.chkSort

        ' The toolbar references follow. The assignments have no ordering dependency on one
        ' another, so entries can be added or moved anywhere inside the sub.
        tbHome = frmBlouses.tbHome
        tbCharts = frmBlouses.tbCharts
        tbDefaults = frmBlouses.tbDefaults
        tbSave = frmBlouses.tbSave
        tbPrint = frmBlouses.tbPrint
        tbGuideSheet = frmBlouses.tbGuideSheet
        tbSloper = frmBlouses.tbSloper
        tbHelp = frmBlouses.tbHelp
        tbZoomAll = frmBlouses.tbZoomAll
        tbZoomWin = frmBlouses.tbZoomWin
        tbFullScreen = frmBlouses.tbFullScreen
        tbEase = frmBlouses.tbEase
        tbDecimal = frmBlouses.tbEase

        ' end toolbuttons

        CAD1 = frmBlouses.CAD1
        ' CAD1 to CAD3 and the two web controls are single references, not arrays, so code using
        ' them needs no index.
        CAD2 = frmBlouses.CAD2
        CAD3 = frmBlouses.CAD3
        webSummary = frmBlouses.webSummary
        webDimensions = frmBlouses.webDimensions

        ' Region:  Main Styles
        picStyleFront = frmBlouses.picStylePicFront
        ' Front and back style pictures are separate variables rather than a two-slot array.
        picStyleBack = frmBlouses.picStylePicBack
        ' Region:  Shaping
        cmbBraSize = frmBlouses.cmbBraSize
        ' Region:  Neck
        cmbFNeckDepth = frmBlouses.cmbFNeckDepth
        ' Neck depth is split into front and back selectors, while neck point and width have one
        ' selector each.
        cmbBNeckDepth = frmBlouses.cmbBNeckDepth
        cmbNeckPoint = frmBlouses.cmbNeckPoint
        cmbNeckWidth = frmBlouses.cmbNeckWidth
        ' Region:  Continuous Lines
        cmbStretch = frmBlouses.cmbStretch
        cmbButton = frmBlouses.cmbButton
        ' Region:  Waistline
        cmbRaiseWaistline = frmBlouses.cmbRaiseWaistline
        cmbKickPleat = frmBlouses.cmbKickPleat
        cmbBeltWidth = frmBlouses.cmbBeltWidth
        ' Region:  Darts
        cmbShoulderDartPos = frmBlouses.cmbShoulderDartPos
        cmbFLDartLength = frmBlouses.cmbFLDartLength
        cmbBLDartLength = frmBlouses.cmbBLDartLength
        cmbFUDartLength = frmBlouses.cmbFUDartLength
        cmbBUDartLength = frmBlouses.cmbBUDartLength
        ' The target adds "ition" to the form's cmbBTorsoDartPos, another place where the two
        ' names do not match.
        cmbBTorsoDartPosition = frmBlouses.cmbBTorsoDartPos
        ' Region:  Upper Body
        cmbSideArmPoint = frmBlouses.cmbSideArmPoint
        cmbSideWaistPoint = frmBlouses.cmbSideWaistPoint
        cmbSideHipPoint = frmBlouses.cmbSideHipPoint
        cmbShoulderLength = frmBlouses.cmbShoulderLength
        cmbShoulderPoint = frmBlouses.cmbShoulderPoint
        cmbShoulderHeight = frmBlouses.cmbShoulderHeight
        cmbDartOverride = frmBlouses.cmbDartOverride
        cmbShldBustPt = frmBlouses.cmbShldBustPt
        cmbBustPt = frmBlouses.cmbBustPt
        ' Region:  Pleat
        cmbPleatWidth = frmBlouses.cmbPleatWidth
        ' Region:  Yokes
        cmbFYokeDepth = frmBlouses.cmbFYokeDepth
        cmbBYokeDepth = frmBlouses.cmbBYokeDepth
        ' Region:  Ease
        cmbArmhole = frmBlouses.cmbArmhole
        cmbTummyAdj = frmBlouses.cmbTummyAdj
        cmbLength = frmBlouses.cmbLength
        cmbHipDepth = frmBlouses.cmbHipDepth
        ' Region:  Closures
        cmbZipperType = frmBlouses.cmbZipperType
        ' Region:  Pockets
        cmbLPocketHeight = frmBlouses.cmbLPocketHeight
        cmbPktDepth = frmBlouses.cmbPktDepth
        cmbPktOpen = frmBlouses.cmbPktOpen
        cmbPktBag = frmBlouses.cmbPktBag
        ' Region:  Sleeves
        cmbSleeveHemCir = frmBlouses.cmbSleeveHemCir
        cmbSleeveCuffWidth = frmBlouses.cmbSleeveCuffWidth
        cmbSleeveCuffLength = frmBlouses.cmbSleeveCuffLength
        ' The variable cmbSleeveCapHeight points at the form's cmbSleeveCap; cmbSleeveElbowCir
        ' below likewise points at cmbSleeveElbow.
        cmbSleeveCapHeight = frmBlouses.cmbSleeveCap
        cmbSleeveLength = frmBlouses.cmbSleeveLength
        cmbSleeveHemWidth = frmBlouses.cmbSleeveHemWidth
        cmbSleeveGathers = frmBlouses.cmbSleeveGathers
        cmbSleeveFlare = frmBlouses.cmbSleeveFlare
        cmbSleeveElbowCir = frmBlouses.cmbSleeveElbow
        cmbSleeveElbowDepth = frmBlouses.cmbSleeveElbowDepth
        cmbSleevePleatWidth = frmBlouses.cmbSleevePleatWidth
        ' Region:  Collars
        cmbCollar = frmBlouses.cmbCollar
        cmbCollarBandWidth = frmBlouses.cmbCollarBandWidth
        cmbCollarBandHeight = frmBlouses.cmbCollarBandHeight
        cmbCollarPoints = frmBlouses.cmbCollarPoints
        cmbCollarSpread = frmBlouses.cmbCollarSpread
        cmbNotchWidth = frmBlouses.cmbNotchWidth
        cmbNotchDepth = frmBlouses.cmbNotchDepth
        cmbCfExtension = frmBlouses.cmbCfExtension
        cmbCbExtension = frmBlouses.cmbCbExtension
        ' Region:  Fullness
        chkCfBoxPleat = frmBlouses.chkCfBoxPleat
        chkCbBoxPleat = frmBlouses.chkCbBoxPleat
        chkFKickPleat = frmBlouses.chkFKickPleat
        chkBKickPleat = frmBlouses.chkBKickPleat
        ' chkSfBoxPleat receives the form's chkSFPleat, which is spelled differently.
        chkSfBoxPleat = frmBlouses.chkSFPleat
        cmbFlare = frmBlouses.cmbFlare
        cmbFlareDepth = frmBlouses.cmbFlareDepth
        cmbGodetHeight = frmBlouses.cmbGodetHeight
        cmbGodetWidth = frmBlouses.cmbGodetWidth
        cmbRuffleWidth = frmBlouses.cmbRuffleWidth
        cmbRuffleGathers = frmBlouses.cmbRuffleGathers
        cmbFHemDepth = frmBlouses.cmbFHemDepth
        cmbChestEase = frmBlouses.cmbChestEase
        cmbWaistEase = frmBlouses.cmbWaistEase
        cmbHipEase = frmBlouses.cmbHipEase
        ' Region:  Seams and Facings
        cmbSeams = frmBlouses.cmbSeams
        cmbFacings = frmBlouses.cmbFacings
        ' cmbHemWidth points at the form's cmbHem.
        cmbHemWidth = frmBlouses.cmbHem


        ' now individually
        UClosureBtns(0) = frmBlouses.optClosure0
        ' The indexed groups start here. Array slot numbers follow the digit in each control name,
        ' not a running count. For UClosureBtns, slots 0–6, 8, 15 and 17 are set, and slots 7,
        ' 9–14 and 16 are not touched by this sub. Any loop over the array has to allow for those
        ' slots keeping whatever value they held before.
        UClosureBtns(1) = frmBlouses.optClosure1
        UClosureBtns(2) = frmBlouses.optClosure2
        UClosureBtns(3) = frmBlouses.optClosure3
        UClosureBtns(4) = frmBlouses.optClosure4
        UClosureBtns(5) = frmBlouses.optClosure5
        UClosureBtns(6) = frmBlouses.optClosure6
        UClosureBtns(8) = frmBlouses.optClosure8
        UClosureBtns(15) = frmBlouses.optClosure15
        UClosureBtns(17) = frmBlouses.optClosure17

        ' BClosureBtns fills slots 0–4 without gaps.
        BClosureBtns(0) = frmBlouses.optBClosure0
        BClosureBtns(1) = frmBlouses.optBClosure1
        BClosureBtns(2) = frmBlouses.optBClosure2
        BClosureBtns(3) = frmBlouses.optBClosure3
        BClosureBtns(4) = frmBlouses.optBClosure4
        ' UFDartBtns fills all 16 slots from 0 to 15. That makes it the longest contiguous
        ' zero-based group here, while the back-dart group below stops at 4.
        UFDartBtns(0) = frmBlouses.optFDarts0
        UFDartBtns(1) = frmBlouses.optFDarts1
        UFDartBtns(2) = frmBlouses.optFDarts2
        UFDartBtns(3) = frmBlouses.optFDarts3
        UFDartBtns(4) = frmBlouses.optFDarts4
        UFDartBtns(5) = frmBlouses.optFDarts5
        UFDartBtns(6) = frmBlouses.optFDarts6
        UFDartBtns(7) = frmBlouses.optFDarts7
        UFDartBtns(8) = frmBlouses.optFDarts8
        UFDartBtns(9) = frmBlouses.optFDarts9
        UFDartBtns(10) = frmBlouses.optFDarts10
        UFDartBtns(11) = frmBlouses.optFDarts11
        UFDartBtns(12) = frmBlouses.optFDarts12
        UFDartBtns(13) = frmBlouses.optFDarts13
        UFDartBtns(14) = frmBlouses.optFDarts14
        UFDartBtns(15) = frmBlouses.optFDarts15
        UBDartBtns(0) = frmBlouses.optBDarts0
        UBDartBtns(1) = frmBlouses.optBDarts1
        UBDartBtns(2) = frmBlouses.optBDarts2
        UBDartBtns(3) = frmBlouses.optBDarts3
        UBDartBtns(4) = frmBlouses.optBDarts4
        ' This group and several after it start at slot 1, so slot 0 is never assigned by this
        ' sub. Code looping from 0 must skip it or expect its prior value.
        HemSweepBtns(1) = frmBlouses.optHemSweep1
        HemSweepBtns(2) = frmBlouses.optHemSweep2
        HemSweepBtns(3) = frmBlouses.optHemSweep3
        chkCollarBand = frmBlouses.chkCollarBand
        ' CollarStyleBtns, CollarShawlNotchBtns and CollarRollBtns all start at 1 and have 3, 3
        ' and 4 entries.
        CollarStyleBtns(1) = frmBlouses.optCollarLine1
        CollarStyleBtns(2) = frmBlouses.optCollarLine2
        CollarStyleBtns(3) = frmBlouses.optCollarLine3
        CollarShawlNotchBtns(1) = frmBlouses.optShawlNotchType1
        CollarShawlNotchBtns(2) = frmBlouses.optShawlNotchType2
        CollarShawlNotchBtns(3) = frmBlouses.optShawlNotchType3
        CollarRollBtns(1) = frmBlouses.optRollType1
        CollarRollBtns(2) = frmBlouses.optRollType2
        CollarRollBtns(3) = frmBlouses.optRollType3
        CollarRollBtns(4) = frmBlouses.optRollType4
        ' SleeveSeamBtns fills slots 1–6 and SleeveHemShapeBtns fills slots 1–8, both starting at
        ' 1.
        SleeveSeamBtns(1) = frmBlouses.optUnderarmSeam1
        SleeveSeamBtns(2) = frmBlouses.optUnderarmSeam2
        SleeveSeamBtns(3) = frmBlouses.optUnderarmSeam3
        SleeveSeamBtns(4) = frmBlouses.optUnderarmSeam4
        SleeveSeamBtns(5) = frmBlouses.optUnderarmSeam5
        SleeveSeamBtns(6) = frmBlouses.optUnderarmSeam6
        SleeveHemShapeBtns(1) = frmBlouses.optSleeveHemShape1
        SleeveHemShapeBtns(2) = frmBlouses.optSleeveHemShape2
        SleeveHemShapeBtns(3) = frmBlouses.optSleeveHemShape3
        SleeveHemShapeBtns(4) = frmBlouses.optSleeveHemShape4
        SleeveHemShapeBtns(5) = frmBlouses.optSleeveHemShape5
        SleeveHemShapeBtns(6) = frmBlouses.optSleeveHemShape6
        SleeveHemShapeBtns(7) = frmBlouses.optSleeveHemShape7
        SleeveHemShapeBtns(8) = frmBlouses.optSleeveHemShape8
        SleeveLengthBtns(1) = frmBlouses.optSlvLength1
        SleeveLengthBtns(2) = frmBlouses.optSlvLength2
        SleeveLengthBtns(3) = frmBlouses.optSlvLength3
        SleeveLengthBtns(4) = frmBlouses.optSlvLength4
        ' The three cap buttons are single references kept outside the sleeve arrays.
        cmdCapReset = frmBlouses.cmdCapReset
        cmdCapDown = frmBlouses.cmdCapDown
        cmdCapUp = frmBlouses.cmdCapUp
        ' SleeveGodetBtns fills slots 1–3, but SleevePlacketBtns below starts at 0, so the two
        ' sleeve groups use different base indexes.
        SleeveGodetBtns(1) = frmBlouses.optSleeveGodet1
        SleeveGodetBtns(2) = frmBlouses.optSleeveGodet2
        SleeveGodetBtns(3) = frmBlouses.optSleeveGodet3
        SleevePlacketBtns(0) = frmBlouses.optPlacket0
        SleevePlacketBtns(1) = frmBlouses.optPlacket1
        SleevePlacketBtns(2) = frmBlouses.optPlacket2
        chkSleeveGusset = frmBlouses.chkSleeveGusset
        ' chkDetachableSleeve receives the form's chkDetachable.
        chkDetachableSleeve = frmBlouses.chkDetachable
        chkShoulderPlacket = frmBlouses.chkShoulderPlacket
        ' LPockets fills slots 0–10, eleven entries in all.
        LPockets(0) = frmBlouses.optLPocket0
        LPockets(1) = frmBlouses.optLPocket1
        LPockets(2) = frmBlouses.optLPocket2
        LPockets(3) = frmBlouses.optLPocket3
        LPockets(4) = frmBlouses.optLPocket4
        LPockets(5) = frmBlouses.optLPocket5
        LPockets(6) = frmBlouses.optLPocket6
        LPockets(7) = frmBlouses.optLPocket7
        LPockets(8) = frmBlouses.optLPocket8
        LPockets(9) = frmBlouses.optLPocket9
        LPockets(10) = frmBlouses.optLPocket10
        chkFWaistPleats = frmBlouses.chkFWaistPleats
        chkBWaistPleats = frmBlouses.chkBWaistPleats
        ' PeplumBtns fills slots 1–10, so a selected index of 0 has no button here.
        PeplumBtns(1) = frmBlouses.optPeplum1
        PeplumBtns(2) = frmBlouses.optPeplum2
        PeplumBtns(3) = frmBlouses.optPeplum3
        PeplumBtns(4) = frmBlouses.optPeplum4
        PeplumBtns(5) = frmBlouses.optPeplum5
        PeplumBtns(6) = frmBlouses.optPeplum6
        PeplumBtns(7) = frmBlouses.optPeplum7
        PeplumBtns(8) = frmBlouses.optPeplum8
        PeplumBtns(9) = frmBlouses.optPeplum9
        PeplumBtns(10) = frmBlouses.optPeplum10
        chkBeltBack = frmBlouses.chkBeltBack
        chkBeltFront = frmBlouses.chkBeltFront
        chkFYoke = frmBlouses.chkFYoke
        chkBYoke = frmBlouses.chkBYoke
        cmbYokeGathers = frmBlouses.cmbYokeGathers
        ' YokeStyleBtns fills slots 1–4 and YokeSeamBtns fills slots 1–5. They pair with the
        ' chkFYoke, chkBYoke and cmbYokeGathers references just above.
        YokeStyleBtns(1) = frmBlouses.optYokeStyle1
        YokeStyleBtns(2) = frmBlouses.optYokeStyle2
        YokeStyleBtns(3) = frmBlouses.optYokeStyle3
        YokeStyleBtns(4) = frmBlouses.optYokeStyle4
        YokeSeamBtns(1) = frmBlouses.optYokeSeam1
        YokeSeamBtns(2) = frmBlouses.optYokeSeam2
        YokeSeamBtns(3) = frmBlouses.optYokeSeam3
        YokeSeamBtns(4) = frmBlouses.optYokeSeam4
        YokeSeamBtns(5) = frmBlouses.optYokeSeam5
        ' The front and back torso dart groups mirror each other with slots 0–4. An index valid
        ' for one is valid for the other.
        FTorsoDartBtns(0) = frmBlouses.optFTorsoDarts0
        FTorsoDartBtns(1) = frmBlouses.optFTorsoDarts1
        FTorsoDartBtns(2) = frmBlouses.optFTorsoDarts2
        FTorsoDartBtns(3) = frmBlouses.optFTorsoDarts3
        FTorsoDartBtns(4) = frmBlouses.optFTorsoDarts4
        BTorsoDartBtns(0) = frmBlouses.optBTorsoDarts0
        BTorsoDartBtns(1) = frmBlouses.optBTorsoDarts1
        BTorsoDartBtns(2) = frmBlouses.optBTorsoDarts2
        BTorsoDartBtns(3) = frmBlouses.optBTorsoDarts3
        BTorsoDartBtns(4) = frmBlouses.optBTorsoDarts4
        ' PanelStyleBtns starts at 0 but InsetPanelBtns starts at 1, so the same number can mean
        ' different slots in the two arrays.
        PanelStyleBtns(0) = frmBlouses.optPanel0
        PanelStyleBtns(1) = frmBlouses.optPanel1
        PanelStyleBtns(2) = frmBlouses.optPanel2
        InsetPanelBtns(1) = frmBlouses.optInset1
        InsetPanelBtns(2) = frmBlouses.optInset2
        chkRuching = frmBlouses.chkRuching
        ' CbStyleBtns fills only slots 1 and 2.
        CbStyleBtns(1) = frmBlouses.optCbBack1
        CbStyleBtns(2) = frmBlouses.optCbBack2
        ' HemBtns fills slots 0–10, while HemShapeBtns below fills slots 1–9. The two hem arrays
        ' do not share a range.
        HemBtns(0) = frmBlouses.optHem0
        HemBtns(1) = frmBlouses.optHem1
        HemBtns(2) = frmBlouses.optHem2
        HemBtns(3) = frmBlouses.optHem3
        HemBtns(4) = frmBlouses.optHem4
        HemBtns(5) = frmBlouses.optHem5
        HemBtns(6) = frmBlouses.optHem6
        HemBtns(7) = frmBlouses.optHem7
        HemBtns(8) = frmBlouses.optHem8
        HemBtns(9) = frmBlouses.optHem9
        HemBtns(10) = frmBlouses.optHem10
        HemShapeBtns(1) = frmBlouses.optHemShape1
        HemShapeBtns(2) = frmBlouses.optHemShape2
        HemShapeBtns(3) = frmBlouses.optHemShape3
        HemShapeBtns(4) = frmBlouses.optHemShape4
        HemShapeBtns(5) = frmBlouses.optHemShape5
        HemShapeBtns(6) = frmBlouses.optHemShape6
        HemShapeBtns(7) = frmBlouses.optHemShape7
        HemShapeBtns(8) = frmBlouses.optHemShape8
        HemShapeBtns(9) = frmBlouses.optHemShape9
        ' GodetStyleBtns, MidriffBtns and WaistFitBtns all start at 1, with 3, 4 and 3 entries.
        GodetStyleBtns(1) = frmBlouses.optGodetStyle1
        GodetStyleBtns(2) = frmBlouses.optGodetStyle2
        GodetStyleBtns(3) = frmBlouses.optGodetStyle3
        MidriffBtns(1) = frmBlouses.optMidriffStyle1
        MidriffBtns(2) = frmBlouses.optMidriffStyle2
        MidriffBtns(3) = frmBlouses.optMidriffStyle3
        MidriffBtns(4) = frmBlouses.optMidriffStyle4
        WaistFitBtns(1) = frmBlouses.optWaistFit1
        WaistFitBtns(2) = frmBlouses.optWaistFit2
        WaistFitBtns(3) = frmBlouses.optWaistFit3
        ' TrainStyleBtns starts at 0, while TrainWaistBtns and TrainHemBtns start at 1. For
        ' example, slot 0 exists only in the style group.
        TrainStyleBtns(0) = frmBlouses.optTrain0
        TrainStyleBtns(1) = frmBlouses.optTrain1
        TrainStyleBtns(2) = frmBlouses.optTrain2
        TrainWaistBtns(1) = frmBlouses.optTrainWaist1
        TrainWaistBtns(2) = frmBlouses.optTrainWaist2
        TrainWaistBtns(3) = frmBlouses.optTrainWaist3
        TrainHemBtns(1) = frmBlouses.optTrainHem1
        TrainHemBtns(2) = frmBlouses.optTrainHem2
        TrainHemBtns(3) = frmBlouses.optTrainHem3
        cmbTrainLength = frmBlouses.cmbTrainLength
        ' lblCapEase is loaded here, away from the cap buttons above, but the position has no
        ' effect because the assignments are independent.
        lblCapEase = frmBlouses.lblCapEase
        ' SheathLengthBtns fills slots 1–6.
        SheathLengthBtns(1) = frmBlouses.optSheathLength1
        SheathLengthBtns(2) = frmBlouses.optSheathLength2
        SheathLengthBtns(3) = frmBlouses.optSheathLength3
        SheathLengthBtns(4) = frmBlouses.optSheathLength4
        SheathLengthBtns(5) = frmBlouses.optSheathLength5
        SheathLengthBtns(6) = frmBlouses.optSheathLength6
        ' cmbPocket, cmbPocketWidth and cmbPocketHeight all use slots 1–8, matching the digit in
        ' the form control names. For example, cmbPocket(3), cmbPocketWidth(3) and
        ' cmbPocketHeight(3) take cmbPocket3, cmbPktWidth3 and cmbPktHeight3, so one index reaches
        ' all three selectors for the same pocket.
        cmbPocket(1) = frmBlouses.cmbPocket1
        cmbPocket(2) = frmBlouses.cmbPocket2
        cmbPocket(3) = frmBlouses.cmbPocket3
        cmbPocket(4) = frmBlouses.cmbPocket4
        cmbPocket(5) = frmBlouses.cmbPocket5
        cmbPocket(6) = frmBlouses.cmbPocket6
        cmbPocket(7) = frmBlouses.cmbPocket7
        cmbPocket(8) = frmBlouses.cmbPocket8
        ' Width and height are assigned in interleaved pairs per slot. When adding a slot, add
        ' both lines so the two arrays stay the same length.
        cmbPocketWidth(1) = frmBlouses.cmbPktWidth1
        cmbPocketHeight(1) = frmBlouses.cmbPktHeight1
        cmbPocketWidth(2) = frmBlouses.cmbPktWidth2
        cmbPocketHeight(2) = frmBlouses.cmbPktHeight2
        cmbPocketWidth(3) = frmBlouses.cmbPktWidth3
        cmbPocketHeight(3) = frmBlouses.cmbPktHeight3
        cmbPocketWidth(4) = frmBlouses.cmbPktWidth4
        cmbPocketHeight(4) = frmBlouses.cmbPktHeight4
        cmbPocketWidth(5) = frmBlouses.cmbPktWidth5
        cmbPocketHeight(5) = frmBlouses.cmbPktHeight5
        cmbPocketWidth(6) = frmBlouses.cmbPktWidth6
        cmbPocketHeight(6) = frmBlouses.cmbPktHeight6
        cmbPocketWidth(7) = frmBlouses.cmbPktWidth7
        cmbPocketHeight(7) = frmBlouses.cmbPktHeight7
        cmbPocketWidth(8) = frmBlouses.cmbPktWidth8
        cmbPocketHeight(8) = frmBlouses.cmbPktHeight8



        ' new WinForms sizers
        seBNeckUpDown = frmBlouses.seBNeckUpDown
        ' The neck sizers come as up-down and left-right pairs for back and front, four single
        ' references.
        seBNeckLeftRight = frmBlouses.seBNeckLeftRight
        seFNeckUpDown = frmBlouses.seFNeckUpDown
        seFNeckLeftRight = frmBlouses.seFNeckLeftRight

        ' Each neck side has its own reset button reference, separate from the sizers.
        btnFNeckReset = frmBlouses.btnFNeckReset
        btnBNeckReset = frmBlouses.btnBNeckReset

        ' The armhole sizers repeat the neck layout, a back pair and a front pair.
        seBArmUpDown = frmBlouses.seBArmUpDown
        seBArmLeftRight = frmBlouses.seBArmLeftRight
        seFArmUpDown = frmBlouses.seFArmUpDown
        seFArmLeftRight = frmBlouses.seFArmLeftRight

        ' The armhole reset buttons close the sub. Nothing after them depends on the order of any
        ' assignment above.
        btnFArmReset = frmBlouses.btnFArmReset
        btnBArmReset = frmBlouses.btnBArmReset

    End Sub

#End Region


End Module
