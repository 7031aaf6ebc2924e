''' <summary>
''' A Module's members are shared and usable without qualification anywhere in ElraDor. Friend
''' keeps them inside this assembly. Codes with no As clause take their type from the Integer
''' literal.
''' </summary>
Module modConstants

    ' GARMENT TYPES
    Friend Const gtSloper = 1
    ''' <summary>
    ''' Garment-type codes run 1 to 16 and then 18 to 22, so no garment code takes the value 17; an
    ''' Integer field of this kind left at its default of 0 matches none of them.
    ''' </summary>
    Friend Const gtTop = 2
    Friend Const gtDress = 3
    Friend Const gtJacket = 4
    Friend Const gtJumpsuit = 5
    Friend Const gtPants = 6
    Friend Const gtSheath = 7
    Friend Const gtSkirt = 8
    Friend Const gtAccessories = 9
    Friend Const gtFoundation = 10
    Friend Const gtActivewear = 11
    Friend Const gtSwimwear = 12
    Friend Const gtInfants = 13
    Friend Const gtToddlers = 14
    Friend Const gtHistoric = 14
    Friend Const gtCollections = 15
    ''' <summary>
    ''' The codes from gtPMB06 to gtPMB10 are consecutive, 18 to 22, so a test such as v &gt;=
    ''' gtPMB06 And v &lt;= gtPMB10 selects exactly those five; gtPMB05 at 16 falls outside that
    ''' range and needs its own comparison.
    ''' </summary>
    Friend Const gtPMB05 = 16 ' Classic Top Skirt, Pants
    Friend Const gtPMB06 = 18 ' V-Neck Top, Jacket, Slim Pants
    Friend Const gtPMB07 = 19 ' Sleeveless Top, Flounce Skirt, Cap Sleeve Dress
    Friend Const gtPMB08 = 20 ' Princess Seamed Tunic, Straight Skirt, Bell Sleeve Dress
    Friend Const gtPMB09 = 21 ' Sweetheart Corset, Gathered Skirt, Set In Sleeve Dress
    Friend Const gtPMB10 = 22 ' Sweetheart Corset, Legging, Set In Sleeve Dress

    ' PCS FOR BENCHMARKING ENTIRE SET = PLUS OR SEWing GENius SOFTWARE
    Friend Const patFront = 1
    ''' <summary>
    ''' Piece codes 1 to 12 alternate front and back, odd for front and even for back, but the
    ''' pattern stops there: 13 and 14 are both fronts and 15 and 16 are both backs, so a parity
    ''' test such as v Mod 2 = 1 only identifies a front piece within 1 to 12.
    ''' </summary>
    Friend Const patBack = 2
    Friend Const patCFront = 3
    Friend Const patCBack = 4
    Friend Const patSSFront = 5
    Friend Const patSSBack = 6
    Friend Const patSFront = 7
    Friend Const patSBack = 8
    Friend Const patYFront = 9
    Friend Const patYBack = 10
    Friend Const patYSFront = 11
    Friend Const patYSBack = 12
    Friend Const patFacingFront = 13
    Friend Const patSFacingFront = 14
    Friend Const patFacingBack = 15
    Friend Const patSFacingBack = 16

    ' INTERFACE
    Friend Const giInterfaceDesigner = 0 'Designer
    ''' <summary>
    ''' The interface choice has two values, with Designer at 0, so an Integer setting that was
    ''' never assigned reads as the Designer interface.
    ''' </summary>
    Friend Const giInterfaceClassic = 1 'Classic

    ' TIPS OF THE DAY IDENTIFIERS (two places)
    Friend Const remSaveFiles = 1
    ''' <summary>
    ''' Tip identifiers run 1 to 16 with no gaps, so a loop From remSaveFiles To remReminder5 visits
    ''' each tip exactly once.
    ''' </summary>
    Friend Const remReviewSummary = 2
    Friend Const remSeams = 3
    Friend Const remReviewGuideSheet = 4
    Friend Const remSetFitDefaults = 5
    Friend Const remAddNotes = 6
    Friend Const remCheckUpdates = 7
    Friend Const remPrintMarks = 8
    Friend Const remPrintPDF = 9
    Friend Const remTakeMeas = 10
    Friend Const remNewCollections = 11
    Friend Const remReminder1 = 12
    Friend Const remReminder2 = 13
    Friend Const remReminder3 = 14
    Friend Const remReminder4 = 15
    Friend Const remReminder5 = 16

    ' SPECIAL MESSAGES IDENTIFIERS
    Friend Const remShowSave = 0
    ''' <summary>
    ''' The remShow codes (0 to 3) and the msg codes (1 to 4) overlap each other and the tip
    ''' identifiers above; for example 2 is remReviewSummary, remShowMeasures or msgTouchMode, so a
    ''' value means something only together with the variable that holds it.
    ''' </summary>
    Friend Const remShowDefaults = 1
    Friend Const remShowMeasures = 2
    Friend Const remShowGarments = 3
    Friend Const msgFullScreen = 1
    Friend Const msgTouchMode = 2
    Friend Const msgSketches = 3
    Friend Const msgShowMe = 4

    ' USERMANUAL SECTION CONSTANTS
    Friend Const smWelcome = 1
    ''' <summary>
    ''' Manual sections 1 to 5 and welcome sections 1 to 6 also share numbers, so a section value
    ''' cannot be passed from one list to the other.
    ''' </summary>
    Friend Const smTechSupport = 2
    Friend Const smMeasure = 3
    Friend Const smMeasSupport = 4
    Friend Const smTroubleshooting = 5

    ' WELCOME SCREEN SECTION CONSTANTS
    Friend Const welMeasure = 1
    ''' <summary>
    ''' Removing welSE and moving the later codes down would change what every existing value from 3
    ''' to 6 means, so its slot at 2 keeps welOpenEdit through welYC fixed.
    ''' </summary>
    Friend Const welSE = 2 'Not used for new UserSettings
    Friend Const welOpenEdit = 3
    Friend Const welWildStyles = 4
    Friend Const welPE = 5
    Friend Const welYC = 6

    ' DRAG POINTS
    Friend Const BodySideLeft = 0
    ''' <summary>
    ''' These equal bodLeft and bodRight (0 and 1), so the two pairs compare equal by value, and an
    ''' unassigned Integer side reads as left.
    ''' </summary>
    Friend Const BodySideRight = 1

    ' COMMON LINES

    Friend Const LineDotted = 9
    ''' <summary>
    ''' Line-style codes are not a sequence (9, 18, 41, 26, 13), so they can't be looped over or
    ''' range-tested; each has to be matched by name.
    ''' </summary>
    Friend Const LineDashed = 18
    Friend Const LineDotDash = 41
    Friend Const LineDashed3 = 26
    Friend Const LineSolidDashed = 13

    ' SEWGEN CONSTANTS
    Friend Const conPrintPatterns = 1
    ''' <summary>
    ''' Action codes 1 to 4 form their own list and share numbers with giFront and giBack below, so
    ''' an action value and a side value must stay in separate variables.
    ''' </summary>
    Friend Const conSavePatterns = 2
    Friend Const conSaveSummary = 3
    Friend Const conPrintSummary = 4
    Friend Const giFront = 1
    ''' <summary>
    ''' giFront and giBack equal patFront and patBack (1 and 2), so a side held in either form
    ''' compares equal to the other.
    ''' </summary>
    Friend Const giBack = 2

    ' CONVERTED SIZEKITS
    Friend Const PMB7 = 1
    ''' <summary>
    ''' Sizekit codes run 1 to 7 with no gaps, so PMB7 and SEWGEN bound a loop over every kit.
    ''' </summary>
    Friend Const PMC7 = 2
    Friend Const PMT7 = 3
    Friend Const PMV7 = 4
    Friend Const JALTELIX7 = 5
    Friend Const WTD7 = 6
    Friend Const SEWGEN = 7

    ' SHOWWINDOW PARAMETERS
    Friend Const sw_Minimized = 1
    ''' <summary>
    ''' The window-state values 0, 1 and 2 for normal, minimized and maximized follow the numbering
    ''' of .NET's FormWindowState enum, not Win32 ShowWindow, where 0 hides the window and 1, 2 and
    ''' 3 show it normal, minimized and maximized.
    ''' </summary>
    Friend Const sw_Normal = 0
    Friend Const sw_Maximized = 2
    ''' <summary>
    ''' Unlike the three values above, SW_SHOWDEFAULT carries the Win32 ShowWindow number 10, so
    ''' only this one lines up with that API's command values.
    ''' </summary>
    Friend Const SW_SHOWDEFAULT = 10

    ' MATHEMATICAL CONSTANTS
    Friend Const PI As Double = 3.14159265358979
    ''' <summary>
    ''' Being a fixed Double, the tolerance does not scale with magnitude: a gap of 0.004 is under
    ''' it whether the values compared are near 1 or near 1000, while a gap of 0.006 is not.
    ''' </summary>
    Friend Const Epsilon As Double = 0.005

    ' CONSTANTS FOR MESSAGE BOXES
    Friend Const MsgBoxOk = 1
    ''' <summary>
    ''' Button-set codes 1 to 3 and answer codes 0 to 3 are this program's own numbering, not Visual
    ''' Basic's MsgBoxStyle or MsgBoxResult values (there YesNo is 4, Yes 6, No 7 and Cancel 2), so
    ''' they don't match MsgBox arguments or return values directly.
    ''' </summary>
    Friend Const MsgBoxYesNo = 2
    Friend Const MsgBoxYesNoCancel = 3
    ''' <summary>
    ''' MsgOk is 0, so an answer variable that was never assigned reads as Ok; MsgYes at 2 shares
    ''' its number with MsgBoxYesNo, so answer codes and button-set codes can't share a variable.
    ''' </summary>
    Friend Const MsgOk = 0
    Friend Const MsgYes = 2
    Friend Const MsgNo = 1
    Friend Const MsgCancel = 3

#Region "OBJECTS CONSTANTS"
    ''' <summary>
    ''' Object-kind codes are sparse (1, 2, 3, 4, 7, 8, 14, 102, 103) and listed out of order;
    ''' objParabola and objSpecs sit above 100, so a range test over the low codes leaves those two
    ''' out.
    ''' </summary>
    Friend Const objArcs = 8
    Friend Const objCircles = 3
    Friend Const objParabola = 102
    Friend Const objLines = 1
    Friend Const objPoints = 2
    Friend Const objRectangles = 4
    Friend Const objText = 7
    Friend Const objSymbols = 14
    Friend Const objSpecs = 103

