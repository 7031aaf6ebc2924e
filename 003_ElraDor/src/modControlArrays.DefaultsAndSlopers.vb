' Points the module's shared control variables at the real controls of one form at a time, so
' other code can read and set them without naming the form. Each Load sub copies control
' references from a form's default instance into fields declared elsewhere in this partial module.
' Some fields are filled by more than one sub: chkSort, CAD1 to CAD3, webSummary, rtfEdit, the
' printing pair, the ease and move combo boxes, chkWildCut, and the arm and pant spin editors.
' Those fields refer to whichever form was loaded last. A loader must run again each time work
' switches to its form, before any code reads the shared fields for that form.
Partial Module modControlArrays


    ''' <summary>
    ''' Fills the CAD fields from the preview form. Naming frmPatternPreview by its class name uses
    ''' VB's default form instance, so a preview form created separately with New is not reached
    ''' through these fields.
    ''' </summary>
    Friend Sub LoadPatternPreviewArrays()
        'CAD
        CADAll = frmPatternPreview.CADAll
        CADTorso = frmPatternPreview.CADTorso
        CADCollar = frmPatternPreview.CADCollar
        CADSleeve = frmPatternPreview.CADSleeve
        CADPocket = frmPatternPreview.CADPocket
        CADLower = frmPatternPreview.CADLower
        CADFacing = frmPatternPreview.CADFacing

    End Sub

    ''' <summary>
    ''' Binds the designer's galleries, navigation and drafting viewers. CAD1, CAD2, CAD3,
    ''' webSummary and chkSort are also set by LoadSloperControlArrays, so calling this sub after
    ''' that one moves those names from the slopers form to the designer.
    ''' </summary>
    Friend Sub LoadDesignerControlArrays()
        galleryStyle = frmDesigner.galleryStyle
        galleryOptions1 = frmDesigner.galleryOptions1
        galleryOptions2 = frmDesigner.galleryOptions2
        galleryOptions3 = frmDesigner.galleryOptions3
        navFrame = frmDesigner.navFrame
        navPage1 = frmDesigner.navPage1
        navPage2 = frmDesigner.navPage2
        ' The nav fields take the form's btn-prefixed buttons, so code that uses navNext, navBack
        ' or navDraft acts on btnNext, btnBack and btnDraft.
        navNext = frmDesigner.btnNext
        navBack = frmDesigner.btnBack
        navDraft = frmDesigner.btnDraft
        chkSort = frmDesigner.chkSort
        'PLUS
        CAD1 = frmDesigner.CAD1
        CAD2 = frmDesigner.CAD2
        CAD3 = frmDesigner.CAD3
        webSummary = frmDesigner.webSummary
    End Sub

    ''' <summary>
    ''' Binds the help form's tree views, editor and printing components. rtfEdit, ctrlPrintLink and
    ''' ctrlPrintSys are shared with LoadDefaultsControlArrays, so editing or printing through them
    ''' reaches whichever of the help and defaults forms was loaded most recently.
    ''' </summary>
    Friend Sub LoadHelpControlArrays()
        'tree view controls
        tvContents = frmHelp.tvContents
        tvIndex = frmHelp.tvIndex
        tvSettings = frmHelp.tvSettings
        tvArticles = frmHelp.tvArticles
        tvVideos = frmHelp.tvVideos
        tvGlossary = frmHelp.tvGlossary
        'textbox controls 
        rtfEdit = frmHelp.rtfEdit
        'printing controls 
        ctrlPrintLink = frmHelp.PrintableComponentLink1
        ctrlPrintSys = frmHelp.PrintingSystem1
    End Sub

    ''' <summary>
    ''' Binds the defaults-form controls that the rest of the program reads through module fields:
    ''' seams, hems, dart choices, standard lengths, ease, moves and the wide-cut spin editors. Many
    ''' of these fields are rebound by LoadSloperControlArrays, so defaults code must run after this
    ''' sub and before the slopers loader replaces them.
    ''' </summary>
    Friend Sub LoadDefaultsControlArrays()

        'Notes & Message
        rtfNotes = frmDefaults.rtfNotes
        'textbox controls 
        rtfEdit = frmDefaults.rtfEdit
        'printing controls 
        ctrlPrintLink = frmDefaults.PrintableComponentLink1
        ctrlPrintSys = frmDefaults.PrintingSystem1
        'Dressform Defaults
        cmbSeams = frmDefaults.cmbSeams
        ' Field and control names do not always match; cmbHemWidth takes cmbHem here. Search by
        ' the form's control name when tracing a value.
        cmbHemWidth = frmDefaults.cmbHem
        cmbFacings = frmDefaults.cmbFacings
        cmbCfExtension = frmDefaults.cmbCfExtension
        cmbCbExtension = frmDefaults.cmbCbExtension
        ' Option-button groups go into arrays so that a stored index can pick a button. The dart
        ' groups start at index 0. The waist-fit, length and crotch-cut groups below start at 1
        ' and leave slot 0 unset by this sub.
        DFDartBtns(0) = frmDefaults.optFDarts0
        DFDartBtns(1) = frmDefaults.optFDarts1
        cmbBTorsoDartPosition = frmDefaults.cmbBTorsoDartPos
        cmbFDartPosition = frmDefaults.cmbFDartPosition
        cmbBDartPosition = frmDefaults.cmbBDartPosition
        cmbKneeDepth = frmDefaults.cmbKneeDepth
        cmbKneeWidth = frmDefaults.cmbKneeWidth
        cmbWaistband = frmDefaults.cmbWaistband
        cmbPantFlare = frmDefaults.cmbPantFlare
        ' cmbSleeveHemCir is set here to cmbSleeveHemWidth, the same control that
        ' cmbSleeveHemWidth receives a few lines below. It is assigned again in the Moves block to
        ' cmbShellSleeveHemCir, and only that later reference remains when the sub returns.
        cmbSleeveHemCir = frmDefaults.cmbSleeveHemWidth
        '----Slops Patterns----
        cmbSleeveCuffWidth = frmDefaults.cmbSleeveCuffWidth
        cmbSleeveCuffLength = frmDefaults.cmbSleeveCuffLength
        cmbSleeveCapHeight = frmDefaults.cmbSleeveCap
        cmbSleeveHemWidth = frmDefaults.cmbSleeveHemWidth
        cmbSleeveElbowCir = frmDefaults.cmbSleeveElbowCir
        cmbSleeveElbowDepth = frmDefaults.cmbSleeveElbowDepth
        cmbCollar = frmDefaults.cmbCollar
        cmbFlare = frmDefaults.cmbFlare
        cmbFlareDepth = frmDefaults.cmbFlareDepth
        cmbPktBag = frmDefaults.cmbPktBag
        cmbPktDepth = frmDefaults.cmbPktDepth
        cmbPktOpen = frmDefaults.cmbPktOpen
        DFTorsoDartBtns(0) = frmDefaults.optFTorsoDarts0
        DFTorsoDartBtns(1) = frmDefaults.optFTorsoDarts1
        DFTorsoDartBtns(2) = frmDefaults.optFTorsoDarts2
        DBTorsoDartBtns(0) = frmDefaults.optBTorsoDarts0
        DBTorsoDartBtns(1) = frmDefaults.optBTorsoDarts1
        DBTorsoDartBtns(2) = frmDefaults.optBTorsoDarts2
        cmbFLDartLength = frmDefaults.cmbFLDartLength
        cmbBLDartLength = frmDefaults.cmbBLDartLength
        cmbFUDartLength = frmDefaults.cmbFUDartLength
        cmbBUDartLength = frmDefaults.cmbBUDartLength
        ' Each index matches the suffix of its control name, as optWaistFit1 to optWaistFit3 fill
        ' slots 1 to 3. The same rule holds for sheath (1 to 6), sleeve (1 to 4), skirt (1 to 5),
        ' pant length (1 to 5) and crotch cut (1 to 4), so choice n selects element n.
        DWaistFitBtns(1) = frmDefaults.optWaistFit1
        DWaistFitBtns(2) = frmDefaults.optWaistFit2
        DWaistFitBtns(3) = frmDefaults.optWaistFit3
        DSheathLengthBtns(1) = frmDefaults.optSheathLength1
        DSheathLengthBtns(2) = frmDefaults.optSheathLength2
        DSheathLengthBtns(3) = frmDefaults.optSheathLength3
        DSheathLengthBtns(4) = frmDefaults.optSheathLength4
        DSheathLengthBtns(5) = frmDefaults.optSheathLength5
        DSheathLengthBtns(6) = frmDefaults.optSheathLength6
        DSleeveLengthBtns(1) = frmDefaults.optSlvLength1
        DSleeveLengthBtns(2) = frmDefaults.optSlvLength2
        DSleeveLengthBtns(3) = frmDefaults.optSlvLength3
        DSleeveLengthBtns(4) = frmDefaults.optSlvLength4
        DSkirtLengthBtns(1) = frmDefaults.optSkirtLength1
        DSkirtLengthBtns(2) = frmDefaults.optSkirtLength2
        DSkirtLengthBtns(3) = frmDefaults.optSkirtLength3
        DSkirtLengthBtns(4) = frmDefaults.optSkirtLength4
        DSkirtLengthBtns(5) = frmDefaults.optSkirtLength5
        DPantLengthBtns(1) = frmDefaults.optPantLength1
        DPantLengthBtns(2) = frmDefaults.optPantLength2
        DPantLengthBtns(3) = frmDefaults.optPantLength3
        DPantLengthBtns(4) = frmDefaults.optPantLength4
        DPantLengthBtns(5) = frmDefaults.optPantLength5
        DCrotchCutBtns(1) = frmDefaults.optPantCut1
        DCrotchCutBtns(2) = frmDefaults.optPantCut2
        DCrotchCutBtns(3) = frmDefaults.optPantCut3
        DCrotchCutBtns(4) = frmDefaults.optPantCut4
        'Standard Lengths
        'Sheath Length
        DcmbSheathBlouseLen = frmDefaults.cmbSheathBlouse
        DcmbSheathMiniLen = frmDefaults.cmbSheathMini
        DcmbSheathKneeLen = frmDefaults.cmbSheathKnee
        DcmbSheathMidiLen = frmDefaults.cmbSheathMidi
        DcmbSheathMaxiLen = frmDefaults.cmbSheathMaxi
        DcmbSheathFloorLen = frmDefaults.cmbSheathFloor
        'Sleeves
        DcmbSleeveShortLen = frmDefaults.cmbSleeveShort
        DcmbSleeveThreeQtrLen = frmDefaults.cmbSleeveThree
        DcmbSleeveElbowLen = frmDefaults.cmbSleeveElbowLen
        DcmbSleeveWristLen = frmDefaults.cmbSleeveWrist
        DcmbSleeveShortHem = frmDefaults.cmbSleeveShortHem
        DcmbSleeveThreeQtrHem = frmDefaults.cmbSleeveThreeHem
        DcmbSleeveElbowHem = frmDefaults.cmbSleeveElbowHem
        DcmbSleeveWristHem = frmDefaults.cmbSleeveWristHem
        'Skirts
        DcmbSkirtMiniLen = frmDefaults.cmbSkirtMini
        DcmbSkirtKneeLen = frmDefaults.cmbSkirtKnee
        DcmbSkirtMidiLen = frmDefaults.cmbSkirtMidi
        DcmbSkirtMaxiLen = frmDefaults.cmbSkirtMaxi
        DcmbSkirtFloorLen = frmDefaults.cmbSkirtFloor
        'Pants
        DcmbPantShortsLen = frmDefaults.cmbPantShorts
        DcmbPantBermudaLen = frmDefaults.cmbPantBermuda
        DcmbPantKneeLen = frmDefaults.cmbPantKnee
        DcmbPantCapriLen = frmDefaults.cmbPantCapri
        DcmbPantAnkleLen = frmDefaults.cmbPantAnkle
        ' Hem Circumferences
        DcmbPantShortsHem = frmDefaults.cmbPantShortsHem
        DcmbPantBermudaHem = frmDefaults.cmbPantBermudaHem
        DcmbPantKneeHem = frmDefaults.cmbPantKneeHem
        DcmbPantCapriHem = frmDefaults.cmbPantCapriHem
        DcmbPantAnkleHem = frmDefaults.cmbPantAnkleHem
        'Ease
        chkZeroEase = frmDefaults.chkZeroEase
        cmbChestEase = frmDefaults.cmbChestEase
        cmbWaistEase = frmDefaults.cmbWaistEase
        cmbHipEase = frmDefaults.cmbHipEase
        cmbCrotchEase = frmDefaults.cmbCrotchEase
        'Moves
        cmbFNeckDepth = frmDefaults.cmbFNeckDepth
        cmbBNeckDepth = frmDefaults.cmbBNeckDepth
        cmbNeckPoint = frmDefaults.cmbNeckPoint
        cmbNeckWidth = frmDefaults.cmbNeckWidth
        cmbSideArmPoint = frmDefaults.cmbSideArmPoint
        cmbSideHipPoint = frmDefaults.cmbSideHipPoint
        cmbSideWaistPoint = frmDefaults.cmbSideWaistPoint
        cmbArmhole = frmDefaults.cmbArmhole
        cmbTummyAdj = frmDefaults.cmbTummyAdj
        cmbShoulderHeight = frmDefaults.cmbShoulderHeight
        cmbShoulderLength = frmDefaults.cmbShoulderLength
        cmbShoulderPoint = frmDefaults.cmbShoulderPoint
        ' cmbSleeveLength and cmbShellSleeveLength both end up pointing at
        ' frmDefaults.cmbShellSleeveLength, so a change made through either name shows in the
        ' other. cmbSleeveHemCir and cmbShellSleeveHemCir likewise share cmbShellSleeveHemCir.
        cmbSleeveLength = frmDefaults.cmbShellSleeveLength
        cmbSleeveHemCir = frmDefaults.cmbShellSleeveHemCir
        cmbDartOverride = frmDefaults.cmbDartOverride
        cmbShldBustPt = frmDefaults.cmbShldBustPt
        cmbBustPt = frmDefaults.cmbBustPt
        cmbSsMove = frmDefaults.cmbSsMove
        cmbPantHemMove = frmDefaults.cmbPantHemMove
        cmbCfDrop = frmDefaults.cmbCfDrop
        cmbCbDrop = frmDefaults.cmbCbDrop
        cmbSsDrop = frmDefaults.cmbSsDrop
        cmbFCrotchExt = frmDefaults.cmbFCrotchExt
        cmbBCrotchExt = frmDefaults.cmbBCrotchExt
        cmbLowWaist = frmDefaults.cmbLowWaist
        cmbHipDepth = frmDefaults.cmbHipDepth
        cmbHipShape = frmDefaults.cmbHipShape
        cmbShellSleeveLength = frmDefaults.cmbShellSleeveLength
        cmbShellSleeveHemCir = frmDefaults.cmbShellSleeveHemCir
        cmbShellKneeDepth = frmDefaults.cmbShellKneeDepth
        cmbShellKneeWidth = frmDefaults.cmbShellKneeWidth
        cmbShellPantLength = frmDefaults.cmbShellPantLength
        cmbShellPantHemCir = frmDefaults.cmbShellPantHemCir
        cmbShellLength = frmDefaults.cmbShellLength
        'Wide Cut Slopers
        'chk box is on frmDefault and frmSlopers
        chkWildCut = frmDefaults.chkWildCut
        'Bodice Arm
        seBArmUpDown = frmDefaults.seBArmUpDown
        seBArmLeftRight = frmDefaults.seBArmLeftRight
        seFArmUpDown = frmDefaults.seFArmUpDown
        seFArmLeftRight = frmDefaults.seFArmLeftRight
        'Pant
        seBPantUpDown = frmDefaults.seBPantUpDown
        seBPantLeftRight = frmDefaults.seBPantLeftRight
        seFPantUpDown = frmDefaults.seFPantUpDown
        seFPantLeftRight = frmDefaults.seFPantLeftRight
    End Sub

    ''' <summary>
    ''' Binds the slopers form: style list, toolbar, drafting viewers, style pictures, move combo
    ''' boxes, waist-fit and dart option buttons, and the wide-cut spin editors with their reset
    ''' buttons. It overwrites the fields it shares with the designer and defaults loaders, so run
    ''' it again whenever the slopers form becomes the one being worked on.
    ''' </summary>
    Friend Sub LoadSloperControlArrays()

        'Main Style List ListBox
        lstMainStyles = frmSlopers.lstMainStyles
        chkSort = frmSlopers.chkSort
        'ToolBar
        tbHome = frmSlopers.tbHome
        tbCharts = frmSlopers.tbCharts
        tbDefaults = frmSlopers.tbDefaults
        tbSave = frmSlopers.tbSave
        tbPrint = frmSlopers.tbPrint
        tbGuideSheet = frmSlopers.tbGuideSheet
        tbSloper = frmSlopers.tbSloper
        tbHelp = frmSlopers.tbHelp
        tbZoomAll = frmSlopers.tbZoomAll
        tbZoomWin = frmSlopers.tbZoomWin
        tbFullScreen = frmSlopers.tbFullScreen
        tbEase = frmSlopers.tbEase
        tbDecimal = frmSlopers.tbEase
        'PLUS
        CAD1 = frmSlopers.CAD1
        CAD2 = frmSlopers.CAD2
        CAD3 = frmSlopers.CAD3
        webSummary = frmSlopers.webSummary
        webDimensions = frmSlopers.webDimensions
        picStyleFront = frmSlopers.picStylePicFront
        picStyleBack = frmSlopers.picStylePicBack
        'Default Moves
        cmbBraSize = frmSlopers.cmbBraSize
        cmbChestEase = frmSlopers.cmbChestEase
        cmbWaistEase = frmSlopers.cmbWaistEase
        cmbHipEase = frmSlopers.cmbHipEase
        cmbCrotchEase = frmSlopers.cmbCrotchEase
        cmbSeams = frmSlopers.cmbSeams
        cmbStretch = frmSlopers.cmbStretch
        cmbFNeckDepth = frmSlopers.cmbFNeckDepth
        cmbBNeckDepth = frmSlopers.cmbBNeckDepth
        cmbNeckPoint = frmSlopers.cmbNeckPoint
        cmbNeckWidth = frmSlopers.cmbNeckWidth
        'Bodice & Sleeve
        cmbShoulderLength = frmSlopers.cmbShoulderLength
        cmbShoulderPoint = frmSlopers.cmbShoulderPoint
        cmbShoulderHeight = frmSlopers.cmbShoulderHeight
        cmbSideArmPoint = frmSlopers.cmbSideArmPoint
        cmbSideWaistPoint = frmSlopers.cmbSideWaistPoint
        cmbSideHipPoint = frmSlopers.cmbSideHipPoint
        cmbArmhole = frmSlopers.cmbArmhole
        cmbTummyAdj = frmSlopers.cmbTummyAdj
        cmbDartOverride = frmSlopers.cmbDartOverride
        cmbShldBustPt = frmSlopers.cmbShldBustPt
        cmbBustPt = frmSlopers.cmbBustPt
        cmbSsMove = frmSlopers.cmbSsMove
        'Pant Moves
        cmbPantHemMove = frmSlopers.cmbPantHemMove
        cmbCfDrop = frmSlopers.cmbCfDrop
        cmbCbDrop = frmSlopers.cmbCbDrop
        cmbSsDrop = frmSlopers.cmbSsDrop
        cmbFCrotchExt = frmSlopers.cmbFCrotchExt
        cmbBCrotchExt = frmSlopers.cmbBCrotchExt
        cmbHipDepth = frmSlopers.cmbHipDepth
        cmbHipShape = frmSlopers.cmbHipShape
        cmbLowWaist = frmSlopers.cmbLowWaist
        '3 Waist Fit Buttons
        WaistFitBtns(1) = frmSlopers.optWaistFit1
        WaistFitBtns(2) = frmSlopers.optWaistFit2
        WaistFitBtns(3) = frmSlopers.optWaistFit3
        UFDartBtns(0) = frmSlopers.optFDarts0
        UFDartBtns(1) = frmSlopers.optFDarts1

        'Wide Cut Slopers
        'chk box is on frmDefault and frmSlopers
        chkWildCut = frmSlopers.chkWildCut
        'Bodice Arm
        seBArmUpDown = frmSlopers.seBArmUpDown
        seBArmLeftRight = frmSlopers.seBArmLeftRight
        seFArmUpDown = frmSlopers.seFArmUpDown
        seFArmLeftRight = frmSlopers.seFArmLeftRight
        ' Each wide-cut region pairs front and back up/down and left/right spin editors with a
        ' front and back reset button. The arm, neck and pant regions follow this pattern here.
        btnFArmReset = frmSlopers.btnFArmReset
        btnBArmReset = frmSlopers.btnBArmReset
        'Bodice Neck
        seBNeckUpDown = frmSlopers.seBNeckUpDown
        seBNeckLeftRight = frmSlopers.seBNeckLeftRight
        seFNeckUpDown = frmSlopers.seFNeckUpDown
        seFNeckLeftRight = frmSlopers.seFNeckLeftRight
        btnFNeckReset = frmSlopers.btnFNeckReset
        btnBNeckReset = frmSlopers.btnBNeckReset
        'Pant
        seBPantUpDown = frmSlopers.seBPantUpDown
        seBPantLeftRight = frmSlopers.seBPantLeftRight
        seFPantUpDown = frmSlopers.seFPantUpDown
        seFPantLeftRight = frmSlopers.seFPantLeftRight
        btnFPantReset = frmSlopers.btnFPantReset
        btnBPantReset = frmSlopers.btnBPantReset
    End Sub


End Module
