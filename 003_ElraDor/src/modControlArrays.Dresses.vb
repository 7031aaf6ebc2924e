' Gathers the controls of the dresses form into the module's shared variables and arrays, so other
' code can reach a dress control by a common name or by option number instead of through
' frmDresses directly. LoadDressControlArrays does all the work in one pass of plain assignments.
' Each assignment copies a reference from a member of frmDresses into a module variable or an
' array slot. The module variables and the form's members therefore point at the same control
' objects, and a change made through either one is seen by the other. The routine has to run
' before these variables or arrays are read, and again whenever frmDresses becomes a new instance,
' or the module keeps pointing at the old controls.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraNavBar

Partial Module modControlArrays

    ''' <summary>
    ''' Makes no decisions and returns nothing; its whole effect is the assignments below. Running
    ''' it twice simply overwrites each variable or slot with whatever frmDresses holds at that
    ''' moment. Every array it fills must already be sized for the highest index written to it. For
    ''' example, UClosureBtns needs an upper bound of at least 17 and UFDartBtns at least 15.
    ''' Otherwise the first out-of-range write throws IndexOutOfRangeException, and every assignment
    ''' after it is skipped.
    ''' </summary>
    Friend Sub LoadDressControlArrays()
        ' Module names mostly match the form member they take, but several do not.
        ' lstSleeveCuffStyles takes lstSleeveCuffs, picStyleFront takes picStylePicFront,
        ' cmbHemWidth takes cmbHem and chkDetachableSleeve takes chkDetachable. A search by the
        ' module name will not find these form controls, so when a form control is renamed, the
        ' right-hand side here is the one to match.
        lstMainStyles = frmDresses.lstMainStyles
        lstFNeckStyles = frmDresses.lstFNeckStyles
        lstBNeckStyles = frmDresses.lstBNeckStyles
        lstSleeveStyles = frmDresses.lstSleeveStyles
        lstSleeveCuffStyles = frmDresses.lstSleeveCuffs
        lstCollarStyles = frmDresses.lstCollarStyles
        lstSkirtStyles = frmDresses.lstSkirtStyles
        chkSort = frmDresses.chkSort
        tbHome = frmDresses.tbHome
        tbCharts = frmDresses.tbCharts
        tbDefaults = frmDresses.tbDefaults
        tbSave = frmDresses.tbSave
        tbPrint = frmDresses.tbPrint
        tbGuideSheet = frmDresses.tbGuideSheet
        tbSloper = frmDresses.tbSloper
        tbHelp = frmDresses.tbHelp
        tbZoomAll = frmDresses.tbZoomAll
        tbZoomWin = frmDresses.tbZoomWin
        tbFullScreen = frmDresses.tbFullScreen
        tbEase = frmDresses.tbEase
        tbDecimal = frmDresses.tbEase
        ' CAD1 to CAD3 and the two web variables are copied the same way, so anything done through
        ' them acts directly on the form's own instances.
        CAD1 = frmDresses.CAD1
        CAD2 = frmDresses.CAD2
        CAD3 = frmDresses.CAD3
        webSummary = frmDresses.webSummary
        webDimensions = frmDresses.webDimensions
        picStyleFront = frmDresses.picStylePicFront
        picStyleBack = frmDresses.picStylePicBack
        ' The long run of cmb assignments is one to one. The exceptions to the naming pattern here
        ' are cmbBTorsoDartPosition, which takes cmbBTorsoDartPos; cmbSleeveCapHeight, which takes
        ' cmbSleeveCap; and cmbSleeveElbowCir, which takes cmbSleeveElbow.
        cmbBraSize = frmDresses.cmbBraSize
        cmbFNeckDepth = frmDresses.cmbFNeckDepth
        cmbBNeckDepth = frmDresses.cmbBNeckDepth
        cmbNeckPoint = frmDresses.cmbNeckPoint
        cmbNeckWidth = frmDresses.cmbNeckWidth
        cmbButton = frmDresses.cmbButton
        cmbPleatWidth = frmDresses.cmbPleatWidth
        cmbShoulderDartPos = frmDresses.cmbShoulderDartPos
        cmbFLDartLength = frmDresses.cmbFLDartLength
        cmbBLDartLength = frmDresses.cmbBLDartLength
        cmbFUDartLength = frmDresses.cmbFUDartLength
        cmbBUDartLength = frmDresses.cmbBUDartLength
        cmbBTorsoDartPosition = frmDresses.cmbBTorsoDartPos
        cmbSideArmPoint = frmDresses.cmbSideArmPoint
        cmbSideWaistPoint = frmDresses.cmbSideWaistPoint
        cmbSideHipPoint = frmDresses.cmbSideHipPoint
        cmbStretch = frmDresses.cmbStretch
        cmbShoulderLength = frmDresses.cmbShoulderLength
        cmbShoulderPoint = frmDresses.cmbShoulderPoint
        cmbArmhole = frmDresses.cmbArmhole
        cmbShoulderHeight = frmDresses.cmbShoulderHeight
        cmbDartOverride = frmDresses.cmbDartOverride
        cmbShldBustPt = frmDresses.cmbShldBustPt
        cmbBustPt = frmDresses.cmbBustPt
        cmbFYokeDepth = frmDresses.cmbFYokeDepth
        cmbBYokeDepth = frmDresses.cmbBYokeDepth
        cmbCfWaistDepth = frmDresses.cmbCfWaistDepth
        cmbCbWaistDepth = frmDresses.cmbCbWaistDepth
        cmbLength = frmDresses.cmbLength
        cmbHipDepth = frmDresses.cmbHipDepth
        cmbLPocketHeight = frmDresses.cmbLPocketHeight
        cmbPktDepth = frmDresses.cmbPktDepth
        cmbPktOpen = frmDresses.cmbPktOpen
        cmbPktBag = frmDresses.cmbPktBag
        cmbSleeveHemCir = frmDresses.cmbSleeveHemCir
        cmbSleeveCuffWidth = frmDresses.cmbSleeveCuffWidth
        cmbSleeveCuffLength = frmDresses.cmbSleeveCuffLength
        cmbSleeveCapHeight = frmDresses.cmbSleeveCap
        cmbSleeveLength = frmDresses.cmbSleeveLength
        cmbSleeveHemWidth = frmDresses.cmbSleeveHemWidth
        cmbSleeveGathers = frmDresses.cmbSleeveGathers
        cmbSleeveFlare = frmDresses.cmbSleeveFlare
        cmbSleeveElbowCir = frmDresses.cmbSleeveElbow
        cmbSleeveElbowDepth = frmDresses.cmbSleeveElbowDepth
        cmbSleevePleatWidth = frmDresses.cmbSleevePleatWidth
        cmbCollar = frmDresses.cmbCollar
        cmbCollarBandWidth = frmDresses.cmbCollarBandWidth
        cmbCollarBandHeight = frmDresses.cmbCollarBandHeight
        cmbCollarPoints = frmDresses.cmbCollarPoints
        cmbCollarSpread = frmDresses.cmbCollarSpread
        cmbNotchWidth = frmDresses.cmbNotchWidth
        cmbNotchDepth = frmDresses.cmbNotchDepth
        cmbCfExtension = frmDresses.cmbCfExtension
        cmbCbExtension = frmDresses.cmbCbExtension
        cmbFlare = frmDresses.cmbFlare
        cmbFlareDepth = frmDresses.cmbFlareDepth
        cmbGodetHeight = frmDresses.cmbGodetHeight
        cmbGodetWidth = frmDresses.cmbGodetWidth
        cmbRuffleWidth = frmDresses.cmbRuffleWidth
        cmbRuffleGathers = frmDresses.cmbRuffleGathers
        cmbFHemDepth = frmDresses.cmbFHemDepth
        cmbSkirtGathers = frmDresses.cmbSkirtGathers
        cmbLYokeDepth = frmDresses.cmbLYokeDepth
        cmbKickPleat = frmDresses.cmbKickPleat
        cmbZipperType = frmDresses.cmbZipperType
        cmbBlousing = frmDresses.cmbBlousing
        cmbRaiseWaistline = frmDresses.cmbRaiseWaistline
        ' The pleat check boxes follow; chkSfBoxPleat is filled from frmDresses.chkSFPleat, whose
        ' name differs by more than case.
        chkCfBoxPleat = frmDresses.chkCfBoxPleat
        chkCbBoxPleat = frmDresses.chkCbBoxPleat
        chkFKickPleat = frmDresses.chkFKickPleat
        chkBKickPleat = frmDresses.chkBKickPleat
        chkSfBoxPleat = frmDresses.chkSFPleat
        cmbChestEase = frmDresses.cmbChestEase
        cmbWaistEase = frmDresses.cmbWaistEase
        cmbHipEase = frmDresses.cmbHipEase
        cmbSeams = frmDresses.cmbSeams
        cmbFacings = frmDresses.cmbFacings
        cmbHemWidth = frmDresses.cmbHem
        ' From here on the routine mostly fills arrays, and each slot number equals the numeric
        ' suffix of the form member. For example, optBodLength3 lands in ULengthBtns(3), so an
        ' index into an array names the same option as the suffix on the form. A new option added
        ' to the form needs both a new line here and room for its index in the array.
        ULengthBtns(0) = frmDresses.optBodLength0
        ULengthBtns(1) = frmDresses.optBodLength1
        ULengthBtns(2) = frmDresses.optBodLength2
        ULengthBtns(3) = frmDresses.optBodLength3
        ULengthBtns(4) = frmDresses.optBodLength4
        ' SkirtYokeBtns and most arrays after it start at 1, so this routine never writes their
        ' slot 0. The arrays that start at 0 are ULengthBtns, UClosureBtns, BClosureBtns,
        ' UFDartBtns, UBDartBtns, SleevePlacketBtns, LPockets, FTorsoDartBtns, BTorsoDartBtns,
        ' HemBtns, PanelStyleBtns and TrainStyleBtns. A loop over a 1-based array that starts at
        ' index 0 reaches a slot this method never sets.
        SkirtYokeBtns(1) = frmDresses.optSkirtYoke1
        SkirtYokeBtns(2) = frmDresses.optSkirtYoke2
        SkirtYokeBtns(3) = frmDresses.optSkirtYoke3
        SkirtYokeBtns(4) = frmDresses.optSkirtYoke4
        SkirtYokeBtns(5) = frmDresses.optSkirtYoke5
        SkirtYokeBtns(6) = frmDresses.optSkirtYoke6
        SkirtYokeBtns(7) = frmDresses.optSkirtYoke7
        SkirtFlounceBtns(1) = frmDresses.optFlounce1
        SkirtFlounceBtns(2) = frmDresses.optFlounce2
        SkirtFlounceBtns(3) = frmDresses.optFlounce3
        SkirtFlounceBtns(4) = frmDresses.optFlounce4
        SkirtFlounceBtns(5) = frmDresses.optFlounce5
        InsetBtns(1) = frmDresses.optInsetPleats1
        InsetBtns(2) = frmDresses.optInsetPleats2
        TierBtns(1) = frmDresses.optTiers1
        TierBtns(2) = frmDresses.optTiers2
        TierBtns(3) = frmDresses.optTiers3
        GoreBtns(1) = frmDresses.optGores1
        GoreBtns(2) = frmDresses.optGores2
        WrapShapeBtns(1) = frmDresses.optWrapShape1
        WrapShapeBtns(2) = frmDresses.optWrapShape2
        WrapShapeBtns(3) = frmDresses.optWrapShape3
        WrapShapeBtns(4) = frmDresses.optWrapShape4
        WrapShapeBtns(5) = frmDresses.optWrapShape5
        WrapShapeBtns(6) = frmDresses.optWrapShape6
        SkirtLengthBtns(1) = frmDresses.optSkirtLength1
        SkirtLengthBtns(2) = frmDresses.optSkirtLength2
        SkirtLengthBtns(3) = frmDresses.optSkirtLength3
        SkirtLengthBtns(4) = frmDresses.optSkirtLength4
        SkirtLengthBtns(5) = frmDresses.optSkirtLength5
        ' UClosureBtns is filled sparsely: slots 0 to 6, then 8, 15 and 17. Slots 7, 9 to 14 and
        ' 16 are left as they were, so code walking the whole array has to allow for entries this
        ' routine does not set.
        UClosureBtns(0) = frmDresses.optClosure0
        UClosureBtns(1) = frmDresses.optClosure1
        UClosureBtns(2) = frmDresses.optClosure2
        UClosureBtns(3) = frmDresses.optClosure3
        UClosureBtns(4) = frmDresses.optClosure4
        UClosureBtns(5) = frmDresses.optClosure5
        UClosureBtns(6) = frmDresses.optClosure6
        UClosureBtns(8) = frmDresses.optClosure8
        UClosureBtns(15) = frmDresses.optClosure15
        UClosureBtns(17) = frmDresses.optClosure17
        BClosureBtns(0) = frmDresses.optBClosure0
        BClosureBtns(1) = frmDresses.optBClosure1
        BClosureBtns(2) = frmDresses.optBClosure2
        BClosureBtns(3) = frmDresses.optBClosure3
        BClosureBtns(4) = frmDresses.optBClosure4
        ' UFDartBtns takes sixteen options, optFDarts0 to optFDarts15, which is the longest
        ' contiguous run in this routine, so its upper bound must be at least 15.
        UFDartBtns(0) = frmDresses.optFDarts0
        UFDartBtns(1) = frmDresses.optFDarts1
        UFDartBtns(2) = frmDresses.optFDarts2
        UFDartBtns(3) = frmDresses.optFDarts3
        UFDartBtns(4) = frmDresses.optFDarts4
        UFDartBtns(5) = frmDresses.optFDarts5
        UFDartBtns(6) = frmDresses.optFDarts6
        UFDartBtns(7) = frmDresses.optFDarts7
        UFDartBtns(8) = frmDresses.optFDarts8
        UFDartBtns(9) = frmDresses.optFDarts9
        UFDartBtns(10) = frmDresses.optFDarts10
        UFDartBtns(11) = frmDresses.optFDarts11
        UFDartBtns(12) = frmDresses.optFDarts12
        UFDartBtns(13) = frmDresses.optFDarts13
        UFDartBtns(14) = frmDresses.optFDarts14
        UFDartBtns(15) = frmDresses.optFDarts15
        ' The back array holds only slots 0 to 4, five options against sixteen in UFDartBtns. An
        ' index shared between the two arrays is therefore filled on both sides only up to 4.
        UBDartBtns(0) = frmDresses.optBDarts0
        UBDartBtns(1) = frmDresses.optBDarts1
        UBDartBtns(2) = frmDresses.optBDarts2
        UBDartBtns(3) = frmDresses.optBDarts3
        UBDartBtns(4) = frmDresses.optBDarts4
        HemSweepBtns(1) = frmDresses.optHemSweep1
        HemSweepBtns(2) = frmDresses.optHemSweep2
        HemSweepBtns(3) = frmDresses.optHemSweep3
        CollarStyleBtns(1) = frmDresses.optCollarLine1
        CollarStyleBtns(2) = frmDresses.optCollarLine2
        CollarStyleBtns(3) = frmDresses.optCollarLine3
        CollarShawlNotchBtns(1) = frmDresses.optShawlNotchType1
        CollarShawlNotchBtns(2) = frmDresses.optShawlNotchType2
        CollarShawlNotchBtns(3) = frmDresses.optShawlNotchType3
        CollarRollBtns(1) = frmDresses.optRollType1
        CollarRollBtns(2) = frmDresses.optRollType2
        CollarRollBtns(3) = frmDresses.optRollType3
        CollarRollBtns(4) = frmDresses.optRollType4
        chkCollarBand = frmDresses.chkCollarBand
        ' The three cap buttons, and lblCapEase further down, are single variables rather than
        ' array slots, so they are reached by name only.
        cmdCapReset = frmDresses.cmdCapReset
        cmdCapDown = frmDresses.cmdCapDown
        cmdCapUp = frmDresses.cmdCapUp
        SleeveSeamBtns(1) = frmDresses.optUnderarmSeam1
        SleeveSeamBtns(2) = frmDresses.optUnderarmSeam2
        SleeveSeamBtns(3) = frmDresses.optUnderarmSeam3
        SleeveSeamBtns(4) = frmDresses.optUnderarmSeam4
        SleeveSeamBtns(5) = frmDresses.optUnderarmSeam5
        SleeveSeamBtns(6) = frmDresses.optUnderarmSeam6
        SleeveHemShapeBtns(1) = frmDresses.optSleeveHemShape1
        SleeveHemShapeBtns(2) = frmDresses.optSleeveHemShape2
        SleeveHemShapeBtns(3) = frmDresses.optSleeveHemShape3
        SleeveHemShapeBtns(4) = frmDresses.optSleeveHemShape4
        SleeveHemShapeBtns(5) = frmDresses.optSleeveHemShape5
        SleeveHemShapeBtns(6) = frmDresses.optSleeveHemShape6
        SleeveHemShapeBtns(7) = frmDresses.optSleeveHemShape7
        SleeveHemShapeBtns(8) = frmDresses.optSleeveHemShape8
        SleeveLengthBtns(1) = frmDresses.optSlvLength1
        SleeveLengthBtns(2) = frmDresses.optSlvLength2
        SleeveLengthBtns(3) = frmDresses.optSlvLength3
        SleeveLengthBtns(4) = frmDresses.optSlvLength4
        SleeveGodetBtns(1) = frmDresses.optSleeveGodet1
        SleeveGodetBtns(2) = frmDresses.optSleeveGodet2
        SleeveGodetBtns(3) = frmDresses.optSleeveGodet3
        ' SleevePlacketBtns starts at 0, while SleeveSeamBtns, SleeveHemShapeBtns,
        ' SleeveLengthBtns and SleeveGodetBtns start at 1. Index 0 is set here but not in those
        ' neighbouring sleeve arrays.
        SleevePlacketBtns(0) = frmDresses.optPlacket0
        SleevePlacketBtns(1) = frmDresses.optPlacket1
        SleevePlacketBtns(2) = frmDresses.optPlacket2
        chkSleeveGusset = frmDresses.chkSleeveGusset
        chkDetachableSleeve = frmDresses.chkDetachable
        chkShoulderPlacket = frmDresses.chkShoulderPlacket
        ' LPockets spans slots 0 to 10, eleven options, so its array needs an upper bound of at
        ' least 10.
        LPockets(0) = frmDresses.optLPocket0
        LPockets(1) = frmDresses.optLPocket1
        LPockets(2) = frmDresses.optLPocket2
        LPockets(3) = frmDresses.optLPocket3
        LPockets(4) = frmDresses.optLPocket4
        LPockets(5) = frmDresses.optLPocket5
        LPockets(6) = frmDresses.optLPocket6
        LPockets(7) = frmDresses.optLPocket7
        LPockets(8) = frmDresses.optLPocket8
        LPockets(9) = frmDresses.optLPocket9
        LPockets(10) = frmDresses.optLPocket10
        chkFWaistPleats = frmDresses.chkFWaistPleats
        chkBWaistPleats = frmDresses.chkBWaistPleats
        chkFYoke = frmDresses.chkFYoke
        chkBYoke = frmDresses.chkBYoke
        cmbYokeGathers = frmDresses.cmbYokeGathers
        YokeStyleBtns(1) = frmDresses.optYokeStyle1
        YokeStyleBtns(2) = frmDresses.optYokeStyle2
        YokeStyleBtns(3) = frmDresses.optYokeStyle3
        YokeStyleBtns(4) = frmDresses.optYokeStyle4
        YokeSeamBtns(1) = frmDresses.optYokeSeam1
        YokeSeamBtns(2) = frmDresses.optYokeSeam2
        YokeSeamBtns(3) = frmDresses.optYokeSeam3
        YokeSeamBtns(4) = frmDresses.optYokeSeam4
        YokeSeamBtns(5) = frmDresses.optYokeSeam5
        ' The front and back torso arrays each take slots 0 to 4 from matching form members, so
        ' the same index picks the same numbered option on both sides.
        FTorsoDartBtns(0) = frmDresses.optFTorsoDarts0
        FTorsoDartBtns(1) = frmDresses.optFTorsoDarts1
        FTorsoDartBtns(2) = frmDresses.optFTorsoDarts2
        FTorsoDartBtns(3) = frmDresses.optFTorsoDarts3
        FTorsoDartBtns(4) = frmDresses.optFTorsoDarts4
        BTorsoDartBtns(0) = frmDresses.optBTorsoDarts0
        BTorsoDartBtns(1) = frmDresses.optBTorsoDarts1
        BTorsoDartBtns(2) = frmDresses.optBTorsoDarts2
        BTorsoDartBtns(3) = frmDresses.optBTorsoDarts3
        BTorsoDartBtns(4) = frmDresses.optBTorsoDarts4
        ' HemBtns (slots 0 to 10) and HemShapeBtns (slots 1 to 9) are separate arrays with
        ' different ranges. A number valid in one, such as 0 or 10 for HemBtns, has no slot set in
        ' the other.
        HemBtns(0) = frmDresses.optHem0
        HemBtns(1) = frmDresses.optHem1
        HemBtns(2) = frmDresses.optHem2
        HemBtns(3) = frmDresses.optHem3
        HemBtns(4) = frmDresses.optHem4
        HemBtns(5) = frmDresses.optHem5
        HemBtns(6) = frmDresses.optHem6
        HemBtns(7) = frmDresses.optHem7
        HemBtns(8) = frmDresses.optHem8
        HemBtns(9) = frmDresses.optHem9
        HemBtns(10) = frmDresses.optHem10
        HemShapeBtns(1) = frmDresses.optHemShape1
        HemShapeBtns(2) = frmDresses.optHemShape2
        HemShapeBtns(3) = frmDresses.optHemShape3
        HemShapeBtns(4) = frmDresses.optHemShape4
        HemShapeBtns(5) = frmDresses.optHemShape5
        HemShapeBtns(6) = frmDresses.optHemShape6
        HemShapeBtns(7) = frmDresses.optHemShape7
        HemShapeBtns(8) = frmDresses.optHemShape8
        HemShapeBtns(9) = frmDresses.optHemShape9
        GodetStyleBtns(1) = frmDresses.optGodetStyle1
        GodetStyleBtns(2) = frmDresses.optGodetStyle2
        GodetStyleBtns(3) = frmDresses.optGodetStyle3
        MidriffBtns(1) = frmDresses.optMidriffStyle1
        MidriffBtns(2) = frmDresses.optMidriffStyle2
        MidriffBtns(3) = frmDresses.optMidriffStyle3
        MidriffBtns(4) = frmDresses.optMidriffStyle4
        WaistFitBtns(1) = frmDresses.optWaistFit1
        WaistFitBtns(2) = frmDresses.optWaistFit2
        WaistFitBtns(3) = frmDresses.optWaistFit3
        FWaistShapeBtns(1) = frmDresses.optFWaistStyle1
        FWaistShapeBtns(2) = frmDresses.optFWaistStyle2
        FWaistShapeBtns(3) = frmDresses.optFWaistStyle3
        BWaistShapeBtns(1) = frmDresses.optBWaistStyle1
        BWaistShapeBtns(2) = frmDresses.optBWaistStyle2
        BWaistShapeBtns(3) = frmDresses.optBWaistStyle3
        ' PanelStyleBtns and TrainStyleBtns are 0-based, while InsetPanelBtns, TrainWaistBtns and
        ' TrainHemBtns are 1-based. Each of the three train arrays gets exactly three filled
        ' slots.
        PanelStyleBtns(0) = frmDresses.optPanel0
        PanelStyleBtns(1) = frmDresses.optPanel1
        PanelStyleBtns(2) = frmDresses.optPanel2
        InsetPanelBtns(1) = frmDresses.optInset1
        InsetPanelBtns(2) = frmDresses.optInset2
        chkRuching = frmDresses.chkRuching
        TrainStyleBtns(0) = frmDresses.optTrain0
        TrainStyleBtns(1) = frmDresses.optTrain1
        TrainStyleBtns(2) = frmDresses.optTrain2
        TrainWaistBtns(1) = frmDresses.optTrainWaist1
        TrainWaistBtns(2) = frmDresses.optTrainWaist2
        TrainWaistBtns(3) = frmDresses.optTrainWaist3
        TrainHemBtns(1) = frmDresses.optTrainHem1
        TrainHemBtns(2) = frmDresses.optTrainHem2
        TrainHemBtns(3) = frmDresses.optTrainHem3
        cmbTrainLength = frmDresses.cmbTrainLength
        lblCapEase = frmDresses.lblCapEase
        ' cmbPocket is filled for slots 1 to 8, and cmbPocketWidth and cmbPocketHeight are then
        ' filled in pairs with the same numbers, so all three entries for pocket n share index n.
        ' For example, pocket 5 takes cmbPocket5, cmbPktWidth5 and cmbPktHeight5.
        cmbPocket(1) = frmDresses.cmbPocket1
        cmbPocket(2) = frmDresses.cmbPocket2
        cmbPocket(3) = frmDresses.cmbPocket3
        cmbPocket(4) = frmDresses.cmbPocket4
        cmbPocket(5) = frmDresses.cmbPocket5
        cmbPocket(6) = frmDresses.cmbPocket6
        cmbPocket(7) = frmDresses.cmbPocket7
        cmbPocket(8) = frmDresses.cmbPocket8
        ' The width and height arrays take the form's shorter cmbPktWidthN and cmbPktHeightN
        ' names. Adding a ninth pocket needs a line in all three arrays and room for index 9 in
        ' each.
        cmbPocketWidth(1) = frmDresses.cmbPktWidth1
        cmbPocketHeight(1) = frmDresses.cmbPktHeight1
        cmbPocketWidth(2) = frmDresses.cmbPktWidth2
        cmbPocketHeight(2) = frmDresses.cmbPktHeight2
        cmbPocketWidth(3) = frmDresses.cmbPktWidth3
        cmbPocketHeight(3) = frmDresses.cmbPktHeight3
        cmbPocketWidth(4) = frmDresses.cmbPktWidth4
        cmbPocketHeight(4) = frmDresses.cmbPktHeight4
        cmbPocketWidth(5) = frmDresses.cmbPktWidth5
        cmbPocketHeight(5) = frmDresses.cmbPktHeight5
        cmbPocketWidth(6) = frmDresses.cmbPktWidth6
        cmbPocketHeight(6) = frmDresses.cmbPktHeight6
        cmbPocketWidth(7) = frmDresses.cmbPktWidth7
        cmbPocketHeight(7) = frmDresses.cmbPktHeight7
        cmbPocketWidth(8) = frmDresses.cmbPktWidth8
        cmbPocketHeight(8) = frmDresses.cmbPktHeight8
        ' The Neck and Arm adjusters are plain variables, one per side and direction, so front and
        ' back are reached through separate names rather than an indexed array.
        seBNeckUpDown = frmDresses.seBNeckUpDown
        seBNeckLeftRight = frmDresses.seBNeckLeftRight
        seFNeckUpDown = frmDresses.seFNeckUpDown
        seFNeckLeftRight = frmDresses.seFNeckLeftRight
        btnFNeckReset = frmDresses.btnFNeckReset
        btnBNeckReset = frmDresses.btnBNeckReset
        seBArmUpDown = frmDresses.seBArmUpDown
        seBArmLeftRight = frmDresses.seBArmLeftRight
        seFArmUpDown = frmDresses.seFArmUpDown
        seFArmLeftRight = frmDresses.seFArmLeftRight
        ' These are the last assignments; if any earlier array write throws, these variables are
        ' never set.
        btnFArmReset = frmDresses.btnFArmReset
        btnBArmReset = frmDresses.btnBArmReset

    End Sub


End Module