#End Region ' OBJECTS

#Region "EXTENTS AND CHAIN LINES CONSTANTS"
    ''' <summary>
    ''' Each XIndexN equals N, 0 through 5, so these index a zero-based array directly, and such an
    ''' array needs an upper bound of at least XIndex5.
    ''' </summary>
    Friend Const XIndex0 = 0
    Friend Const XIndex1 = 1
    Friend Const XIndex2 = 2
    Friend Const XIndex3 = 3
    Friend Const XIndex4 = 4
    Friend Const XIndex5 = 5

#End Region

#Region "FIGURES CONSTANTS"

    ''' <summary>
    ''' Figure codes are zero-based, 0 to 4, so an unassigned Integer figure reads as figWomen.
    ''' </summary>
    Friend Const figWomen = 0
    Friend Const figMen = 1
    Friend Const figChildren = 2
    Friend Const figBoy = 3
    Friend Const figGirl = 4

#End Region ' FIGURES CONSTANTS

#Region "MEASUREMENT CONSTANTS"
    ' MEASUREMENT CONSTANTS
    Friend Const mChest = 1
    ''' <summary>
    ''' Measurement ids run 1 to 23 with no gaps, so For m = mChest To mSeated visits each once; an
    ''' array indexed by them needs an upper bound of 23 and its slot 0 matches no measurement.
    ''' </summary>
    Friend Const mCb = 2 'Center Back Length
    Friend Const mBWidth = 3
    Friend Const mNeck = 4
    Friend Const mWaist = 5
    Friend Const mHip = 6
    Friend Const mCrotchLength = 7
    Friend Const mBicep = 8
    Friend Const mHeight = 9
    Friend Const mWeight = 10
    Friend Const mBraSize = 11
    Friend Const mCf = 12 'Center Front Length
    Friend Const mFWidth = 13
    Friend Const mFSlope = 14
    Friend Const mBSlope = 15
    Friend Const mBustRadius = 16
    Friend Const mBraBust = 17
    Friend Const mBustDepth = 18
    Friend Const mBustPt = 19
    Friend Const mBraBustPt = 20
    Friend Const mBustMound = 21
    Friend Const mBustCurve = 22
    Friend Const mSeated = 23
#End Region

#Region "STRETCH TYPES FOR FABRICS"
    ' STRETCHES FOR FABRICS NEW 2/14/2006
    ' LABELS ARE IN ItemMaster.blLabelStretch for "Stretch" property
    ' for front page label when printing.
    Friend Const stNoStretch = 0
    ''' <summary>
    ''' Stretch codes run 0 to 8 with no gaps, the blank line before stSuper included, and
    ''' stNoStretch at 0 is what an unassigned Integer holds.
    ''' </summary>
    Friend Const stWoven = 1
    Friend Const stStable = 2
    Friend Const stModerate = 3
    Friend Const stStretchy = 4

    Friend Const stSuper = 5
    Friend Const stTwoWay = 6
    Friend Const stFourWay = 7
    Friend Const stRib = 8
#End Region


#Region "NEW IPART CONSTANTS FOR TORSO, COLLAR, SLEEVE, LOWER"
    ' New IPart constants for BasePart - Torso:
    Friend Const TORSOFLAG = 1
    ''' <summary>
    ''' Part flags run 1 to 6, one per kind of part, so 0 matches no part.
    ''' </summary>
    Friend Const COLLARFLAG = 2
    Friend Const SLEEVEFLAG = 3
    Friend Const POCKETFLAG = 4
    Friend Const LOWERFLAG = 5
    Friend Const DEFAULTSFLAG = 6

    '   New constants for collars: cutstyle:
    Friend Const SlackCut = 1
    ''' <summary>
    ''' These cut codes share values with SlimCut through StraightCut further down: 2 is TrousersCut
    ''' here and TaperedCut there, so which list applies depends on the field being read.
    ''' </summary>
    Friend Const TrousersCut = 2
    Friend Const JeansCut = 3

    '  New constants for LowerPart Waistline positions:
    Friend Const NoWaistline = 0
    ''' <summary>
    ''' Waistline positions run 0 to 4, and NoWaistline at 0 is what an unassigned Integer holds.
    ''' </summary>
    Friend Const WaistLength = 1
    Friend Const MidriffLength = 2
    Friend Const EmpireLength = 3
    Friend Const DropLength = 4

    '  New constants for DressLength parameters
    Friend Const DressLength = 0
    ''' <summary>
    ''' DressLength and TopLength are the only two codes in this group, 0 and 5, so any other value
    ''' matches neither.
    ''' </summary>
    Friend Const TopLength = 5

    ' Minimum front top dart constants:
    Friend Const FNoDart = 0
    ''' <summary>
    ''' Front dart codes run 0 to 15 with no gaps, and the back dart codes reuse the same numbers
    ''' for other darts (1 is USideDart at the front but BShoulderPrincess at the back), so front
    ''' and back values can't be compared or copied across.
    ''' </summary>
    Friend Const USideDart = 1
    Friend Const UFrenchDart = 2
    Friend Const UWaistDart = 3
    Friend Const UShoulderDart = 4
    Friend Const UArmscyeDart = 5
    Friend Const UNecklineDart = 6
    Friend Const UCenterDart = 7
    Friend Const UShoulderPrincess = 8
    Friend Const UArmPrincess = 9
    Friend Const UPanelStyleline = 10
    Friend Const UGathers = 11 'NOT USED - DO NOT USE
    Friend Const UNeckPrincess = 12
    Friend Const UPrincessPanel = 13
    Friend Const UAsymmetric = 14
    Friend Const UIntersecting = 15

    '   Minimum back top dart constants:
    Friend Const BNoDart = 0
    Friend Const BShoulderPrincess = 1
    Friend Const BArmPrincess = 2
    Friend Const BNeckPrincess = 3
    Friend Const BPrincessPanel = 4
    Friend Const BShoulderDart = 5
    Friend Const BNeckDart = 6
    Friend Const BArmscyeDart = 7
    Friend Const BCenterDart = 8
    Friend Const BArmscyeUnsewn = 9
    Friend Const BActionPleat = 10
    Friend Const BBackVent = 11

    ' BODY SIDES LEFT, RIGHT. (For machine stitch, lapel direction)
    Friend Const bodLeft = 0
    Friend Const bodRight = 1
