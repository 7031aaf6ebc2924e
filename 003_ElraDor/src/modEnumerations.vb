''' <summary>
''' Option codes for the style, garment and interface choices, as enums. Members that stand for a
''' garment type, fit, length, closure or neckline take the codes of modConstants, so a value
''' stored in udtStyle or giGarmentType means the same under every name.
''' </summary>
Module modEnumerations
    ''' <summary>
    ''' GarmentType uses the same codes as giGarmentType, which GetBackBoxPleatDrawing switches on.
    ''' Skirt goes to the gtSkirt branch, Dress to gtDress, and Blouse (gtTop) to the shared top,
    ''' jacket and sheath branch. FitGarments and Sloper both hold gtSloper, and Shorts and Pants
    ''' both hold gtPants. ToString on such a value may return either name, and no fixed choice is
    ''' made.
    ''' </summary>
    Friend Enum GarmentType
        FitGarments = gtSloper
        ''' <summary>
        ''' PANTFITTED 40 and Tunic 42 are plain numbers among constant-based members. A literal
        ''' code like these reaches a pleat branch in GetBackBoxPleatDrawing only if one of the
        ''' constants matched there has that value. Otherwise that garment places no back pleats.
        ''' </summary>
        PANTFITTED = 40
        Skirt = gtSkirt
        Swimsuit = gtSwimwear
        Shorts = gtPants
        Tunic = 42
        Dress = gtDress
        SweaterSet = gtAccessories
        Sloper = gtSloper
        Blouse = gtTop
        Jumpsuit = gtJumpsuit
        Pants = gtPants
    End Enum
    ''' <summary>
    ''' GarmentTypes names several values more than once. Dress, gDressSkirt and eDress all hold
    ''' gtDress; Blouse and gBlouse hold gtTop; and Skirt/gSkirt, Pants/gPants and
    ''' Accessories/gAccessory are pairs too. Parsing either name gives the same number, but turning
    ''' the number back into text returns one of its names with no fixed choice. None is 0, the
    ''' value an unset field of this type holds.
    ''' </summary>
    Friend Enum GarmentTypes
        None = 0
        Accessories = gtAccessories
        Coat = gtJacket
        Skirt = gtSkirt
        Flare = 40
        Dress = gtDress
        Suit = 41
        Blouse = gtTop
        gSloper = gtSloper
        gBlouse = gtTop
        gDressSkirt = gtDress
        gJumpsuit = gtJumpsuit
        gPants = gtPants
        gSkirt = gtSkirt
        gAccessory = gtAccessories
        eDress = gtDress
        eSlip = 43
        Pants = gtPants
        ''' <summary>
        ''' GarmentTypes.Shorts is the literal 44, while GarmentType.Shorts holds gtPants. The same
        ''' member name stands for different codes in the two enums, so a name saved from one enum
        ''' cannot be parsed with the other and keep its code.
        ''' </summary>
        Shorts = 44
        Jeanskirt = 45
    End Enum
    Friend Enum EnumGarmentType
        gsJUMPSUITS = gtJumpsuit
        enumAccessories = gtAccessories
        Infants = gtInfants
    End Enum
    Friend Enum enumGarment
        eDress = gtDress
        eShirt = gtTop
        eJacket = gtJacket
    End Enum
    Friend Enum enumGarments
        eSkirt = gtSkirt
        ePant = gtPants
        ''' <summary>
        ''' eSuit holds gtAccessories, the same code as GarmentType.SweaterSet and
        ''' GarmentTypes.Accessories. GarmentTypes.Suit, by contrast, is the literal 41.
        ''' </summary>
        eSuit = gtAccessories
    End Enum
    Friend Enum eGarment
        Pants = gtPants
        ''' <summary>
        ''' PantCapri 40 and PantShort 41 reuse numbers that also appear in GarmentType,
        ''' GarmentTypes, enGarment, ModelType, eGarmentTypes, GarmentTypeConstants and Garment, for
        ''' example Flare 40 and GARMENT_SLIP 41. The number alone does not tell which of these
        ''' names was meant.
        ''' </summary>
        PantCapri = 40
        Skirt = gtSkirt
        PantShort = 41
        Dress = gtDress
    End Enum
    Friend Enum enGarment
        FormalDress = 40
    End Enum
    Friend Enum ItemType
        Dress = gtDress
        Jacket = gtJacket
    End Enum
    Friend Enum GarmentTypeNum
        JumpSuit = gtJumpsuit
        Costume = gtDress
        Bodice = gtTop
        ''' <summary>
        ''' Sportogs 42 and Knit 43 have the same numbers as GarmentType.Tunic and
        ''' GarmentTypes.eSlip. Bottoms holds gtSkirt, so when it is stored in giGarmentType it
        ''' takes the skirt branch of GetBackBoxPleatDrawing, which reads CFBoxPleat and LStyle.
        ''' </summary>
        Sportogs = 42
        Knit = 43
        Bottoms = gtSkirt
    End Enum
    Friend Enum ModelType
        Panties = 40
    End Enum
    Friend Enum eGarmentTypes
        Children = 40
        Historic_P1910 = 41
    End Enum
    Friend Enum GarmentTypeConstants
        GARMENT_DRESS = gtDress
        GARMENT_SLIP = 41
    End Enum
    Friend Enum enumInterface
        eDesigner = giInterfaceDesigner
    End Enum
    Friend Enum UnitsType
        ' The skirt lists' CM branches list inch values and their Imperial branches scale by
        ' dUnits, so CM holds the inch code (0) and Imperial the centimetre one (1).
        CM = 0
        Imperial = 1
    End Enum
    ''' <summary>
    ''' enumUnits, eUnitType and UnitsType all use 0 and 1 but give them different names: 0 is
    ''' Inches, Imperial or CM depending on the enum. Converting by value keeps the code, not the
    ''' name. So CType(UnitsType.CM, enumUnits) gives enumUnits.Inches, and CType(eUnitType.Metric,
    ''' UnitsType) gives UnitsType.Imperial.
    ''' </summary>
    Friend Enum enumUnits
        Inches = 0
        Centimeters = 1
    End Enum
    Friend Enum eUnitType
        Imperial = 0
        Metric = 1
    End Enum
    ''' <summary>
    ''' UnitsEnum reuses 0 and 1 for screen versus printer units, a choice separate from the
    ''' measuring units above. A value of one of these enums says nothing about the other.
    ''' </summary>
    Friend Enum UnitsEnum
        enmScreenUnits = 0
        enmPrinterUnits = 1
    End Enum
    Friend Enum REMINDER
        eDesignNotes = remAddNotes
        eTakeMeas = remTakeMeas
        eReminder1 = remReminder1
        eReminder2 = remReminder2
        eReminder3 = remReminder3
        eReminder4 = remReminder4
        eReminder5 = remReminder5
    End Enum
    ''' <summary>
    ''' iStart holds MsgBoxOk, the same value as eCustomButtons.Ok, so the two compare equal once
    ''' converted to Integer.
    ''' </summary>
    Friend Enum EVENT_DATE
        iStart = MsgBoxOk
    End Enum
    Friend Enum REMINDER_SHOW
        iStart = remShowMeasures
    End Enum
    Friend Enum eReminders
        ReviewSummary = remReviewSummary
        ReviewGuideSheet = remReviewGuideSheet
        PrintMarks = remPrintMarks
        PrintPDF = remPrintPDF
    End Enum
    Friend Enum enumReminder
        gsGarFitDefaults = remSetFitDefaults
    End Enum
    ''' <summary>
    ''' YesNoCancel holds MsgBoxYesNo, so it matches wherever that constant is tested.
    ''' </summary>
    Friend Enum eCustomButtons
        Ok = MsgBoxOk
        YesNoCancel = MsgBoxYesNo
    End Enum
    ''' <summary>
    ''' NoPrint is 0, the default of an unset ePrintStyle field. Printing therefore happens only
    ''' when a value is set on purpose to PrintOnly (conPrintPatterns).
    ''' </summary>
    Friend Enum ePrintStyle
        PrintOnly = conPrintPatterns
        NoPrint = 0
    End Enum
    ''' <summary>
    ''' gsBODY and ComponentType.Torso both hold TORSOFLAG, and gsPANT and ComponentType.Lower both
    ''' hold LOWERFLAG. APMSection.Pattern reuses the POCKET, COLLAR, SLEEVE and TORSO flag
    ''' constants, so values move between these enums by number without changing their code.
    ''' ComponentType.Facing instead takes FacingPatternPiece.
    ''' </summary>
    Friend Enum enumComponentFlag
        gsBODY = TORSOFLAG
        gsSLEEVE = SLEEVEFLAG
        gsCOLLAR = COLLARFLAG
        gsPOCKET = POCKETFLAG
        gsPANT = LOWERFLAG
    End Enum
    Friend Enum ComponentType
        Torso = TORSOFLAG
        Facing = FacingPatternPiece
        Lower = LOWERFLAG
    End Enum
    Friend Enum eSelTool
        Pointer = NO_Tool
    End Enum
    ''' <summary>
    ''' acInvalidObjectID is -1, which keeps it apart from 0, the default of an unset field of this
    ''' type.
    ''' </summary>
    Friend Enum AcObjectID
        acInvalidObjectID = -1
    End Enum
    ''' <summary>
    ''' FitType and enumFitType list the same three waist constants in the same order, so
    ''' CType(FitType.SemiFitted, enumFitType) is enumFitType.SemiFitted. WaistFitType.Unfitted,
    ''' eWaistFit.Tight and enumWaistType.Straight also hold WaistUnFitted, so all of them compare
    ''' equal to both Unfitted members.
    ''' </summary>
    Friend Enum FitType
        Fitted = WaistFitted
        SemiFitted = WaistSemiFitted
        Unfitted = WaistUnFitted
    End Enum
    Friend Enum enumFitType
        Fitted = WaistFitted
        SemiFitted = WaistSemiFitted
        UnFitted = WaistUnFitted
    End Enum
    Friend Enum WaistFitType
        Unfitted = WaistUnFitted
    End Enum
    ''' <summary>
    ''' Full 4 and Moderate 5 are literals beside eFitted and eUnfitted, and CAVWaistFit.EMPIRE is
    ''' 6. They stay distinct from the waist constants only while none of those constants equals 4,
    ''' 5 or 6.
    ''' </summary>
    Friend Enum enumWaistFit
        Full = 4
        Moderate = 5
        eFitted = WaistFitted
        eUnfitted = WaistUnFitted
    End Enum
    Friend Enum eWaistFit
        Tight = WaistUnFitted
    End Enum
    Friend Enum CAVWaistFit
        EMPIRE = 6
    End Enum
    Friend Enum ePantLenOption
        Shorts = PantLenShorts
        Bermuda = PantLenBermuda
        Knee = PantLenKnee
        Pant = PantLenAnkle
        Capri = PantLenCapri
    End Enum
    Friend Enum enumPantLenOption
        ''' <summary>
        ''' ePants holds PantLenAnkle, the same code as ePantLenOption.Pant.
        ''' </summary>
        ePants = PantLenAnkle
    End Enum
    ''' <summary>
    ''' Wide holds BootCut and SlimPlus holds StraightCut. So ePantLegStyle.SlimPlus equals
    ''' enumPantLegStyle.eStraightLeg and enumLegStyle.Straightleg. Slim equals
    ''' enumPantLegStyle.eSlimCut, and Tapered equals eTaperedLeg.
    ''' </summary>
    Friend Enum ePantLegStyle
        Flared = FlaredCut
        Wide = BootCut
        Slim = SlimCut
        SlimPlus = StraightCut
        Tapered = TaperedCut
    End Enum
    Friend Enum enumPantLegStyle
        eSlimCut = SlimCut
        eStraightLeg = StraightCut
        eTaperedLeg = TaperedCut
    End Enum
    Friend Enum enumCrotchCut
        eSlackCut = SlackCut
    End Enum
    ''' <summary>
    ''' eHem gives Hemline and Straight the literals 1 and 0 and takes a constant only for Sweep.
    ''' eHem.Straight agrees with the HemStraight-based Straight members of SkirtType, styHemSweep,
    ''' Hemline and enumHemlineSweep only if HemStraight is 0.
    ''' </summary>
    Friend Enum eHem
        Sweep = HemFlared
        Hemline = 1
        Straight = 0
    End Enum
    Friend Enum eSleeveLenOption
        [Short] = SlvLenShort
        Elbow = SlvLenElbow
        ThreeQtr = SlvLenThreeQtr
        Wrist = SlvLenWrist
    End Enum
    Friend Enum enumSleeveLenOption
        eWrist = SlvLenWrist
    End Enum
    ''' <summary>
    ''' Long holds SlvLenWrist, the same code as eSleeveLenOption.Wrist and
    ''' enumSleeveLenOption.eWrist. HalfRound is the literal 5.
    ''' </summary>
    Friend Enum SleeveLengths
        [Long] = SlvLenWrist
        ThreeQuarter = SlvLenThreeQtr
        HalfRound = 5
    End Enum
    ''' <summary>
    ''' eSheathLenOption and eSkirtLenOption take separate sheath and skirt constants, so Knee from
    ''' one enum need not equal Knee from the other. enumSkirtLenOption.eKnee equals
    ''' eSkirtLenOption.Knee.
    ''' </summary>
    Friend Enum eSheathLenOption
        [Short] = sheathLenShort
        Mini = sheathLenMini
        Knee = sheathLenKnee
        Midi = sheathLenMidi
        Maxi = sheathLenMaxi
        Floor = sheathLenFloor
    End Enum
    Friend Enum eSkirtLenOption
        Mini = skirtLenMini
        Knee = skirtLenKnee
        Midi = skirtLenMidi
        Maxi = skirtLenMaxi
        Floor = skirtLenFloor
    End Enum
    Friend Enum enumSkirtLenOption
        eKnee = skirtLenKnee
    End Enum
    ''' <summary>
    ''' Straight and eStraight both hold HemStraight. SkirtType, styHemSweep and Hemline list the
    ''' same three hem constants in the same order, so casting between them by value keeps the
    ''' choice. For example, CType(SkirtType.Flared, Hemline) is Hemline.Flared, and
    ''' styHemSweep.Fullness equals both.
    ''' </summary>
    Friend Enum enumHemlineSweep
        Straight = HemStraight
        Flared = HemFlared
        Tapered = HemTapered
        eStraight = HemStraight
    End Enum
    Friend Enum SkirtType
        Straight = HemStraight
        Flared = HemFlared
        Tapered = HemTapered
    End Enum
    Friend Enum styHemSweep
        Straight = HemStraight
        Fullness = HemFlared
        Tapered = HemTapered
    End Enum
    ''' <summary>
    ''' Cut_On 7, P_ELBOWSEAM_HEMCURVE 8, Notched 9, Shaped 10 and Slit 11 are literals among
    ''' slvSeam constants. Tapered holds slvSeamTapered, the same code as
    ''' enumSleeveSeam.eStraightTapered.
    ''' </summary>
    Friend Enum eSleeveSeam
        Cut_On = 7
        P_ELBOWDART_UPPERARM = slvSeamElbowDart
        P_WRISTDART_UPPERARM = slvSeamWristDart
        P_ELBOWSEAM_HEMCURVE = 8
        P_CURVED = slvSeamCurved
        P_STRAIGHT = slvSeamStraight
        Notched = 9
        Shaped = 10
        Slit = 11
        Tapered = slvSeamTapered
    End Enum
    Friend Enum enumSleeveSeam
        eStraightTapered = slvSeamTapered
    End Enum
    Friend Enum enumBodySide
        RBodySide = BodySideRight
        LBodySide = BodySideLeft
    End Enum
    Friend Enum StretchType
        HIGH_STRECTH = stStretchy
    End Enum
    Friend Enum CAVStretchType
        STRETCH_SLEEVES_WAIST = stModerate
    End Enum
    Friend Enum enumUpperLength
        eWaist = WaistLength
        eNoWaist = NoWaistline
    End Enum
    ''' <summary>
    ''' eSleeveType mixes named sleeve constants with literal codes from 49 to 58. Across
    ''' eSleeveType, SleeveType, eSleeve, SleeveConstants and SleeveStyleEnum the literal sleeve
    ''' codes run from 49 to 63. The only literal used twice is 49, held by both P_VICTORIAN and
    ''' SleeveType.OversizedCap.
    ''' </summary>
    Friend Enum eSleeveType
        P_FACING = FacingSlv
        P_CIRCLE = CircularSlv
        P_OFFSET_CIRCLE = OffsetCircleSlv
        P_HALF_CIRCLE = HalfCircleSlv
        P_VICTORIAN = 49
        P_SMOOTH = 50
        P_DRAPED = DrapedSlv
        P_OVERSIZED = OversizedSlv
        P_TWOPC_CAP = 52
        P_OFF_SHOULDER = OffShoulderSlv
        P_CENTERPLACKET = CenterPlacketSlv
        P_DARTED_SPLIT = DartedSplitSlv
        P_FIT_FLARE = FitFlareSlv
        P_GORE = FlaredGoredSlv
        P_PLEATED = PleatedSlv
        P_RUCHED = RuchedSlv
        P_SHAPED_SLEEVE = 53
        P_SHIRRED = ShirredSlv
        P_SLIT = SlitSlv
        P_SPLIT = SplitSlv
        P_TWOPC_CURVED = TwoPcCurvedSlv
        P_THREEPC_CURVED = ThreePcCurvedSlv
        P_HOURGLASS = 54
        P_LEG_OF_MUTTON = LegOMuttonSlv
        P_HOURGLASS_POINTED = 55
        P_BELL = BellSlv
        P_BISHOP_SLEEVE = BishopSlv
        P_CAP = CapSlv
        P_COWL = CowlSlv
        P_CURVED = 56
        P_FLANGE = FlangeSlv
        P_LANTERN = LanternSlv
        P_OVERARM_SEAM = OverarmSeamSlv
        P_PETAL = PetalSlv
        P_PUFF = PuffSlv
        P_PUFF_CAP = PuffedCapSlv
        P_RUFFLE = RuffleSlv
        P_SET_IN_SLEEVE = SetInSlv
        P_SHORT_CAP = ShortCapSlv
        P_SHORT_FLANGE = ShortFlangeSlv
        P_TWOPC_STRAIGHT = TwoPieceSlv
        P_STRAIGHT_CROWN = 57
        P_FITTED = 58
    End Enum
    ''' <summary>
    ''' eNone is 0, like enumSleeves.NoSleeve and SleeveConstants.SLEEVE_NONE. eDolmanSleeve holds
    ''' DolmanSlv, the same value as SleeveType.Dolman, and eFacing holds FacingSlv, like
    ''' eSleeveType.P_FACING.
    ''' </summary>
    Friend Enum enumSleeveStyle
        eNone = 0
        eDolmanSleeve = DolmanSlv
        eRaglanSleeve = RaglanSlv
        eKimonoSleeve = KimonoSlv
        eFacing = FacingSlv
    End Enum
    Friend Enum SleeveType
        OversizedCap = 49
        Dolman = DolmanSlv
    End Enum
    Friend Enum enumSleeves
        NoSleeve = 0
    End Enum
    ''' <summary>
    ''' eBackCollar gives None the code 0, while its literal codes run from 64 to 108 with collar
    ''' constants placed among them. An unset field of this type therefore reads as None.
    ''' enumCollars.NoCollar and enumCollarStyle.eNone use Collarless instead.
    ''' </summary>
    Friend Enum eBackCollar
        Uniform_Cardigan = 64
        Safari = 65
        Side_Drape_Collar = SideDrapeCol
        Flat_Jabot = FlatJabotCol
        Vee_Jabot = VeeJabotCol
        Triangular_Tie = VeeTieCol
        Flat_Ties = FlatTieCol
        Single_stitched = 67
        Full_V_Face = 68
        Flat_Davids = 69
        Flat_Classic = 70
        Gathered_Davids = 71
        Sham = 72
        Cut_on_Band = CutOnBandCol
        Gathered_Classic = 73
        Halfton = 74
        Coronado = 75
        High_Winged = 76
        Low_Winged = 77
        Gathered_Dutch = 78
        Shirt_Dutch = 79
        Standing_Pleated_Dutch = 80
        Banded_Gathers = 81
        Pointed_Gathers = 82
        Mens_shirt_weight = 83
        Tuxedo_shirt_weight = 84
        Band_collar = BandCol
        Frill = 85
        Fur = 86
        Rows_of_Lace = 87
        Flounce_Collar = FlounceCol
        Inset_Cowl = InsetCowlCol
        Drape_Front = 89
        American_Staff = 90
        Uniform_Cardigan_Polo = 91
        Uniform_Polo = 92
        Violinist = 93
        Victorian_Riding_Habit = 94
        Flat_Raglan_Neck = 95
        Legionnaire = 96
        Archers_Stand = 97
        Mandarin_Back = BowTieCol
        Henley_Tab = HenleyCol
        Tab_Collar = TabCol
        Hood = 100
        Double_Hood_with_Visor = 101
        Classic_Hood = 102
        Reefer = 103
        Sailor_Inset = SailorInsetCol
        Fab_Ties_Step1 = 104
        Crossed_Fab_Ties_Step1 = 105
        Strapped_Fab_Ties_Step1 = 106
        Double_stitched = 107
        Torsion = 108
        None = 0
    End Enum
    Friend Enum enumCollars
        NoCollar = Collarless
    End Enum
    Friend Enum enumCollarStyle
        eNone = Collarless
    End Enum
    ''' <summary>
    ''' The literal codes here, 71 to 96, overlap other neckline enums. High_V_neck and
    ''' NecklineType.TwoPieceNeck are both 71, and Sailor shares 75 with eyFNeckline.VeeBelow. A
    ''' stored neckline number has to be read with the enum of the field it came from.
    ''' </summary>
    Friend Enum eFrontNecklineStyle
        High_V_neck = 71
        Slight_Vee = 72
        Scoop_Witheld_Optional_Vee = 73
        Portrait = 74
        Sailor = 75
        Scoop_high_with_optional_witheld = 76
        Transitional = 77
        Shawl = ShawlNeck
        Individual_Draft_Deep = 78
        Individual_Draft_Shallow = 79
        Notched = 80
        Deep_Notched = 81
        Boat = BoatNeck
        Bertha = 82
        Wide_Deep_Notched = 83
        Wide_Boat = 84
        Band = BandNeck
        Sailor_Plain = 85
        Three_Piece = 86
        Jewel = JewelNeck
        offset_bodice = 87
        Scooped_with_False_Facing = 88
        Bateau_Shirring = 89
        Dolman = 90
        Dolman_with_neckingy_cut_on_facing = 91
        Dolman_gathered = 92
        Bateau_Shirring_Choice = 93
        Scrunched = 94
        Shirred_Scoop_Witheld_Optional = 95
        Traditional = 96
    End Enum
    Friend Enum NecklineType
        ''' <summary>
        ''' The modConstants qualifier is needed because an enum's own member names are in scope
        ''' inside it. Written unqualified, ScoopNeck here would name this member itself, and the
        ''' compiler rejects a constant that depends on its own value. The same holds for BandNeck
        ''' and VNeck below.
        ''' </summary>
        ScoopNeck = modConstants.ScoopNeck
        SweetheartNeck = modConstants.SweetheartNeck
        TwoPieceNeck = 71
        FacedCuts = 72
        BackNeckline = 73
        BandNeck = modConstants.BandNeck
        FrontNeckline = 74
        VNeck = modConstants.VNeck
    End Enum
    ''' <summary>
    ''' StraightVeeNeckline holds VNeck, the same code as enumNeckline.eStraightVee and
    ''' NecklineType.VNeck. ScoopNeckline and JewelNeckline match enumNeckline.eScoop and eJewel.
    ''' enumNeckline.eStraight, however, takes BStraightNeck rather than StraightNeck.
    ''' </summary>
    Friend Enum enumFrontNeckline
        StraightVeeNeckline = VNeck
        StraightNeckline = StraightNeck
        ScoopNeckline = ScoopNeck
        JewelNeckline = JewelNeck
        UncoNeckline = SurpliceNeck
        StandNeckline1 = VeeFrontNeck
        StandNeckline2 = DiagonalNeck
    End Enum
    Friend Enum enumNeckline
        eJewel = JewelNeck
        eStraightVee = VNeck
        eStraight = BStraightNeck
        eScoop = ScoopNeck
    End Enum
    Friend Enum enumFLineOpts
        SHAWL = ShawlNeck
    End Enum
    ''' <summary>
    ''' eBackNeckline's literals 47 to 75 share numbers with other neckline enums. Slight_Scoop and
    ''' NecklineConstants.BACK_BEVELED are both 47, and 71 to 75 reappear in eFrontNecklineStyle,
    ''' NecklineType and eyFNeckline. Jewel holds BJewelNeck, the same code as
    ''' enumBackNeckline.JewelNeckline.
    ''' </summary>
    Friend Enum eBackNeckline
        Slight_Scoop = 47
        Wide_Slight_Scoop = 48
        Slight_Vee = 49
        Wide_Slight_Vee = 50
        Off_Shoulder = 51
        Sari_Blouse_One_Shoulder = 52
        Shirt_Neckline = 53
        Wide_Shirt_Neckline = 54
        Widened_V_Neck_Latern = 55
        Inset_Sailor = 56
        Shawl = 57
        Tie_Ribbon_Halter = 58
        Rolled_Boat = 59
        Buttoned_Boat = 60
        Wide_Buttoned_Boat = 61
        Jewel = BJewelNeck
        V_Neck_Empire = 62
        Trianglular = 63
        Clinched_Overlap = 64
        Covered_Overlap = 65
        Flapped_Overlap = 66
        Padded_Overlap = 67
        Corset = 68
        Round_Boat_Bustier = 69
        Scallop_Bustier = 70
        Wide_V_Bustier = 71
        Narrow_V_Bustier = 72
        Portrait = 73
        Sailor = 74
        Partlet = 75
    End Enum
    Friend Enum enumBackNeckline
        ScoopNeckline = BScoopNeck
        JewelNeckline = BJewelNeck
    End Enum
    Friend Enum NecklineConstants
        BACK_SQUARE = BSquareNeck
        BACK_BEVELED = 47
    End Enum
    ''' <summary>
    ''' ClosureType.None holds BandClosure, not 0. The zero member is NA, so an unset field of this
    ''' type reads as NA. Back holds LBackZipper, like enumClosure.BackZipper, and ctZipper holds
    ''' SideZipper, like enumLeftClosureType.Closure_SideZipper. The literals 27 and 29 to 35 sit
    ''' beside the constants.
    ''' </summary>
    Friend Enum ClosureType
        Back = LBackZipper
        SngClosure = SingleBreasted
        DblClosure = DoubleBreasted
        Zip = FrontZipper
        Wrap = FrontOpening
        Button = ButtonPlacket
        Hidden = HiddenPlacket
        Lace = 27
        Diagonal = DiagonalClosure
        SurpliceWrap = SurpliceClosure
        None = BandClosure
        OffShoulder = VeeFront
        NA = 0
        Sides = 29
        Pullover = 30
        DNA = 31
        ctZipper = SideZipper
        ctNC = 33
        ctLongSeparatingZipper = 34
        ctLongRightZipper3 = 35
    End Enum
    ''' <summary>
    ''' BackZipper and ButtonZipper both hold LBackZipper, so the two cannot be told apart once
    ''' stored. NoClosure needs the modConstants qualifier for the same reason as in NecklineType.
    ''' </summary>
    Friend Enum enumClosure
        SingleButtonsBasic = SingleBreasted
        NoClosure = modConstants.NoClosure
        Surplice = SurpliceClosure
        FrontZipperBasic = FrontZipper
        PleatsButtonsLeft = VeeFront
        PleatsButtonsRight = DiagonalClosure
        BackZipper = LBackZipper
        ButtonZipper = LBackZipper
    End Enum
    Friend Enum eFrontClosureStyles
        Bands_of_Buttons = 20
        Casual_Sports = 21
        None = 0
        Hiding_Buttons = HiddenPlacket
        Button_Placket = ButtonPlacket
    End Enum
    ''' <summary>
    ''' eBackClosure.Zipper and enumBackClosureType.Closure_Zipper both hold BBackZipper.
    ''' Hookandloop_tape and Closure_Shelby are both the literal 7, so a stored 7 reads as either
    ''' name depending on which enum is used.
    ''' </summary>
    Friend Enum eBackClosure
        Zipper = BBackZipper
        Buttons = BPlacket
        Hookandloop_tape = 7
        Overlap = BOverlap
        None = 0
    End Enum
    Friend Enum enumBackClosureType
        Closure_Zipper = BBackZipper
        Closure_None = 0
        Closure_Shelby = 7
    End Enum
    Friend Enum enumLClosure
        ''' <summary>
        ''' eLClosureBackZip and eLClosureFrontZip equal ClosureType.Back and ClosureType.Zip.
        ''' eLClosureNone is 0.
        ''' </summary>
        eLClosureBackZip = LBackZipper
        eLClosureFrontZip = FrontZipper
        eLClosureNone = 0
    End Enum
    ''' <summary>
    ''' NoDarts, enumDart.NoDart and enumFrontVertical.NoFrontDart all hold FNoDart, while
    ''' enumBackVertical.NoBackDart uses BNoDart. FrontShoulderPrincess and
    ''' enumFrontVertical.Shoulder both hold UShoulderPrincess.
    ''' </summary>
    Friend Enum Darts
        FrontShoulderPrincess = UShoulderPrincess
        FrontArmscyePrincess = UArmPrincess
        FrontNecklinePrincess = UNeckPrincess
        NoDarts = FNoDart
    End Enum
    Friend Enum enumDart
        NoDart = FNoDart
        wSideDart = USideDart
        wcSideDart = UFrenchDart
        wShoulderDart = UShoulderDart
        wArmscyeDart = UArmscyeDart
        wShoulderDartPleat = UNecklineDart
        wFrontShoulderDartPleat = UCenterDart
        wFrontArmscyeShoulderDart = 19
    End Enum
    Friend Enum enumFrontVertical
        CenterDart = UCenterDart
        Neckline = UNecklineDart
        NoFrontDart = FNoDart
        Shoulder = UShoulderPrincess
    End Enum
    Friend Enum enumBackVertical
        NoBackDart = BNoDart
    End Enum
    ''' <summary>
    ''' Shape shares numbers with HemShape. Dip and High2VFront are both 12, Offset and SideVHem are
    ''' both 13, and Curved equals ShirttailHem through HemShirtTail. So CType(Shape.Dip, HemShape)
    ''' gives HemShape.High2VFront.
    ''' </summary>
    Friend Enum Shape
        Curved = HemShirtTail
        Dip = 12
        Straight = HemStraight
        Offset = 13
    End Enum
    Friend Enum enumHemShape
        eStraight = HemStraight
    End Enum
    Friend Enum UpperWaistType
        ShirtDroppedShoulder = 6
        EmpireWaistEmpire = EmpireLength
    End Enum
    Friend Enum enumGarmentLength
        Length_None = 0
        Length_Waist = WaistLength
    End Enum
    ''' <summary>
    ''' GetYokeBackDrawing matches udtStyle.YokeSeam only against 1 to 5. If YokeLocation_Waist 8 or
    ''' YokeLocation_Waistline 9 is stored there, no yoke outline and no yoke pleat symbol are
    ''' placed. With CbBoxPleat set, the BoxPleatExt symbols are still drawn.
    ''' </summary>
    Friend Enum enumYokeLocation
        YokeLocation_Armscye = YokeSeamArmscye
        YokeLocation_FrontLine = YokeSeamTuxedo
        YokeLocation_Chest = YokeSeamChest
        YokeLocation_Waist = 8
        YokeLocation_Waistline = 9
    End Enum
    Friend Enum enumYokeSeam
        eArmhole = YokeSeamArmscye
    End Enum
    ''' <summary>
    ''' yskExposedArmEase, enumYokeSeam.eArmhole and enumYokeLocation.YokeLocation_Armscye all hold
    ''' YokeSeamArmscye. YokeType also names YokeSeamNeck and YokeSeamShoulder, which
    ''' enumYokeLocation lacks.
    ''' </summary>
    Friend Enum YokeType
        yskExposedArmEase = YokeSeamArmscye
        yskEaseAtChestYoke = YokeSeamChest
        yskTuxedo = YokeSeamTuxedo
        yskEaseAtNeck = YokeSeamNeck
        yskVShapedEase = YokeSeamShoulder
    End Enum
    ''' <summary>
    ''' YokeStyle_Gathered 8 and the CAVYokeStyle literals 6 to 10 lie outside the YokeStyle values
    ''' 1 to 4 that GetYokeBackDrawing tests, so they draw no yoke outline. In the yoke pleat
    ''' switches they fall to Case Else, so they get the same pleat symbol as YokeStyle 1.
    ''' </summary>
    Friend Enum enumYokeStyleType
        YokeStyle_Chevron = YokeStyleTieFront
        YokeStyle_Straight = YokeStyleStraight
        YokeStyle_Tiered = YokeStyleVee
        YokeStyle_Gathered = 8
    End Enum
    Friend Enum enumYokeStyle
        eStraight = YokeStyleStraight
    End Enum
    Friend Enum CAVYokeStyle
        DEEP = 6
        PILLOW_TOP = 7
        DEEP_ALPACA = 8
        DEEP_HIGH = 9
        DEEP_LOW = 10
        STRAIGHT = YokeStyleStraight
    End Enum
    ''' <summary>
    ''' enumWaist has fourteen names but only seven values, because each waist constant is used
    ''' twice. For example, StraightBand and ElasticCasing are both WaistCasing, and Straight and
    ''' Elastic are both Waistband. Turning a stored value back into text returns one name of its
    ''' pair, with no fixed choice.
    ''' </summary>
    Friend Enum enumWaist
        StraightBand = WaistCasing
        Drawstring = WaistDrawstring
        ContourBand = WaistHighWaist
        ShapedBand = WaistFacing
        Straight = Waistband
        ShapedDarts = WaistYoked
        Contour = WaistRibbing
        ElasticCasing = WaistCasing
        InverseCasing = WaistDrawstring
        InsetBandWBFastener = WaistHighWaist
        ElasticBand = WaistFacing
        Elastic = Waistband
        IvSkirtynkle = WaistRibbing
        SkirtBand = WaistYoked
    End Enum
    ''' <summary>
    ''' The literals 20 to 25 sit beside Facing and WaistbandCurved. Facing holds WaistFacing, the
    ''' same code as enumWaist.ShapedBand and ElasticBand.
    ''' </summary>
    Friend Enum LWaistType
        Zipper = 20
        ZipperDown = 21
        ZipperDecorative = 22
        ZipperOpening = 23
        Facing = WaistFacing
        ElasticBoth = 24
        ElasticGathered = 25
        WaistbandCurved = WaistCurved
    End Enum
    Friend Enum enumLWaist
        eFabricCasing = WaistCasing
        eWaistband = Waistband
    End Enum
    Friend Enum enumWaistType
        Straight = WaistUnFitted
    End Enum
    Friend Enum enumHemLineTreatment
        ''' <summary>
        ''' HemTreatment_None and eNone both hold SkirtHemNone. The literals 11 to 17 sit among the
        ''' SkirtHem constants.
        ''' </summary>
        HemTreatment_None = SkirtHemNone
        HemTreatment_Godet = SkirtHemGodets
        HemTreatment_Ruffle = SkirtHemRuffles
        HemTreatment_Buttoned = 11
        HemTreatment_ContinentalWelt = 12
        HemTreatment_Drawstring = 13
        HemTreatment_Facing = 14
        HemTreatment_Folded = 15
        HemTreatment_Scalloped = SkirtHemScallops
        HemTreatment_SingleWelt = 16
        HemTreatment_SlitWelt = 17
        eNone = SkirtHemNone
    End Enum
    Friend Enum enumPanthemline
        Cuff = PantHemCuffs
        BottomOfKnee = 12
    End Enum
    Friend Enum enumLegStyle
        Stovepipe = 6
        Straightleg = StraightCut
        PegtopPants = 7
    End Enum
    Friend Enum enumSleeveHemShape
        eStraight = slvHemStraight
    End Enum
    Friend Enum SleeveCuffs
        NoCuff = 0
    End Enum
    Friend Enum enumSleeveCuff
        eNone = 0
    End Enum
    ''' <summary>
    ''' INSETPANEL and PanelConstants.BODICE both hold panelInset.
    ''' </summary>
    Friend Enum InsetPanelConstants
        INSETNONE = panelNone
        INSETPANEL = panelInset
    End Enum
    ''' <summary>
    ''' GetBackBoxPleatDrawing adds the SidePleatPanel symbol for a Gored skirt only when
    ''' udtStyle.NumGores is 2. eGores6 is 1, so if it is stored there a gored side pleat gets the
    ''' princess line without the panel line.
    ''' </summary>
    Friend Enum enumNumGores
        eGores6 = 1
    End Enum
    Friend Enum enumNumTiers
        eTiers3 = 1
    End Enum
    Friend Enum enumNumBWaistDarts
        eOneWaistDart = 1
    End Enum
    Friend Enum enumNumFTorsoDarts
        eNone = 0
        eOneCenterFrontVeeDart = UCenterDart
    End Enum
    Friend Enum enumFWaistStyle
        eStraight = waistStraight
    End Enum
    Friend Enum enumBWaistStyle
        eStraight = waistStraight
    End Enum
    Friend Enum CAVWaistShape
        STRAIGHT = waistStraight
    End Enum
    Friend Enum enumSkirtWrapShape
        eStraight = sktWrapStraight
    End Enum
    Friend Enum enumLYoke
        eNone = 0
        eStraight = 1
    End Enum
    Friend Enum PantLks
        PL_SailorBand = 6
        PL_YokedStretchy = 7
    End Enum
    ''' <summary>
    ''' GetYokeBackDrawing tests udtStyle.HemShape against the literal 2 to add the shirt-tail pleat
    ''' extension. A stored HemShape adds ShirtTailPleatExt symbols only when its number is 2,
    ''' whichever member it was set through.
    ''' </summary>
    Friend Enum HemShape
        ShirttailHem = HemShirtTail
        VHem = HemVFront
        High2VFront = 12
        VSideHem = HemVSide
        SideVHem = 13
        HighLow = HemHighLow
        ShirredHem = HemShirred
    End Enum
    Friend Enum DartPoint
        WaistPrincess = UPrincessPanel
        BustPrincess = 16
        WSplitPrincess = 17
        ArmholePrincess = UArmPrincess
        BSplitPrincess = 18
    End Enum
    ''' <summary>
    ''' InvZip holds FrontZipper and so equals ClosureType.Zip. BoxPlacket holds ButtonPlacket and
    ''' so equals ClosureType.Button.
    ''' </summary>
    Friend Enum Closure
        SingleZip = SingleBreasted
        DoubleZip = DoubleBreasted
        InvZip = FrontZipper
        HiddenButton = HiddenPlacket
        BoxPlacket = ButtonPlacket
    End Enum
    Friend Enum Hemline
        Straight = HemStraight
        Flared = HemFlared
        Tapered = HemTapered
    End Enum
    Friend Enum Garment
        Pants = gtPants
        Jeans = 40
    End Enum
    Friend Enum eyUpperLength
        Crop = 6
        Waist = WaistLength
        Breakpoint = 7
    End Enum
    Friend Enum eyFNeckline
        VeeBelow = 75
    End Enum
    Friend Enum eyGarmentType
        Dress = gtDress
    End Enum
    ''' <summary>
    ''' Each member is defined from the eyUClosure member of the same name, so the two enums always
    ''' agree on these six codes. SkirtZipSideRT, ButtonLapFromSide, ButtonLapFromSideNoDart and
    ''' SkirtDart have no counterpart here.
    ''' </summary>
    Friend Enum eyLClosure
        OverlapCF = eyUClosure.OverlapCF
        OverlapSideF = eyUClosure.OverlapSideF
        OverlapSideA = eyUClosure.OverlapSideA
        Button = eyUClosure.Button
        CenterFrontBack = eyUClosure.CenterFrontBack
        ZipSide = eyUClosure.ZipSide
    End Enum
    ''' <summary>
    ''' ButtonLapFromSide 40 and SkirtDart 10 are literals among closure constants. OverlapCF holds
    ''' SingleBreasted, the same code as ClosureType.SngClosure and Closure.SingleZip.
    ''' </summary>
    Friend Enum eyUClosure
        OverlapCF = SingleBreasted
        OverlapSideF = SurpliceClosure
        OverlapSideA = DoubleBreasted
        Button = FrontZipper
        CenterFrontBack = FrontOpening
        ZipSide = HiddenPlacket
        SkirtZipSideRT = ButtonPlacket
        ButtonLapFromSide = 40
        ButtonLapFromSideNoDart = DiagonalClosure
        SkirtDart = 10
    End Enum
    Friend Enum eyBClosure
        OverlapCF = BPlacket
        OverlapSideB = BOverlap
    End Enum
    Friend Enum enumPantStyleType
        StyleOptionType_Tapered = jmpBootyShorts
        StyleOptionType_Classic = jmpClassic
    End Enum
    Friend Enum enumLeftClosureType
        Closure_OneEyelet = 1
        Closure_SideZipper = SideZipper
    End Enum
    Friend Enum enumInsetPanelLocation
        ''' <summary>
        ''' Back_Panel_Only holds insetSide, so it matches wherever that code is tested.
        ''' </summary>
        Back_Panel_Only = insetSide
        Front_Panel_Only = insetFront
    End Enum
    Friend Enum enumTopStyleType
        StyleOptionType_Classic = 1
    End Enum
    Friend Enum PocketStyle
        None = 0
    End Enum
    Friend Enum CrotchCut
        NARROW = 1
        MED = 2
        WIDE = 3
    End Enum
    Friend Enum WAIST_FIT_Styles
        WfFlat = 1
    End Enum
    Friend Enum SleeveConstants
        SLEEVE_TANKTOP = 61
        SLEEVE_SLIP = 62
        SLEEVE_NONE = 0
    End Enum
    Friend Enum PanelConstants
        BODICE = panelInset
    End Enum
    ''' <summary>
    ''' These are plain 0 to 4, separate from the skirtLen constants used by eSkirtLenOption.
    ''' SKIRT_NONE is the default of an unset field.
    ''' </summary>
    Friend Enum SkirtLengthConstants
        SKIRT_NONE = 0
        SKIRT_TOWAIST = 1
        SKIRT_MINI = 2
        SKIRT_TOHIP = 3
        SKIRT_TOKNEE = 4
    End Enum
    ''' <summary>
    ''' styLYoke starts at 1 and has no zero member, so an unset field of this type holds 0, for
    ''' which Enum.IsDefined returns False. enumLYoke does name 0 as eNone.
    ''' </summary>
    Friend Enum styLYoke
        SlightlyFlatHip = 1
        DropGathered = 2
        DeepHip = 3
        DropPleated = 4
        DropHanky = 5
        DropDrape = 6
        LowSkirtHip = 7
    End Enum
    Friend Enum CAVUlength
        PEPLUM = 1
        CUT_PEPLUM = 2
    End Enum
    Friend Enum DartType
        NoNotches = 0
        One = 1
        ShapedSeam = 2
        TripleDart = 3
        Four = 4
    End Enum
    Friend Enum enGarLength
        Gown = 1
    End Enum
    Friend Enum enLKneeStyles
        Yoked = sktYoked
        SheathStyled = 2
        Petal = 3
    End Enum
    ''' <summary>
    ''' No is 1, so the default 0 of an unset EnumYesNo field is not No, and no member names 0.
    ''' eGender below likewise leaves 0 unnamed.
    ''' </summary>
    Friend Enum EnumYesNo
        No = 1
    End Enum
    Friend Enum eGender
        Men = 1
        Unisex = 2
    End Enum
    Friend Enum ProgramFlag70
        CB = 1
        CC = 2
        CC2 = 3
        Vendor = 4
    End Enum
    Friend Enum BackClosure
        Gusset = BGusset
    End Enum
    Friend Enum LeotardLegs
        ''' <summary>
        ''' CornerstoneOpen, LegLeotardStyle.llsLittleBoy and eLeotardLeg.P_LITTLEBOY all hold
        ''' leoLittleBoy.
        ''' </summary>
        CornerstoneOpen = leoLittleBoy
    End Enum
    Friend Enum SleeveHemShapes
        Round = slvHemNotched
        Exaggerated = slvHemPointed
        Bell = slvHemWingTip
    End Enum
    Friend Enum SleevePlackets
        NoPlacket = 0
    End Enum
    Friend Enum TaperType
        Knot = BKnottedNeck
    End Enum
    Friend Enum TrainType
        Rectangle = 1
        Trapezoid = 2
    End Enum
    Friend Enum WaistLks
        WL_SimpleBand = 1
        WL_Facing = 2
        WL_DoubleBand = 3
        WL_Sash = 4
        WL_Purse = 5
    End Enum
    Friend Enum PantClk
        C_ZipperFly = 1
    End Enum
    Friend Enum CuffType
        ctHem = 0
    End Enum
    Friend Enum ZipperMountType
        eSeparating = ZipTypeSeparating
    End Enum
    Friend Enum LegLeotardStyle
        llsLittleBoy = leoLittleBoy
    End Enum
    ''' <summary>
    ''' Zipper_Standard is the literal 4, and Hook_and_Bar to Self_Fabric_Ties are 41 to 44. None is
    ''' 0.
    ''' </summary>
    Friend Enum eClosureType
        Hook_and_Bar = 41
        Hook_and_Eye = 42
        Lacing = 43
        Zipper_Standard = 4
        Self_Fabric_Ties = 44
        None = 0
    End Enum
    ''' <summary>
    ''' Several members here share constants with SleeveHemShapes. P_GATHERED_DOLMAN and Round are
    ''' both slvHemNotched, P_TAPERED_DOLMAN and Exaggerated are both slvHemPointed, and
    ''' P_TAPERED_DOLMAN_MIDARM and Bell are both slvHemWingTip.
    ''' </summary>
    Friend Enum eSleeveHemShape
        P_TAPERED_CIRCLE_MIDARM = slvHemGodet
        P_GATHERED_DOLMAN = slvHemNotched
        P_TAPERED_DOLMAN = slvHemPointed
        P_TAPERED_DOLMAN_MIDARM = slvHemWingTip
        P_CUFFED_DOLMAN = 5
        P_BOWER = 6
    End Enum
    Friend Enum eLeotardLeg
        P_LITTLEBOY = leoLittleBoy
    End Enum
    Friend Enum eHemline
        Bell = 40
        Pyramid = 41
    End Enum
    Friend Enum eSleeve
        Puff = PuffSlv
        BellCuffPuff = 59
        ShortBellSleeve = 60
        Bishop = BishopSlv
    End Enum
    Friend Enum enumLDarts
        Darted = 1
    End Enum
    ''' <summary>
    ''' eWaist mixes the literals 1, 3 and 6 with waist constants. IndependentCasing equals
    ''' enumWaist.ContourBand, CurvedShapedWB equals enumWaist.ShapedBand, and CMGLWaistline equals
    ''' enumWaist.Straight.
    ''' </summary>
    Friend Enum eWaist
        SelfFabricCasing = 1
        IndependentCasing = WaistHighWaist
        FlatShapedWB = 3
        CurvedShapedWB = WaistFacing
        CMGLWaistline = Waistband
        CMGLWaistband = 6
    End Enum
    Friend Enum enumBlockStyles
        Princess = 40
        UpperPrincess = 41
    End Enum
    Friend Enum enumInsetPanels
        InsetPno = 40
    End Enum
    Friend Enum enumHemShapes
        Asymmetrical = 40
    End Enum
    Friend Enum enumNumBTorsoDarts
        eNone = 0
    End Enum
    Friend Enum enumUYoke
        eNone = 0
    End Enum
    Friend Enum enumCollarBodice
        eStraight = 1
    End Enum
    Friend Enum enumCollarRollType
        eRoll = 3
    End Enum
    Friend Enum enumShawlStyle
        eStandard = 1
    End Enum
    Friend Enum enumNotchShape
        eStraight = 1
    End Enum
    Friend Enum enumLapelStyle
        eTraditional = 1
    End Enum
    Friend Enum enumLapelShape
        eStraight = 1
    End Enum
    Friend Enum enumLining
        eFacingsOnly = 1
    End Enum
    Friend Enum enumSleevePlacket
        eNone = 0
    End Enum
    Friend Enum enumGodetStyleSleeve
        eTriangleSleeve = 1
    End Enum
    Friend Enum enumSlvEaseInDir
        eVertical = 1
    End Enum
    Friend Enum enumRaglanStyle
        eRaglanOnePiece = 1
    End Enum
    ''' <summary>
    ''' eShoulder 1 and ePrimarySeam 2 are literals beside armhole constants. eNoSeam 0 is the
    ''' default of an unset field.
    ''' </summary>
    Friend Enum enumArmholeSeam
        eShoulder = 1
        ePrimarySeam = 2
        eFacing = SleevelessArm
        eDolman = DolmanArm
        eRaglan = RaglanArm
        eKimono = KimonoArm
        eNoSeam = 0
    End Enum
    Friend Enum enumPeplumStyle
        eStraight = 1
    End Enum
    Friend Enum enumKimonoStyle
        eRounded = 1
    End Enum
    Friend Enum enumDartShape
        eStraight = 1
    End Enum
    Friend Enum enumMidriffStyle
        eStraight = 1
    End Enum
    Friend Enum enumCbBackStyle
        eStraight = 1
    End Enum
    Friend Enum enumStyleline
        ePrintline = 1
    End Enum
    Friend Enum enumInsetPleats
        eSidePanel = 1
    End Enum
    Friend Enum enumSkirtFlounce
        eCircular = 1
    End Enum
    Friend Enum enumStrapStyle
        eNoStrap = 0
    End Enum
    Friend Enum enumCasingStyle
        eCasingFacings = 1
    End Enum
    Friend Enum enumLPocket
        eNone = 0
    End Enum
    Friend Enum enumGodetStyleMain
        eTriangleMain = 1
    End Enum
    Friend Enum enumTrainStyle
        eNoTrain = 0
    End Enum
    Friend Enum enumHemlineStyle
        eStraight = 1
    End Enum
    Friend Enum enumWaistStyle
        eFitted = 1
    End Enum
    Friend Enum enumUClosure
        eUClosureNone = 0
    End Enum
    Friend Enum enumBClosure
        eBClosureNone = 0
    End Enum
    Friend Enum enumPantsHemline
        eHemlineNone = 0
    End Enum
    Friend Enum enumNumFWaistDarts
        eNone = 0
    End Enum
    ''' <summary>
    ''' enArmhole and ArmholeTypeEnum take the same three constants under different names. CAP and
    ''' enmScye are CasualArm, CUFF and enmBoatneck are TShirtArm, and FLAT and enmCurved are
    ''' ClassicArm.
    ''' </summary>
    Friend Enum enArmhole
        CAP = CasualArm
        CUFF = TShirtArm
        FLAT = ClassicArm
    End Enum
    Friend Enum enSleeveHemShape
        ARC = slvHemGathered
    End Enum
    Friend Enum ArmholeTypeEnum
        enmBoatneck = TShirtArm
        enmCurved = ClassicArm
        enmScye = CasualArm
    End Enum
    Friend Enum SleeveStyleEnum
        enmRibbedCuff = 63
    End Enum
    ''' <summary>
    ''' APMSection, General and ActivewearLib are NotInheritable and hold only an enum each, so they
    ''' act as name prefixes such as APMSection.Pattern.Yoke.
    ''' </summary>
    Friend NotInheritable Class APMSection
        Friend Enum Pattern
            Pocket = POCKETFLAG
            Collar = COLLARFLAG
            Sleeve = SLEEVEFLAG
            ''' <summary>
            ''' Yoke is the literal 11 among flag constants. It stays distinct from the other
            ''' Pattern members only while none of them equals 11.
            ''' </summary>
            Yoke = 11
            Body = TORSOFLAG
        End Enum
    End Class
    Friend NotInheritable Class General
        Friend Enum Units
            ' GetSeamsByUnits returns the seam allowance as it is under Metric and converts it to
            ' centimetre text otherwise, so Metric holds the inch code.
            Metric = 0
        End Enum
    End Class
    Friend NotInheritable Class ActivewearLib
        Friend Enum eSeamHem
            ''' <summary>
            ''' Ribbing holds SkirtHemRibbing, a constant from the same SkirtHem family that
            ''' enumHemLineTreatment uses.
            ''' </summary>
            Ribbing = SkirtHemRibbing
        End Enum
    End Class
End Module
