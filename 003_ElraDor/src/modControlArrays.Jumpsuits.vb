' Points the module's shared control variables and control arrays at the controls on the jumpsuit
' form. LoadJumpsuitControlArrays is one straight run of assignments with no branching. Each
' shared name receives a reference to one jumpsuit control, so later code that reads these names
' works on the jumpsuit form's controls. Until the routine runs, the names keep whatever they were
' given before, so it has to run before any code that expects them to refer to this form. Arrays
' are filled at fixed indexes; some start at 0, some start at 1, and a few leave gaps.
Partial Module modControlArrays

    ' ** Load some Control and Menu Arrays for controls on the Jumpsuit Form
    Friend Sub LoadJumpsuitControlArrays()

        ' Controls are reference objects, so each assignment shares the form's control instance
        ' rather than copying it. Setting a property through a module name changes what the form
        ' shows.
        lstMainStyles = frmJumpsuits.lstMainStyles
        lstFNeckStyles = frmJumpsuits.lstFNeckStyles
        lstBNeckStyles = frmJumpsuits.lstBNeckStyles
        lstSleeveStyles = frmJumpsuits.lstSleeveStyles
        ' The module name and the form's control name do not always match: lstSleeveCuffStyles
        ' takes lstSleeveCuffs. A rename on the form has to be carried into this line by hand, or
        ' the project no longer compiles.
        lstSleeveCuffStyles = frmJumpsuits.lstSleeveCuffs
        ' The style lists are plain names, not arrays. After this block, code using these six
        ' names sees the jumpsuit form's lists.
        lstCollarStyles = frmJumpsuits.lstCollarStyles

        chkSort = frmJumpsuits.chkSort

        ' * Toolbar buttons
        tbHome = frmJumpsuits.tbHome
        ' Toolbar buttons are held as separate module names rather than in an array, so each one
        ' has to be listed here on its own.
        tbCharts = frmJumpsuits.tbCharts
        tbDefaults = frmJumpsuits.tbDefaults
        tbSave = frmJumpsuits.tbSave
        tbPrint = frmJumpsuits.tbPrint
        tbGuideSheet = frmJumpsuits.tbGuideSheet
        tbSloper = frmJumpsuits.tbSloper
        tbHelp = frmJumpsuits.tbHelp
        tbZoomAll = frmJumpsuits.tbZoomAll
        tbZoomWin = frmJumpsuits.tbZoomWin
        tbFullScreen = frmJumpsuits.tbFullScreen
        tbEase = frmJumpsuits.tbEase
        tbDecimal = frmJumpsuits.tbEase

        ' load the cad array
        CAD1 = frmJumpsuits.CAD1
        ' The three CAD controls are kept under separate names, one per form control, not gathered
        ' into an array.
        CAD2 = frmJumpsuits.CAD2
        CAD3 = frmJumpsuits.CAD3

        ' * Reference controls on frmJumpsuits
        webSummary = frmJumpsuits.webSummary
        webDimensions = frmJumpsuits.webDimensions
        ' The picture names differ between the module and the form. picStyleFront takes
        ' picStylePicFront and picStyleBack takes picStylePicBack.
        picStyleFront = frmJumpsuits.picStylePicFront
        picStyleBack = frmJumpsuits.picStylePicBack

        ' * Bust Size Point
        cmbBraSize = frmJumpsuits.cmbBraSize

        ' ** Neck

        ' * Neck Depth
        cmbFNeckDepth = frmJumpsuits.cmbFNeckDepth
        ' Front and back neck depth have separate combo boxes, so each side can be read on its
        ' own.
        cmbBNeckDepth = frmJumpsuits.cmbBNeckDepth

        ' * Neck Point
        cmbNeckPoint = frmJumpsuits.cmbNeckPoint

        ' * Neck Width
        cmbNeckWidth = frmJumpsuits.cmbNeckWidth

        ' ** Placket
        cmbButton = frmJumpsuits.cmbButton

        ' ** Shoulder
        cmbShoulderDartPos = frmJumpsuits.cmbShoulderDartPos

        ' The four dart length combos cover front and back, each in an L and a U variant, and each
        ' gets its own module name.
        cmbFLDartLength = frmJumpsuits.cmbFLDartLength
        cmbBLDartLength = frmJumpsuits.cmbBLDartLength
        cmbFUDartLength = frmJumpsuits.cmbFUDartLength
        cmbBUDartLength = frmJumpsuits.cmbBUDartLength
        ' The back torso dart position name is longer in the module than on the form, where it is
        ' cmbBTorsoDartPos.
        cmbBTorsoDartPosition = frmJumpsuits.cmbBTorsoDartPos

        cmbSideArmPoint = frmJumpsuits.cmbSideArmPoint
        cmbSideWaistPoint = frmJumpsuits.cmbSideWaistPoint
        cmbSideHipPoint = frmJumpsuits.cmbSideHipPoint
        cmbStretch = frmJumpsuits.cmbStretch

        cmbShoulderLength = frmJumpsuits.cmbShoulderLength
        ' * Shoulder Point
        cmbShoulderPoint = frmJumpsuits.cmbShoulderPoint
        ' * Armhole
        cmbArmhole = frmJumpsuits.cmbArmhole
        ' * Shoulder Height
        cmbShoulderHeight = frmJumpsuits.cmbShoulderHeight
        ' Override, centre front and centre back extension, and shoulder-to-bust combos map one to
        ' one onto form controls of the same name.
        cmbDartOverride = frmJumpsuits.cmbDartOverride
        cmbCfExtension = frmJumpsuits.cmbCfExtension
        cmbCbExtension = frmJumpsuits.cmbCbExtension
        cmbShldBustPt = frmJumpsuits.cmbShldBustPt


        ' This group of body measurement combos runs down from bust point through yoke depths and
        ' length to hip depth and hip shape.
        cmbBustPt = frmJumpsuits.cmbBustPt
        cmbFYokeDepth = frmJumpsuits.cmbFYokeDepth
        cmbBYokeDepth = frmJumpsuits.cmbBYokeDepth
        cmbLength = frmJumpsuits.cmbLength
        cmbHipDepth = frmJumpsuits.cmbHipDepth
        cmbHipShape = frmJumpsuits.cmbHipShape
        ' * Knee Depth
        cmbKneeDepth = frmJumpsuits.cmbKneeDepth
        ' Knee width sits beside knee depth and keeps the same name on both sides.
        cmbKneeWidth = frmJumpsuits.cmbKneeWidth
        ' * Hem Circumference
        cmbHemCir = frmJumpsuits.cmbHemCir
        ' * Flare
        cmbPantFlare = frmJumpsuits.cmbFlare
        cmbPantHemMove = frmJumpsuits.cmbPantHemMove
        ' * Pocket Profile
        cmbLPocketHeight = frmJumpsuits.cmbLPocketHeight
        cmbPktDepth = frmJumpsuits.cmbPktDepth
        cmbPktOpen = frmJumpsuits.cmbPktOpen
        cmbPktBag = frmJumpsuits.cmbPktBag
        ' * Cuff
        cmbSleeveHemCir = frmJumpsuits.cmbSleeveHemCir
        cmbSleeveCuffWidth = frmJumpsuits.cmbSleeveCuffWidth
        cmbSleeveCuffLength = frmJumpsuits.cmbSleeveCuffLength
        ' cmbSleeveCapHeight takes the form's cmbSleeveCap, whose name is shorter than the module
        ' name.
        cmbSleeveCapHeight = frmJumpsuits.cmbSleeveCap

        ' * Length
        cmbSleeveLength = frmJumpsuits.cmbSleeveLength
        cmbSleeveHemWidth = frmJumpsuits.cmbSleeveHemWidth

        cmbSleeveGathers = frmJumpsuits.cmbSleeveGathers
        cmbSleeveFlare = frmJumpsuits.cmbSleeveFlare

        ' cmbSleeveElbowCir takes the form's cmbSleeveElbow. The elbow depth on the next line
        ' keeps the same name on both sides.
        cmbSleeveElbowCir = frmJumpsuits.cmbSleeveElbow
        cmbSleeveElbowDepth = frmJumpsuits.cmbSleeveElbowDepth

        ' * Pleat Width
        cmbSleevePleatWidth = frmJumpsuits.cmbSleevePleatWidth

        chkCollarBand = frmJumpsuits.chkCollarBand

        ' * Collar
        cmbCollar = frmJumpsuits.cmbCollar
        ' Collar band width and height, collar points and spread join the collar combo, apart from
        ' the band check box above.
        cmbCollarBandWidth = frmJumpsuits.cmbCollarBandWidth
        cmbCollarBandHeight = frmJumpsuits.cmbCollarBandHeight
        cmbCollarPoints = frmJumpsuits.cmbCollarPoints
        cmbCollarSpread = frmJumpsuits.cmbCollarSpread

        cmbNotchWidth = frmJumpsuits.cmbNotchWidth
        cmbNotchDepth = frmJumpsuits.cmbNotchDepth

        ' Front and back crotch extensions are separate combos, paired in the same way as the neck
        ' depths.
        cmbFCrotchExt = frmJumpsuits.cmbFCrotchExt
        cmbBCrotchExt = frmJumpsuits.cmbBCrotchExt

        cmbGodetHeight = frmJumpsuits.cmbGodetHeight
        cmbGodetWidth = frmJumpsuits.cmbGodetWidth
        ' cmbRuffleWidth takes the form's cmbFlounceWidth, so the module and form names for this
        ' width differ.
        cmbRuffleWidth = frmJumpsuits.cmbFlounceWidth
        cmbRuffleGathers = frmJumpsuits.cmbRuffleGathers

        cmbCuffWidth = frmJumpsuits.cmbCuffWidth
        cmbBlousing = frmJumpsuits.cmbBlousing
        cmbRaiseWaistline = frmJumpsuits.cmbRaiseWaistline
        cmbZipperType = frmJumpsuits.cmbZipperType
        ' The four ease combos follow the chest, waist, hip and crotch naming on both sides.
        cmbChestEase = frmJumpsuits.cmbChestEase
        cmbWaistEase = frmJumpsuits.cmbWaistEase
        cmbHipEase = frmJumpsuits.cmbHipEase
        cmbCrotchEase = frmJumpsuits.cmbCrotchEase
        cmbSeams = frmJumpsuits.cmbSeams
        cmbFacings = frmJumpsuits.cmbFacings

        ' cmbHemWidth takes the form's cmbHem.
        cmbHemWidth = frmJumpsuits.cmbHem

        ' * Pant Styles
        PantStyleBtns(1) = frmJumpsuits.optPStyle1
        ' Pant style buttons fill indexes 1 through 12, and index 0 is not set here. A loop over
        ' this array that starts at 0 meets whatever slot 0 already holds.
        PantStyleBtns(2) = frmJumpsuits.optPStyle2
        PantStyleBtns(3) = frmJumpsuits.optPStyle3
        PantStyleBtns(4) = frmJumpsuits.optPStyle4
        PantStyleBtns(5) = frmJumpsuits.optPStyle5
        PantStyleBtns(6) = frmJumpsuits.optPStyle6
        PantStyleBtns(7) = frmJumpsuits.optPStyle7
        PantStyleBtns(8) = frmJumpsuits.optPStyle8
        PantStyleBtns(9) = frmJumpsuits.optPStyle9
        PantStyleBtns(10) = frmJumpsuits.optPStyle10
        PantStyleBtns(11) = frmJumpsuits.optPStyle11
        PantStyleBtns(12) = frmJumpsuits.optPStyle12
        ' * Leg Cut Line
        PantLegStyleBtns(1) = frmJumpsuits.optLegCut1
        ' Leg cut buttons use indexes 1 through 5, matching the number at the end of each form
        ' control's name.
        PantLegStyleBtns(2) = frmJumpsuits.optLegCut2
        PantLegStyleBtns(3) = frmJumpsuits.optLegCut3
        PantLegStyleBtns(4) = frmJumpsuits.optLegCut4
        PantLegStyleBtns(5) = frmJumpsuits.optLegCut5

        ' * Bodice Length
        ULengthBtns(0) = frmJumpsuits.optBodLength0
        ' Bodice length buttons start at index 0, unlike the pant arrays above, so loops over this
        ' array have to begin at 0 to reach every button.
        ULengthBtns(1) = frmJumpsuits.optBodLength1
        ULengthBtns(2) = frmJumpsuits.optBodLength2
        ULengthBtns(3) = frmJumpsuits.optBodLength3
        ULengthBtns(4) = frmJumpsuits.optBodLength4
        ' ** Cut and Style
        ' * Blouse Closure
        UClosureBtns(0) = frmJumpsuits.optClosure0
        ' The closure array is sparse. It sets indexes 0 to 6, 8, 15 and 17, leaving 7, 9 to 14
        ' and 16 untouched. Each index equals the number in the form control's name, for example
        ' optClosure15 goes to slot 15.
        UClosureBtns(1) = frmJumpsuits.optClosure1
        UClosureBtns(2) = frmJumpsuits.optClosure2
        UClosureBtns(3) = frmJumpsuits.optClosure3
        UClosureBtns(4) = frmJumpsuits.optClosure4
        UClosureBtns(5) = frmJumpsuits.optClosure5
        UClosureBtns(6) = frmJumpsuits.optClosure6
        UClosureBtns(8) = frmJumpsuits.optClosure8
        UClosureBtns(15) = frmJumpsuits.optClosure15
        UClosureBtns(17) = frmJumpsuits.optClosure17
        ' BClosureBtns is a separate array from UClosureBtns, filled densely from 0 to 4.
        BClosureBtns(0) = frmJumpsuits.optBClosure0
        BClosureBtns(1) = frmJumpsuits.optBClosure1
        BClosureBtns(2) = frmJumpsuits.optBClosure2
        BClosureBtns(3) = frmJumpsuits.optBClosure3
        BClosureBtns(4) = frmJumpsuits.optBClosure4
        ' * Darts
        UFDartBtns(0) = frmJumpsuits.optFDarts0
        ' Front dart buttons fill all sixteen slots from 0 to 15. The back dart array that follows
        ' stops at 4.
        UFDartBtns(1) = frmJumpsuits.optFDarts1
        UFDartBtns(2) = frmJumpsuits.optFDarts2
        UFDartBtns(3) = frmJumpsuits.optFDarts3
        UFDartBtns(4) = frmJumpsuits.optFDarts4
        UFDartBtns(5) = frmJumpsuits.optFDarts5
        UFDartBtns(6) = frmJumpsuits.optFDarts6
        UFDartBtns(7) = frmJumpsuits.optFDarts7
        UFDartBtns(8) = frmJumpsuits.optFDarts8
        UFDartBtns(9) = frmJumpsuits.optFDarts9
        UFDartBtns(10) = frmJumpsuits.optFDarts10
        UFDartBtns(11) = frmJumpsuits.optFDarts11
        UFDartBtns(12) = frmJumpsuits.optFDarts12
        UFDartBtns(13) = frmJumpsuits.optFDarts13
        UFDartBtns(14) = frmJumpsuits.optFDarts14
        UFDartBtns(15) = frmJumpsuits.optFDarts15
        UBDartBtns(0) = frmJumpsuits.optBDarts0
        UBDartBtns(1) = frmJumpsuits.optBDarts1
        UBDartBtns(2) = frmJumpsuits.optBDarts2
        UBDartBtns(3) = frmJumpsuits.optBDarts3
        UBDartBtns(4) = frmJumpsuits.optBDarts4
        ' * Collar and Lapel
        ' * Collar Style
        CollarStyleBtns(1) = frmJumpsuits.optCollarLine1
        ' Collar style, shawl notch and roll type arrays are all 1-based. Slot 0 of each is not
        ' assigned here.
        CollarStyleBtns(2) = frmJumpsuits.optCollarLine2
        CollarStyleBtns(3) = frmJumpsuits.optCollarLine3

        ' * Shawl Notch Style
        CollarShawlNotchBtns(1) = frmJumpsuits.optShawlNotchType1
        CollarShawlNotchBtns(2) = frmJumpsuits.optShawlNotchType2
        CollarShawlNotchBtns(3) = frmJumpsuits.optShawlNotchType3

        ' * Roll Type
        CollarRollBtns(1) = frmJumpsuits.optRollType1
        CollarRollBtns(2) = frmJumpsuits.optRollType2
        CollarRollBtns(3) = frmJumpsuits.optRollType3
        CollarRollBtns(4) = frmJumpsuits.optRollType4

        ' ** Sleeves
        ' * Sleeve Cap Height
        cmdCapReset = frmJumpsuits.cmdCapReset
        ' The three sleeve cap buttons are single names, not an array, so each one can be wired to
        ' its own action.
        cmdCapDown = frmJumpsuits.cmdCapDown
        cmdCapUp = frmJumpsuits.cmdCapUp

        ' * Sleeve Seam
        SleeveSeamBtns(1) = frmJumpsuits.optUnderarmSeam1
        ' Sleeve seam buttons use indexes 1 to 6, in step with the suffix of optUnderarmSeam.
        SleeveSeamBtns(2) = frmJumpsuits.optUnderarmSeam2
        SleeveSeamBtns(3) = frmJumpsuits.optUnderarmSeam3
        SleeveSeamBtns(4) = frmJumpsuits.optUnderarmSeam4
        SleeveSeamBtns(5) = frmJumpsuits.optUnderarmSeam5
        SleeveSeamBtns(6) = frmJumpsuits.optUnderarmSeam6
        ' * Sleeve Shape
        SleeveHemShapeBtns(1) = frmJumpsuits.optSleeveHemShape1
        ' Sleeve hem shape buttons fill eight slots, 1 to 8.
        SleeveHemShapeBtns(2) = frmJumpsuits.optSleeveHemShape2
        SleeveHemShapeBtns(3) = frmJumpsuits.optSleeveHemShape3
        SleeveHemShapeBtns(4) = frmJumpsuits.optSleeveHemShape4
        SleeveHemShapeBtns(5) = frmJumpsuits.optSleeveHemShape5
        SleeveHemShapeBtns(6) = frmJumpsuits.optSleeveHemShape6
        SleeveHemShapeBtns(7) = frmJumpsuits.optSleeveHemShape7
        SleeveHemShapeBtns(8) = frmJumpsuits.optSleeveHemShape8
        ' * Sleeve Length
        SleeveLengthBtns(1) = frmJumpsuits.optSlvLength1
        ' Sleeve length buttons use indexes 1 to 4 and sleeve godet buttons use 1 to 3. Both leave
        ' slot 0 unassigned.
        SleeveLengthBtns(2) = frmJumpsuits.optSlvLength2
        SleeveLengthBtns(3) = frmJumpsuits.optSlvLength3
        SleeveLengthBtns(4) = frmJumpsuits.optSlvLength4
        ' * Sleeve Godet
        SleeveGodetBtns(1) = frmJumpsuits.optSleeveGodet1
        SleeveGodetBtns(2) = frmJumpsuits.optSleeveGodet2
        SleeveGodetBtns(3) = frmJumpsuits.optSleeveGodet3
        ' * Sleeve Placket
        SleevePlacketBtns(0) = frmJumpsuits.optPlacket0
        ' The sleeve placket array is 0-based, 0 to 2, unlike the sleeve arrays just before it.
        SleevePlacketBtns(1) = frmJumpsuits.optPlacket1
        SleevePlacketBtns(2) = frmJumpsuits.optPlacket2

        chkSleeveGusset = frmJumpsuits.chkSleeveGusset

        ' chkDetachableSleeve takes the form's chkDetachable.
        chkDetachableSleeve = frmJumpsuits.chkDetachable
        chkShoulderPlacket = frmJumpsuits.chkShoulderPlacket

        ' * Left Pocket
        LPockets(0) = frmJumpsuits.optLPocket0
        ' The left pocket array holds eleven buttons, indexes 0 through 10 with no gaps.
        LPockets(1) = frmJumpsuits.optLPocket1
        LPockets(2) = frmJumpsuits.optLPocket2
        LPockets(3) = frmJumpsuits.optLPocket3
        LPockets(4) = frmJumpsuits.optLPocket4
        LPockets(5) = frmJumpsuits.optLPocket5
        LPockets(6) = frmJumpsuits.optLPocket6
        LPockets(7) = frmJumpsuits.optLPocket7
        LPockets(8) = frmJumpsuits.optLPocket8
        LPockets(9) = frmJumpsuits.optLPocket9
        LPockets(10) = frmJumpsuits.optLPocket10

        ' * Waist Pleats
        chkFWaistPleats = frmJumpsuits.chkFWaistPleats
        chkBWaistPleats = frmJumpsuits.chkBWaistPleats

        ' Front and back torso dart arrays each run from 0 to 4 and are filled from optFTorsoDarts
        ' and optBTorsoDarts.
        FTorsoDartBtns(0) = frmJumpsuits.optFTorsoDarts0
        FTorsoDartBtns(1) = frmJumpsuits.optFTorsoDarts1
        FTorsoDartBtns(2) = frmJumpsuits.optFTorsoDarts2
        FTorsoDartBtns(3) = frmJumpsuits.optFTorsoDarts3
        FTorsoDartBtns(4) = frmJumpsuits.optFTorsoDarts4
        BTorsoDartBtns(0) = frmJumpsuits.optBTorsoDarts0
        BTorsoDartBtns(1) = frmJumpsuits.optBTorsoDarts1
        BTorsoDartBtns(2) = frmJumpsuits.optBTorsoDarts2
        BTorsoDartBtns(3) = frmJumpsuits.optBTorsoDarts3
        BTorsoDartBtns(4) = frmJumpsuits.optBTorsoDarts4


        ' * Hem
        PantHemBtns(0) = frmJumpsuits.optHem0
        ' Hem buttons fill indexes 0 through 8 with the form's optHem controls.
        PantHemBtns(1) = frmJumpsuits.optHem1
        PantHemBtns(2) = frmJumpsuits.optHem2
        PantHemBtns(3) = frmJumpsuits.optHem3
        PantHemBtns(4) = frmJumpsuits.optHem4
        PantHemBtns(5) = frmJumpsuits.optHem5
        PantHemBtns(6) = frmJumpsuits.optHem6
        PantHemBtns(7) = frmJumpsuits.optHem7
        PantHemBtns(8) = frmJumpsuits.optHem8

        ' Index 10 takes optHemCasing10 and index 9 gets nothing here, so the hem array has a hole
        ' at 9.
        PantHemBtns(10) = frmJumpsuits.optHemCasing10


        ' * Godet Style
        GodetStyleBtns(1) = frmJumpsuits.optGodetStyle1
        ' Godet style buttons use indexes 1 to 3. Pant length buttons below use 1 to 5.
        GodetStyleBtns(2) = frmJumpsuits.optGodetStyle2
        GodetStyleBtns(3) = frmJumpsuits.optGodetStyle3

        ' * Pant Length
        PantLengthBtns(1) = frmJumpsuits.optPantLength1
        PantLengthBtns(2) = frmJumpsuits.optPantLength2
        PantLengthBtns(3) = frmJumpsuits.optPantLength3
        PantLengthBtns(4) = frmJumpsuits.optPantLength4
        PantLengthBtns(5) = frmJumpsuits.optPantLength5

        ' * Sleeve Cap Ease
        lblCapEase = frmJumpsuits.lblCapEase

        ' * Midriff Style
        MidriffBtns(1) = frmJumpsuits.optMidriffStyle1
        ' Midriff style buttons fill indexes 1 to 4.
        MidriffBtns(2) = frmJumpsuits.optMidriffStyle2
        MidriffBtns(3) = frmJumpsuits.optMidriffStyle3
        MidriffBtns(4) = frmJumpsuits.optMidriffStyle4

        ' * Hem Shape
        HemShapeBtns(1) = frmJumpsuits.optHemShape1
        ' Hem shape buttons fill seven slots, 1 to 7, separate from the PantHemBtns array above.
        HemShapeBtns(2) = frmJumpsuits.optHemShape2
        HemShapeBtns(3) = frmJumpsuits.optHemShape3
        HemShapeBtns(4) = frmJumpsuits.optHemShape4
        HemShapeBtns(5) = frmJumpsuits.optHemShape5
        HemShapeBtns(6) = frmJumpsuits.optHemShape6
        HemShapeBtns(7) = frmJumpsuits.optHemShape7

        ' * Waist Fit
        WaistFitBtns(1) = frmJumpsuits.optWaistFit1
        ' Waist fit and crotch cut arrays each hold three buttons at indexes 1 to 3.
        WaistFitBtns(2) = frmJumpsuits.optWaistFit2
        WaistFitBtns(3) = frmJumpsuits.optWaistFit3

        ' * Crotch Cut
        CrotchCutBtns(1) = frmJumpsuits.optCrotchCut1
        CrotchCutBtns(2) = frmJumpsuits.optCrotchCut2
        CrotchCutBtns(3) = frmJumpsuits.optCrotchCut3


        ' The front and back yoke check boxes and the yoke gathers combo are single names. The
        ' yoke style and seam choices below are arrays.
        chkFYoke = frmJumpsuits.chkFYoke
        chkBYoke = frmJumpsuits.chkBYoke
        cmbYokeGathers = frmJumpsuits.cmbYokeGathers

        ' * Yoke Style
        YokeStyleBtns(1) = frmJumpsuits.optYokeStyle1
        ' Yoke style uses indexes 1 to 4 and yoke seam uses 1 to 5.
        YokeStyleBtns(2) = frmJumpsuits.optYokeStyle2
        YokeStyleBtns(3) = frmJumpsuits.optYokeStyle3
        YokeStyleBtns(4) = frmJumpsuits.optYokeStyle4


        ' * Yoke Seam
        YokeSeamBtns(1) = frmJumpsuits.optYokeSeam1
        YokeSeamBtns(2) = frmJumpsuits.optYokeSeam2
        YokeSeamBtns(3) = frmJumpsuits.optYokeSeam3
        YokeSeamBtns(4) = frmJumpsuits.optYokeSeam4
        YokeSeamBtns(5) = frmJumpsuits.optYokeSeam5

        ' * Panels
        PanelStyleBtns(0) = frmJumpsuits.optPanel0
        ' Panel buttons start at 0, indexes 0 to 2. Inset panel buttons start at 1, indexes 1 and
        ' 2.
        PanelStyleBtns(1) = frmJumpsuits.optPanel1
        PanelStyleBtns(2) = frmJumpsuits.optPanel2

        ' * Inset Panel
        InsetPanelBtns(1) = frmJumpsuits.optInset1
        InsetPanelBtns(2) = frmJumpsuits.optInset2


        ' * Ruching
        chkRuching = frmJumpsuits.chkRuching


        ' Centre front and centre back box pleat check boxes map to form controls of the same
        ' name.
        chkCfBoxPleat = frmJumpsuits.chkCfBoxPleat
        chkCbBoxPleat = frmJumpsuits.chkCbBoxPleat

        ' * Kick Pleats
        chkFKickPleat = frmJumpsuits.chkFKickPleat
        ' Front and back kick pleats are separate check boxes. The side front pleat after them
        ' takes the form's chkSFPleat.
        chkBKickPleat = frmJumpsuits.chkBKickPleat

        ' * Side Front Pleat
        chkSfBoxPleat = frmJumpsuits.chkSFPleat

        ' The pant gusset check box is separate from the sleeve gusset check box set earlier.
        chkPantGusset = frmJumpsuits.chkPantGusset

        ' * Pocket Style
        cmbPocket(1) = frmJumpsuits.cmbPocket1
        ' Pocket style combos fill indexes 1 to 8 from cmbPocket1 to cmbPocket8.
        cmbPocket(2) = frmJumpsuits.cmbPocket2
        cmbPocket(3) = frmJumpsuits.cmbPocket3
        cmbPocket(4) = frmJumpsuits.cmbPocket4
        cmbPocket(5) = frmJumpsuits.cmbPocket5
        cmbPocket(6) = frmJumpsuits.cmbPocket6
        cmbPocket(7) = frmJumpsuits.cmbPocket7
        cmbPocket(8) = frmJumpsuits.cmbPocket8
        ' * Pocket Width
        cmbPocketWidth(1) = frmJumpsuits.cmbPktWidth1
        ' Width and height arrays share indexes with cmbPocket, so the three arrays line up by
        ' position. For example, slot 3 holds cmbPocket3, cmbPktWidth3 and cmbPktHeight3.
        cmbPocketHeight(1) = frmJumpsuits.cmbPktHeight1
        cmbPocketWidth(2) = frmJumpsuits.cmbPktWidth2
        cmbPocketHeight(2) = frmJumpsuits.cmbPktHeight2
        cmbPocketWidth(3) = frmJumpsuits.cmbPktWidth3
        cmbPocketHeight(3) = frmJumpsuits.cmbPktHeight3
        cmbPocketWidth(4) = frmJumpsuits.cmbPktWidth4
        cmbPocketHeight(4) = frmJumpsuits.cmbPktHeight4
        cmbPocketWidth(5) = frmJumpsuits.cmbPktWidth5
        cmbPocketHeight(5) = frmJumpsuits.cmbPktHeight5
        cmbPocketWidth(6) = frmJumpsuits.cmbPktWidth6
        cmbPocketHeight(6) = frmJumpsuits.cmbPktHeight6
        cmbPocketWidth(7) = frmJumpsuits.cmbPktWidth7
        cmbPocketHeight(7) = frmJumpsuits.cmbPktHeight7
        cmbPocketWidth(8) = frmJumpsuits.cmbPktWidth8
        cmbPocketHeight(8) = frmJumpsuits.cmbPktHeight8

        ' Front and back neck and armhole each get an up-down and a left-right control plus a
        ' reset button. That makes eight adjusters and four buttons, all held as plain names.
        seBNeckUpDown = frmJumpsuits.seBNeckUpDown
        seBNeckLeftRight = frmJumpsuits.seBNeckLeftRight
        seFNeckUpDown = frmJumpsuits.seFNeckUpDown
        seFNeckLeftRight = frmJumpsuits.seFNeckLeftRight
        btnFNeckReset = frmJumpsuits.btnFNeckReset
        btnBNeckReset = frmJumpsuits.btnBNeckReset
        seBArmUpDown = frmJumpsuits.seBArmUpDown
        seBArmLeftRight = frmJumpsuits.seBArmLeftRight
        seFArmUpDown = frmJumpsuits.seFArmUpDown
        seFArmLeftRight = frmJumpsuits.seFArmLeftRight
        btnFArmReset = frmJumpsuits.btnFArmReset
        btnBArmReset = frmJumpsuits.btnBArmReset


    End Sub

End Module