#End Region

#Region "NEW SLEEVE ARM TYPES"
    ' New constants for SleevePart ArmTypes: =================================
    Friend Const ClassicArm = 1
    ''' <summary>
    ''' Arm types run 1 to 11 and don't match the sleeve-style numbers even where the names agree,
    ''' for example RaglanArm is 6 but RaglanSlv is 21, so going from one to the other takes an
    ''' explicit mapping.
    ''' </summary>
    Friend Const CasualArm = 2
    Friend Const TShirtArm = 3
    Friend Const SleevelessArm = 4
    Friend Const StraightArm = 5
    Friend Const RaglanArm = 6
    Friend Const DolmanArm = 7
    Friend Const KimonoArm = 8
    Friend Const PeasantArm = 9
    Friend Const SquareArm = 10
    Friend Const HalterArm = 11
#End Region

#Region "TOP, FOUNDATION, ACTIVEWEAR CONSTANTS"
    ' TOP, FOUNDATION, ACTIVEWEAR CONSTANTS
    ' COMBINED LIST OF FRONT AND BACK CLOSURES
    Friend Const NoClosure = 0
    Friend Const LBackZipper = 1
    Friend Const FrontZipper = 2
    Friend Const SingleBreasted = 3
    Friend Const DoubleBreasted = 4
    Friend Const ButtonPlacket = 5
    Friend Const SideZipper = 6
    ''' <summary>
    ''' LBackButton is 100 rather than 7, so the list skips 7 and a range test from NoClosure to
    ''' DropFront does not include it.
    ''' </summary>
    Friend Const LBackButton = 100
    Friend Const HiddenPlacket = 8
    Friend Const ZipperFly = 9
    Friend Const VeeFront = 10
    Friend Const DiagonalClosure = 11
    Friend Const SurpliceClosure = 12
    Friend Const BandClosure = 13
    Friend Const ButtonFly = 14
    Friend Const SideButton = 15
    Friend Const SideGusset = 16 'not used
    Friend Const FrontOpening = 17
    Friend Const DropFront = 18

    ' BACK CLOSURE CONSTANTS
    Friend Const BBackZipper = 1
    ''' <summary>
    ''' Back closure codes run 1 to 6 as their own list; BBackZipper and LBackZipper are both 1, but
    ''' from 2 onward the numbers name different closures in the two lists.
    ''' </summary>
    Friend Const BGusset = 2
    Friend Const BPlacket = 3
    Friend Const BOverlap = 4
    Friend Const BackOpening = 5
    Friend Const BackHooks = 6

    ' TOP, FOUNDATION, ACTIVEWEAR FRONT NECK CONSTANTS
    Friend Const JewelNeck = 1
    ''' <summary>
    ''' Front necklines run 1 to 60 with no gaps; the back list agrees with them only for jewel,
    ''' scoop, V, boat and square (1 to 4 and 6), and after that diverges, for example CurvedVeeNeck
    ''' 16 against BCurvedVeeNeck 5.
    ''' </summary>
    Friend Const ScoopNeck = 2
    Friend Const VNeck = 3
    Friend Const BoatNeck = 4
    Friend Const SweetheartNeck = 5
    Friend Const SquareNeck = 6
    Friend Const FunnelNeck = 7
    Friend Const DrapedNeck = 8
    Friend Const TriangleNeck = 9
    Friend Const KeyholeNeck = 10
    Friend Const LapelNeck = 11
    Friend Const ShawlNeck = 12
    Friend Const SurpliceNeck = 13
    Friend Const BandNeck = 14
    Friend Const BuiltUpNeck = 15
    Friend Const CurvedVeeNeck = 16
    Friend Const VeeBoatNeck = 17
    Friend Const DiamondNeck = 18
    Friend Const HorseshoeNeck = 19
    Friend Const CowlNeck = 20
    Friend Const CrossoverNeck = 21
    Friend Const StraightNeck = 22
    Friend Const SabrinaNeck = 23
    Friend Const PleatedNeck = 24
    Friend Const ShirredNeck = 25
    Friend Const SteppedNeck = 26
    Friend Const TajNeck = 27
    Friend Const JeweledVeeNeck = 28
    Friend Const VeeFrontNeck = 29
    Friend Const DiagonalNeck = 30
    Friend Const CrewNeck = 31
    Friend Const VeeCrewNeck = 32
    Friend Const PleatedCowlNeck = 33
    Friend Const ShelleyNeck = 34
    Friend Const SallyNeck = 35
    Friend Const VictorianNeck = 36
    Friend Const AsianNeck = 37
    Friend Const GatheredNeck = 38
    Friend Const CardiganNeck = 39
    Friend Const PlungeNeck = 40
    Friend Const BellNeck = 41
    Friend Const CurvedShelleyNeck = 42
    Friend Const DiagonalKeyholeNeck = 43
    Friend Const DoublePointedNeck = 44
    Friend Const InvertedTriangleNeck = 45
    Friend Const HeartNeck = 46
    Friend Const NotchedScoopNeck = 47
    Friend Const NotchedSquareNeck = 48
    Friend Const NotchedVeeNeck = 49
    Friend Const OvalNeck = 50
    Friend Const OpenSquareNeck = 51
    Friend Const PetalNeck = 52
    Friend Const PointedNeck = 53
    Friend Const PointedUpVeeNeck = 54
    Friend Const PointedSweetheartNeck = 55
    Friend Const RoundedSquareNeck = 56
    Friend Const ScallopedNeck = 57
    Friend Const StarNeck = 58
    Friend Const TeardropNeck = 59 'blFrontNeckLine
    Friend Const TunicNeck = 60

    ' BACK NECKLINE CONSTANTS =================================================

    Friend Const BJewelNeck = 1
    Friend Const BScoopNeck = 2
    Friend Const BVNeck = 3
    Friend Const BBoatNeck = 4
    Friend Const BCurvedVeeNeck = 5
    Friend Const BSquareNeck = 6
    Friend Const BDiamondNeck = 7
    ''' <summary>
    ''' Back neckline codes skip 8 and 9, going from BDiamondNeck at 7 to BFunnelNeck at 10, so a
    ''' loop from BJewelNeck to BPleatedCowlNeck meets two values with no name; RacerBack at 15
    ''' belongs to this series despite lacking the B prefix.
    ''' </summary>
    Friend Const BFunnelNeck = 10
    Friend Const BBuiltUpNeck = 11
    Friend Const BVictorianNeck = 12
    Friend Const BSabrinaNeck = 13
    Friend Const BKeyHoleNeck = 14
    Friend Const RacerBack = 15
    Friend Const BStraightNeck = 16
    Friend Const BCrewNeck = 17
    Friend Const BBellNeck = 18
    Friend Const BCowlNeck = 19
    Friend Const BDoubleDiamondNeck = 20
    Friend Const BDoubleKeyholeNeck = 21
    Friend Const BDoublePointedNeck = 22
    Friend Const BDoubleTriangleNeck = 23
    Friend Const BHeartNeck = 24
    Friend Const BHexagonNeck = 25
    Friend Const BHorseshoeNeck = 26
    Friend Const BInvertedTriangleNeck = 27
    Friend Const BKnottedNeck = 28
    Friend Const BLacedNeck = 29
    Friend Const BOpenCowlNeck = 30
    Friend Const BOpenScallopNeck = 31
    Friend Const BOpenSquareNeck = 32
    Friend Const BOvalNeck = 33
    Friend Const BPetalNeck = 34
    Friend Const BPlungeNeck = 35
    Friend Const BPointedNeck = 36
    Friend Const BRoundedSquareNeck = 37
    Friend Const BScallopedNeck = 38
    Friend Const BStarNeck = 39
    Friend Const BSweetheartNeck = 40
    Friend Const BTeardropNeck = 41
    Friend Const BTriangleNeck = 42
    Friend Const BTunicNeck = 43
    Friend Const BWideDiamondNeck = 44
    Friend Const BWideVeeNeck = 45
    Friend Const BPleatedCowlNeck = 46

#End Region

#Region "NEW SLEEVE CONSTANTS"
    ' NEW SLEEVE CONSTANTS=================================================================
    Friend Const FacingSlv = 1
    ''' <summary>
    ''' Sleeve styles run 1 to 48 with no gaps, so 0 matches no sleeve.
    ''' </summary>
    Friend Const SetInSlv = 2
    Friend Const DartedCapSlv = 3
    Friend Const PetalSlv = 4
    Friend Const BellSlv = 5
    Friend Const SplitSlv = 6
    Friend Const CapSlv = 7
    Friend Const PuffSlv = 8
    Friend Const DartedSplitSlv = 9
    Friend Const CowlSlv = 10
    Friend Const PleatedSlv = 11
    Friend Const CircularSlv = 12
    Friend Const OffsetCircleSlv = 13
    Friend Const JulietSlv = 14
    Friend Const ShirredSlv = 15
    Friend Const TwoPieceSlv = 16
    Friend Const OverarmSeamSlv = 17
    Friend Const LegOMuttonSlv = 18
    Friend Const LanternSlv = 19
    Friend Const OversizedSlv = 20
    Friend Const RaglanSlv = 21
    Friend Const DolmanSlv = 22
    Friend Const KimonoSlv = 23
    Friend Const PeasantSlv = 24
    Friend Const RuffleSlv = 25
    Friend Const BishopSlv = 26
    Friend Const CutOnCapSlv = 27
    Friend Const HalfCircleSlv = 28
    Friend Const FlangeSlv = 29
    Friend Const FitFlareSlv = 30
    Friend Const ShortCapSlv = 31
    Friend Const TwoPcCurvedSlv = 32
    Friend Const ThreePcCurvedSlv = 33
    Friend Const FlaredGoredSlv = 34
    Friend Const JulietPointedSlv = 35
    Friend Const SlitSlv = 36
    Friend Const ShortFlangeSlv = 37
    Friend Const CutOnFlaredSlv = 38
    Friend Const RuchedSlv = 39
    Friend Const TieSlv = 40
    Friend Const OffShoulderSlv = 41
    Friend Const TieredSlv = 42
    Friend Const BindingSlv = 43
    Friend Const CenterPlacketSlv = 44
    Friend Const CrescentSlv = 45
    Friend Const CapeletSlv = 46
    Friend Const ShapedTwoPcSlv = 47
    Friend Const PuffedCapSlv = 48
    ''' <summary>
    ''' These five styles all equal 100, above the 1 to 48 run, so a test for any one of them is
    ''' true for all five and a value of 100 cannot tell them apart.
    ''' </summary>
    Friend Const DrapedSlv = 100
    Friend Const FullOffShoulderSlv = 100
    Friend Const CapeSlv = 100
    Friend Const MockTwoPcSlv = 100
    Friend Const CaftanSlv = 100
#End Region

#Region "FRONT CUFFS CONSTANTS"
    ' FRONT CUFFS CONSTANTS
    Friend Const BarrelCuffs = 1
    ''' <summary>
    ''' Cuff codes run 1 to 25 with no gaps, so an unassigned Integer cuff matches none of them.
    ''' </summary>
    Friend Const FrenchCuffs = 2
    Friend Const BandCuffs = 3
    Friend Const WesternCuffs = 4
    Friend Const FlounceCuffs = 5
    Friend Const OffsetFlounceCuffs = 6
    Friend Const RollUpCuffs = 7
    Friend Const RibCuffs = 8
    Friend Const WingCuffs = 9
    Friend Const HandkerchiefCuffs = 10
    Friend Const StandOutCuffs = 11
    Friend Const AngledCuffs = 12
    Friend Const TabCuffs = 13
    Friend Const MockFrenchCuffs = 14
    Friend Const PetalCuffs = 15
    Friend Const RuffleCuffs = 16
    Friend Const TieCuffs = 17
    Friend Const PleatedCuffs = 18
    Friend Const ShirtCuffs = 19
    Friend Const FacingCuffs = 20
    Friend Const BindingCuffs = 21
    Friend Const FoldBackCuffs = 22
    Friend Const FacedZipperCuffs = 23
    Friend Const CasingCuffs = 24
    Friend Const MittenCuffs = 25
#End Region

#Region "TOP COLLAR CONSTANTS"
    ' TOP COLLAR CONSTANTS
    Friend Const Collarless = 0
    ''' <summary>
    ''' Collar codes cover 0 to 63 with no gaps, and Collarless at 0 is what an unassigned Integer
    ''' holds.
    ''' </summary>
    Friend Const ConvertibleCol = 1
    Friend Const ShirtCol = 2
    Friend Const CrossOverCol = 3
    Friend Const MandarinCol = 4
    Friend Const BandCol = 5
    Friend Const NehruCol = 6
    Friend Const VeeRibbingCol = 7
    Friend Const KnitBandCol = 8
    Friend Const TurtleNeckCol = 9
    Friend Const SportHoodCol = 10
    Friend Const TabCol = 11
    Friend Const RuffleCol = 12
    Friend Const FlatCol = 13
    Friend Const PeterPanCol = 14
    Friend Const OffShoulderCol = 15
    Friend Const FittedHoodCol = 16
    Friend Const LooseHoodCol = 17
    Friend Const VNeckCol = 18
    Friend Const SailorCol = 19
    Friend Const SailorInsetCol = 20
    Friend Const ItalianCol = 21
    Friend Const FlounceCol = 22
    Friend Const BindingCol = 23
    Friend Const CowlCol = 24
    Friend Const SquareNeckCol = 25
    Friend Const NotchedCol = 26
    Friend Const ShawlCol = 27
    Friend Const RevereCol = 28
    Friend Const RibbingCol = 29
    Friend Const DartedCol = 30
    Friend Const InsetCowlCol = 31
    Friend Const WrappedTieCol = 32
    Friend Const DrapedCol = 33
    Friend Const BoatNeckCol = 34
    Friend Const GatheredCol = 35
    Friend Const StandFallCol = 36
    Friend Const SportCol = 37
    Friend Const HenleyCol = 38
    Friend Const MockTurtleneckCol = 39
    Friend Const VeeNotchedCol = 44
    Friend Const VeeStarCol = 45
    Friend Const VeeWingCol = 46
    Friend Const VeeCloverCol = 47
    Friend Const CutOnBandCol = 48
    ''' <summary>
    ''' PleatedCol through SquareCol (40 to 43) appear after CutOnBandCol at 48, so source order is
    ''' not numeric order; the values still fill the gap between MockTurtleneckCol at 39 and
    ''' VeeNotchedCol at 44.
    ''' </summary>
    Friend Const PleatedCol = 40
    Friend Const WingTipCol = 41
    Friend Const BowTieCol = 42
    Friend Const SquareCol = 43
    Friend Const ScoopNeckCol = 49
    Friend Const DressShirtCol = 50
    Friend Const ShapedHoodCol = 51
    Friend Const CapeCol = 52
    Friend Const BerthaCol = 53
    Friend Const SideDrapeCol = 54
    Friend Const WrappedConvertibleCol = 55
    Friend Const WrappedVeeCol = 56
    Friend Const WrappedFlatCol = 57
    Friend Const FlatJabotCol = 58
    Friend Const VeeJabotCol = 59
    Friend Const VeeTieCol = 60
    Friend Const FlatTieCol = 61
    Friend Const ShoulderTiesCol = 62
    Friend Const BackTieCol = 63
#End Region

#Region "SHAWL NOTCHES CONSTANTS"
    ' SHAWL NOTCHES CONSTANTS
    Friend Const ShawlVNotch = 1
    ''' <summary>
    ''' Shawl notch shapes run 1 to 3.
    ''' </summary>
    Friend Const ShawlSquareNotch = 2
    Friend Const ShawlRoundNotch = 3
#End Region

#Region "LOWERPART CONSTANTS"
    ' CONSTANTS FOR LowerPart.blCutStyle: Cut of Pants, Shorts, Jeans
    Friend Const SlimCut = 1
    ''' <summary>
    ''' Cut styles run 1 to 5 in their own list.
    ''' </summary>
    Friend Const TaperedCut = 2
    Friend Const FlaredCut = 3
    Friend Const StraightCut = 4
    Friend Const BootCut = 5

    'LowerPart.blCutStyle
    Friend Const WaistFitted = 1
    Friend Const WaistSemiFitted = 2
    Friend Const WaistUnFitted = 3

    'Types of Pants, Shorts, Jeans, and Skirt waist closurers: LowerPart.blWaistClosure
    Friend Const WaistCasing = 1
    ''' <summary>
    ''' Waist closure codes run 1 to 7 and then 10 to 15, so 8 and 9 match no closure.
    ''' </summary>
    Friend Const Waistband = 2
    Friend Const WaistDrawstring = 3
    Friend Const WaistYoked = 4
    Friend Const WaistHighWaist = 5
    Friend Const WaistRibbing = 6
    Friend Const WaistFacing = 7
    Friend Const WaistElasticBack = 10
    Friend Const WaistContoured = 11
    Friend Const WaistElasticFront = 12
    Friend Const WaistDartsElastic = 13
    Friend Const WaistCurved = 14
    Friend Const WaistFacedElastic = 15
#End Region

#Region "YOKES CONSTANTS"
    '============================================================================
    ' YOKES CONSTANTS
    '============================================================================

    '  CONSTANTS FOR SKIRT AND PANTS YOKED SEAMS FRONT AND BACK:
    Friend Const YokeSeamChest = 1
    ''' <summary>
    ''' Yoke seam positions 1 to 5 and the skirt yoke styles below, 1 to 4, are separate lists that
    ''' share numbers.
    ''' </summary>
    Friend Const YokeSeamShoulder = 2
    Friend Const YokeSeamArmscye = 3
    Friend Const YokeSeamNeck = 4
    Friend Const YokeSeamTuxedo = 5

    '  NEW SKIRT YOKE CONSTANTS
    Friend Const YokeStyleStraight = 1
    Friend Const YokeStyleCurved = 2
    Friend Const YokeStyleVee = 3
    Friend Const YokeStyleTieFront = 4
#End Region

#Region "HEM CONSTANTS"
    '============================================================================
    ' CONSTANTS FOR HEM OF DRESS, JACKET, TOP, FOUNDATION, ACTIVEWEAR, SWIMWEAR,
    ' HEMLINES (IF ANY) RIGHT AND LEFT FRONT AND BACK.
    '============================================================================
    Friend Const HemFlared = 2
    ''' <summary>
    ''' HemFlared and HemTapered share values 2 and 3 with HemShirtTail and HemVFront, so the same
    ''' stored number reads as either name depending on which list the reading code checks.
    ''' </summary>
    Friend Const HemTapered = 3
    Friend Const HemStraight = 1
    Friend Const HemShirtTail = 2
    Friend Const HemVFront = 3
    Friend Const HemWeskit = 4
    Friend Const HemVSide = 5
    Friend Const HemHighLow = 6
    Friend Const HemVBack = 7
    Friend Const HemShirred = 8
    Friend Const HemVFrontBack = 9
    Friend Const HemFishTail = 10
    Friend Const HemRoundFront = 11
#End Region

#Region "POCKET CONSTANTS"
    ' Pocket CONSTANTS
    '================================
    Friend Const pktZipPouch = 1
    ''' <summary>
    ''' Pocket codes cover 1 to 10, but two pairs are listed with their values swapped (pktScoop 7
    ''' before pktWestern 6, pktJeans 9 before pktSlash 8).
    ''' </summary>
    Friend Const pktWelt = 2
    Friend Const pktInseam = 3
    Friend Const pktControl = 4
    Friend Const pktTrouser = 5
    Friend Const pktScoop = 7
    Friend Const pktWestern = 6
    Friend Const pktJeans = 9
    Friend Const pktSlash = 8
    Friend Const pktFrontHip = 10
#End Region

#Region "SKIRT CONSTANTS"
    '========================================================================
    '   CONSTANTS FOR SKIRT
    '========================================================================
    Friend Const sktClassic = 1
    ''' <summary>
    ''' Skirt styles run 1 to 23 with no gaps; the yoke style list below starts again at 1.
    ''' </summary>
    Friend Const sktPegged = 2
    Friend Const sktWrap = 3
    Friend Const sktGathered = 4
    Friend Const sktGored = 5
    Friend Const sktSidePanel = 6
    Friend Const sktPuzzle = 7
    Friend Const sktCabana = 8
    Friend Const sktContoured = 9
    Friend Const sktRuched = 10
    Friend Const sktShirred = 11
    Friend Const sktInsetHem = 12
    Friend Const sktEightPanel = 13
    Friend Const sktCircle = 14
    Friend Const sktHandkerchief = 15
    Friend Const sktAsymmetrical = 16
    Friend Const sktYoked = 17
    Friend Const sktTiered = 18
    Friend Const sktChevron = 19
    Friend Const sktFlounced = 20
    Friend Const sktScarfHem = 21
    Friend Const sktKnife = 22
    Friend Const sktWrapAround = 23

    'CONSTRANTS FOR Skirt, Jumpsuit, Sheath SKIRT STYLES:
    Friend Const sktYokeStraight = 1
    ''' <summary>
    ''' These skirt-yoke styles and YokeStyleStraight through YokeStyleTieFront both start with a
    ''' straight style at 1 but differ from 2 onward (sktYokeGathers against YokeStyleCurved).
    ''' </summary>
    Friend Const sktYokeGathers = 2
    Friend Const sktYokeGored = 3
    Friend Const sktYokePleated = 4
    Friend Const sktYokeHandkerchief = 5
    Friend Const sktYokeDraped = 6
    Friend Const sktYokeCircle = 7
#End Region

#Region "PANTS CONSTANTS"
    '===============================================================================
    ' CONSTANTS FOR PANTS SHORTS JEANS
    '===============================================================================
    ' FOR PANTS AND JEANS HEM STYLE=================================================
    Friend Const PantHemStirrups = 1
    ''' <summary>
    ''' Pant hem styles run 1 to 11 with no gaps.
    ''' </summary>
    Friend Const PantHemBand = 2
    Friend Const PantHemGodets = 3
    Friend Const PantHemFlounce = 4
    Friend Const PantHemCuffs = 5
    Friend Const PantHemRuffles = 6
    Friend Const PantHemHandkerchief = 7
    Friend Const PantHemRibbing = 8
    Friend Const PantHemCurved = 9
    Friend Const PantHemCasing = 10
    Friend Const PantHemFooties = 11

    '   HEM STYLES
    Friend Const SkirtHemNone = 0 'Not used.
    ''' <summary>
    ''' Skirt hem codes cover 0 to 10 but are listed out of numeric order; they agree with the pant
    ''' hem codes for handkerchief (7) and ribbing (8), but not for ruffles (1 against 6), flounce
    ''' (2 against 4), godets (6 against 3) or band (10 against 2).
    ''' </summary>
    Friend Const SkirtHemRuffles = 1
    Friend Const SkirtHemFlounce = 2
    Friend Const SkirtHemGodets = 6 'ALSO CONSTANTS FOR FLARE WIDTH FOR PANT HEM
    Friend Const SkirtHemHandkerchief = 7
    Friend Const SkirtHemRibbing = 8
    Friend Const SkirtHemBand = 10
    Friend Const SkirtHemGraduated = 3 'ONLY FOR SKIRT NOT PANTS
    Friend Const SkirtHemScallops = 4 'ONLY FOR SKIRT NOT PANTS
    Friend Const SkirtHemPoints = 5 'ONLY FOR SKIRT NOT PANTS
    Friend Const SkirtHemPleats = 9 'FOR SKIRT AND PANTS
    '==================================================================================
    ' CONSTANTS FOR PANTS/SHORTS/JEANS LENGTH (blPantLen)
    '==================================================================================
    Friend Const PantLenShorts = 1
    ''' <summary>
    ''' Pant lengths rise from shorts at 1 to ankle at 5, so a comparison such as v &gt;=
    ''' PantLenKnee selects knee length or longer.
    ''' </summary>
    Friend Const PantLenBermuda = 2
    Friend Const PantLenKnee = 3
    Friend Const PantLenCapri = 4
    Friend Const PantLenAnkle = 5
#End Region

#Region "ACTIVEWEAR PANT FACING/WAISTBAND STYLES CONSTANTS"
    ' PLACEMENT OF ACTIVEWEAR CENTER FRONT FACING/WAISTBAND STYLES CONSTANTS
    '=================================================================================
    Friend Const CfPleat = 1 'blCfFacingStyle1, blCfFacingStyle2, blCfFacingStyle3
    ''' <summary>
    ''' Pleat placements run 1 to 5.
    ''' </summary>
    Friend Const CbPleat = 2
    Friend Const SsPleat = 3
    Friend Const FKickPleat = 4
    Friend Const BKickPleat = 5
#End Region

#Region "SLEEVE LENGTH CONSTANTS"
    ' SLEEVE LENGTH CONSTANTS (Consolidates old SlvLenMini and VSSleeveLengths)
    '=================================================================================
    Friend Const SlvLenShort = 1
    ''' <summary>
    ''' Sleeve lengths rise from short at 1 to wrist at 4, so v &gt;= SlvLenElbow selects elbow
    ''' length or longer.
    ''' </summary>
    Friend Const SlvLenElbow = 2
    Friend Const SlvLenThreeQtr = 3
    Friend Const SlvLenWrist = 4
#End Region

#Region "SLEEVE SEAM AND HEM SHAPE CONSTANTS"
    '==================================================================================
    ' CONSTANTS FOR SLEEVE SEAM SHAPE
    '==================================================================================
    Friend Const slvSeamTapered = 1
    ''' <summary>
    ''' Seam shapes run 1 to 6, and the hem shapes below run 1 to 8 with WingTip (8) listed before
    ''' Godet (7).
    ''' </summary>
    Friend Const slvSeamStraight = 2
    Friend Const slvSeamCurved = 3
    Friend Const slvSeamWristDart = 4
    Friend Const slvSeamElbowDart = 5
    Friend Const slvSeamFlared = 6

    '==================================================================================
    ' CONSTANTS FOR SLEEVE HEM SHAPE
    '==================================================================================
    Friend Const slvHemStraight = 1
    Friend Const slvHemCurved = 2
    Friend Const slvHemGathered = 3
    Friend Const slvHemPleated = 4
    Friend Const slvHemNotched = 5
    Friend Const slvHemPointed = 6
    Friend Const slvHemWingTip = 8
    Friend Const slvHemGodet = 7
#End Region


#Region "JUMPSUIT, SHEATH MINI DRESS CONSTANTS"
    ' JUMPSUIT, SHEATH MINI DRESS CONSTANTS
    '================================================================================
    Friend Const jmpClassic = 1
    ''' <summary>
    ''' Jumpsuit styles cover 1 to 11, with jmpBriefs at 4 listed after jmpTiered at 6.
    ''' </summary>
    Friend Const jmpBikePants = 2
    Friend Const jmpPuzzle = 3
    Friend Const jmpChevron = 5
    Friend Const jmpTiered = 6
    Friend Const jmpBriefs = 4
    Friend Const jmpBootyShorts = 7
    Friend Const jmpPrincess = 8
    Friend Const jmpSidePanel = 9
    Friend Const jmpGored = 10
    Friend Const jmpRuched = 11
#End Region

#Region "WRAP SKIRT CONSTANTS"
    '====================================================================================
    '   CONSTANTS FOR WRAP SKIRTS
    '====================================================================================
    Friend Const sktWrapStraight = 1
    ''' <summary>
    ''' Wrap-skirt edge shapes run 1 to 6.
    ''' </summary>
    Friend Const sktWrapDiagonal = 2
    Friend Const sktWrapRounded = 3
    Friend Const sktWrapCurved = 4
    Friend Const sktWrapScalloped = 5
    Friend Const sktWrapPetal = 6
#End Region


#Region "TRAIN CONSTANTS"
    '=========================================================================================
    ' CONSTANTS FOR TRAIN
    ' CONSTANTS FOR flTrainType
    '=========================================================================================
    Friend Const TrainCutOn = 1
    ''' <summary>
    ''' Train types are 1 and 2, so 0 matches neither.
    ''' </summary>
    Friend Const TrainDetached = 2

    ' CONSTANTS FOR TRAIN GORES NUMBER
    '========================================================================================
    Friend Const Gores8 = 1
    ''' <summary>
    ''' The values are 1 and 2, not the gore counts, so code needing 8 or 10 gores has to map from
    ''' these codes.
    ''' </summary>
    Friend Const Gores10 = 2
#End Region

#Region "SHEATH DRESS CONSTANTS"
    ' SHEATH DRESS CONSTANTS===============================================================
    ' constants for sheath allowance, no cf/cb allowance is not a constant, but flSheathFlag
    Friend Const sheathLenShort = 1
    ''' <summary>
    ''' Sheath lengths rise from 1 to 6 and skirt lengths from 1 to 5, but the same name has
    ''' different numbers in the two lists (mini is 2 and 1, knee is 3 and 2), so a sheath length
    ''' can't be used as a skirt length.
    ''' </summary>
    Friend Const sheathLenMini = 2
    Friend Const sheathLenKnee = 3
    Friend Const sheathLenMidi = 4
    Friend Const sheathLenMaxi = 5
    Friend Const sheathLenFloor = 6
#End Region

#Region "SKIRT LENGTH CONSTANTS"
    ' SKIRT LENGTH CONSTANTS==================================================
    Friend Const skirtLenMini = 1
    Friend Const skirtLenKnee = 2
    Friend Const skirtLenMidi = 3
    Friend Const skirtLenMaxi = 4
    Friend Const skirtLenFloor = 5
#End Region

#Region "PANEL AND INSET CONSTANTS"
    ' PANEL AND INSET CONSTANTS=============================================
    ' constants for blPanelType
    Friend Const panelNone = 0
    ''' <summary>
    ''' Panel types run 0 to 2 with panelNone at the Integer default; inset styles are a separate
    ''' list of 1 and 2.
    ''' </summary>
    Friend Const panelCrossed = 1
    Friend Const panelInset = 2
    ' constants for blInsetStyle
    Friend Const insetFront = 1
    Friend Const insetSide = 2
#End Region

#Region "WAIST SHAPE CONSTANTS"
    ' constants for WAIST SHAPE CONSTANTS
    Friend Const waistStraight = 1
    ''' <summary>
    ''' Waist shapes run 1 to 3.
    ''' </summary>
    Friend Const waistPointedUp = 2
    Friend Const waistPointedDown = 3
#End Region

#Region "DartShape"
    ''' <summary>
    ''' Only 2 and 3 have names here, so 0 and 1 match no dart shape in this group.
    ''' </summary>
    Friend Const DartShapeCurved = 2
    Friend Const DartShapeGathers = 3
#End Region ' DartShape

#Region "Zipper Types for Electronic Defaults"
    ' NEW 2/10/2006==========================================================
    ' ZIPPER TYPES for Front and Back Closures and Bra Pocket, etc.
    Friend Const ZipTypeCentered = 0
    ''' <summary>
    ''' Zipper types run 0 to 4, and ZipTypeCentered at 0 is what an unassigned Integer holds.
    ''' </summary>
    Friend Const ZipTypeLapped = 1
    Friend Const ZipTypeInvisible = 2
    Friend Const ZipTypeSeparating = 3
    Friend Const ZipTypeExposed = 4
#End Region

#Region "TYPES OF OTHER LEOTARD CONSTANTS"
    ' ================================================================================
    ' TYPES OF OTHER LEOTARD NECKLINES WITH SUBLINES IN NECKLINE FILES..

    'TYPES OF OTHER LEOTARD LEG OPENING SHAPES (-line.txt)
    Friend Const leoHipCut = 1
    ''' <summary>
    ''' Leg opening shapes run 1 to 6.
    ''' </summary>
    Friend Const leoHighHipCut = 2
    Friend Const leoHighCut = 3
    Friend Const leoThighCut = 4
    Friend Const leoLittleBoy = 5
    Friend Const leoFlounced = 6
#End Region

#Region "BRA CONSTANTS"
    '===============================================================================
    ' Constants for Bra Back Closure Types New 1/19/2007
    Friend Const braClosureBackHooks = 1
    ''' <summary>
    ''' Bra closure types run 1 to 6.
    ''' </summary>
    Friend Const braClosureFrontHooks = 2
    Friend Const braClosureFrontClasp = 3
    Friend Const braClosureVelcro = 4
    Friend Const braClosureBackLacing = 5
    Friend Const braClosureFrontLacing = 6
#End Region

    ' For Message Box (Richtext on HTML) in instructions:
    ' NEW USERPREF CLASS HAS THESE CONSTANTS:
    Friend gsBlueDivider As String = "<div class=""style-blue-dashed"">==================================================</div>"
    ''' <summary>
    ''' These are Friend String fields, not Const, so any code in the assembly can reassign one and
    ''' change every later use; each doubled quote in the literal becomes a single quote, so the
    ''' output is a div whose class attribute is quoted.
    ''' </summary>
    Friend gsGreenDivider As String = "<div class=""style-green-dashed"">==================================================</div>"
    Friend gsRedDivider As String = "<div class=""style-red-dashed"">==================================================</div>"
    ''' <summary>
    ''' The Gold divider uses the orange class name, so its color comes from the style-orange-dashed
    ''' rule.
    ''' </summary>
    Friend gsGoldDivider As String = "<div class=""style-orange-dashed"">==================================================</div>"
    Friend gsGrayDivider As String = "<div class=""style-dk-gray-dashed"">==================================================</div>"

    ''' <summary>
    ''' The SM variants use the same class names as the full dividers with a shorter run of equals
    ''' signs.
    ''' </summary>
    Friend gsBlueDividerSM As String = "<div class=""style-blue-dashed"">========================================</div>"
    Friend gsGreenDividerSM As String = "<div class=""style-green-dashed"">========================================</div>"
    Friend gsRedDividerSM As String = "<div class=""style-red-dashed"">========================================</div>"
    Friend gsGoldDividerSM As String = "<div class=""style-orange-dashed"">========================================</div>"
    Friend gsGrayDividerSM As String = "<div class=""style-dk-gray-dashed"">========================================</div>"

    ''' <summary>
    ''' The measurement divider uses the blue class with a shorter run still than the SM variants.
    ''' </summary>
    Friend gsBlueDividerMeas As String = "<div class=""style-blue-dashed"">===================</div>"


    ''' <summary>
    ''' Each star wraps one asterisk in a span; its color comes only from a stylesheet that defines
    ''' the class, and without one it shows in the surrounding text color.
    ''' </summary>
    Friend gsBlueStar As String = "<span class=""blue-star"">*</span>"
    Friend gsRedStar As String = "<span class=""red-star"">*</span>"
    Friend gsGreenStar As String = "<span class=""green-star"">*</span>"
    Friend gsOrangeStar As String = "<span class=""orange-star"">*</span>"
    Friend gsGrayStar As String = "<span class=""gray-star"">*</span>"


End Module
