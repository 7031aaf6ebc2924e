' Holds program-wide state as Friend fields of one module, so every form and module in the
' assembly reads and writes a single shared copy with no accessors in between. That state covers
' install-relative file paths, navigation and interface flags, client measurements, derived
' pattern lengths, named pattern points, and the CAD controls that the modFunctionCalls wrappers
' act on. Initialisers run in declaration order when the module is first touched, which is why the
' path fields can build on gsSystemPath. Fields without initialisers start at their type defaults:
' 0 for numbers, False for Booleans, and Nothing for strings and unsized arrays. Because values
' persist between operations, any routine reading a field depends on whichever code last wrote it.
Imports CADEngine.NET

Module modGlobals

    'Program info
    '7.0.0.0	09/29/2005
    '7.0.0.0	10/24/2005		To test without installing component, there are 2 different reference
    '							between create & registration
    '                           When testing, change registration install to run these files
    '							FocusedTextBoxNew.dll
    '							RegSE.exe
    '7.0.0.0 10/29/2005
    '7.0.0.5 12/06/2005
    '7.0.0.5	03/20/2006
    '7.0.0.7	04/27/2006
    '			5/31/2006
    '			10/23/2006		Added Retail Mode flag
    '7.0.0.8	11/06/2006
    '7.0.0.9	03/12/2007
    '			8/24/2007 UPDATE 3
    '					added retail mode to exe, added new icon, added measure to home screen
    '7.0.0.10	1/19/2008
    '7.0.0.11	01/19/2008
    '7.0.0.15	01/03/2009
    '7.0.0.16	04/08/2009
    '7.0.0.17	05/08/2009
    '7.0.0.18	09/17/2009

    Friend gsSystemPath As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' Includes the leading dot, so it can be appended directly to a base file name.
    ''' </summary>
    Friend gsChartsExt As String = ".sdf"
    Friend gsChartsData As String = ""
    Friend gsPhotosData As String = ""
    Friend gsStylesData As String = ""
    Friend gsDesignerData As String = ""
    Friend gsCollectionsData As String = ""
    Friend gsLanguageData As String = ""
    Friend gsDrawingsPath As String = ""

    'variables that will need unique locations for each version of the product.
    'Set this path by installation using inno setup and install to 
    'registry
    'delete on uninstall to clean up on windows 7
    Friend gsDesignerImagesPath As String = gsSystemPath + "\Drawings\Designer\"
    ''' <summary>
    ''' gsSystemPath comes from My.Application.Info.DirectoryPath, which has no trailing backslash,
    ''' so each suffix here starts with one. These initialisers must stay below gsSystemPath: placed
    ''' earlier, they would read it before it is set, concatenate Nothing, and lose the
    ''' install-directory prefix.
    ''' </summary>
    Friend gsReprintsPath As String = gsSystemPath + "\Contents\Reprints\SE\"
    Friend gsCollectionsStyles As String = gsSystemPath + "\Drawings\Collections\"
    'Main menu help
    Friend gsHelpHTML As String = gsSystemPath + "\Contents\HTML\PMHelp.htm"
    ''' <summary>
    ''' Each help-page path is fixed once at module initialisation; a later change to gsSystemPath
    ''' does not update these strings.
    ''' </summary>
    Friend gsShowMeHTML As String = gsSystemPath + "\Contents\HTML\PMShowMe.htm"
    Friend gsPrintHelpHTML As String = gsSystemPath + "\Contents\HTML\PMPrintHelp.htm"
    Friend gsMeasHelpHTML As String = gsSystemPath + "\Contents\HTML\Measures.htm"
    Friend gsMeasChartHTML As String = gsSystemPath + "\Contents\HTML\Chart.htm"
    Friend gsCollectionsHTML As String = gsSystemPath + "\Contents\HTML\collections.htm"
    Friend gsPrintChartHTML As String = ""
    Friend giShowMeScreen As Integer = 0

    Friend gdFacingWidth As Double
    Friend gdFacingLength As Double

    Friend gbWDFConvertFlag As Boolean = False
    Friend gdTempLength As Double = 0
    Friend giNumPatterns As Integer
    ''' <summary>
    ''' Unsized arrays such as this one start as Nothing and must be ReDim'd before any element is
    ''' read or written, or a NullReferenceException follows.
    ''' </summary>
    Friend gsPatternNames() As String
    ''' <summary>
    ''' An upper bound of 4 gives five flags, indices 0 to 4, all starting False; gbUpdateMeasPhoto
    ''' below has four, indices 0 to 3.
    ''' </summary>
    Friend gbUpdateStylePhoto(4) As Boolean
    Friend gbUpdateMeasPhoto(3) As Boolean
    Friend gsCollectionList() As String
    Friend gbLandscapeMode As Boolean
    Friend gsCollection As String = "" 'name of the users selected collection
    Friend gsItemList() As String
    Friend gTempEHandles() As Long
    ''' <summary>
    ''' These four points are shared scratch storage; any routine that writes one overwrites a value
    ''' another routine may still rely on.
    ''' </summary>
    Friend gdpP0 As Point2d
    Friend gdpP1 As Point2d
    Friend gdpP2 As Point2d
    Friend gdpP3 As Point2d
    Friend gdCFLength As Double
    Friend gdCBLength As Double
    Friend giGlossaryStepCounter As Integer

    'Navigation
    Friend gsCurrentNav As String = "" 'current navigation string
    Friend gsPreviousNav As String = "" 'previous navigation status
    Friend gbSortAlphabet As Boolean = False
    Friend giNavFlag As Integer = 0 'increments as navigation
    ''' <summary>
    ''' Holds 51 entries, indices 0 to 50; an index outside that range, for example from a counter
    ''' that keeps incrementing past 50, throws IndexOutOfRangeException.
    ''' </summary>
    Friend giNavigation(50) As String 'stores navigation in string
    Friend gdWristCir As Double
    Friend gdSideseam As Double
    Friend gdShWrist As Double
    Friend gdThighCir As Double
    Friend gdCrotchDepth As Double
    Friend gdFSlope As Double
    Friend gdBSlope As Double
    ''' <summary>
    ''' Both names are String, because the As clause applies to the whole declaration list.
    ''' </summary>
    Friend gsFormFlag, gsPrevFormLoadedFlag As String
    Friend giGarmentType As Integer
    Friend giTempGarmentType As Integer
    Friend gbOpenFromDesigner As Boolean = False
    Friend gbSetFrontNeck As Boolean = False
    Friend gbSetBackNeck As Boolean = False
    Friend gbSetFrontClosure As Boolean = False
    Friend gbSetBackClosure As Boolean = False
    Friend gbSetFrontDarts As Boolean = False
    Friend gbSetBackDarts As Boolean = False
    Friend gbSetCollars As Boolean = False
    Friend gbSetHemShape As Boolean = False
    Friend gbSetHemTreatment As Boolean = False
    Friend gbResetShoulderLength As Boolean = False
    Friend gbShoulderEase As Boolean = False
    Friend gbShoulderGathers As Boolean = False
    Friend gbComboFacing As Boolean = False

    Friend giBodySideXData As Integer = 207

    ''' <summary>
    ''' String fields without an initialiser, like this one, start as Nothing rather than as an
    ''' empty string, so calling a member such as Length on them before assignment throws.
    ''' </summary>
    Friend gsUpdateLink As String 'path where to go to find update...
    Friend gbInternetConnection As Boolean 'used to connect to internet
    Friend gbRetailMode As Boolean 'used to disable a couple menus

    Friend giUpdateFields As Integer 'updating client measures on form page
    Friend gbReleaseMode As Boolean
    Friend giModuleFlag As Integer 'garment type to update other pattern diagrams
    Friend gbShowHelp As Boolean
    Friend gbPrint As Boolean
    Friend gbShowAllClients As Boolean
    ''' <summary>
    ''' The front and back drawing controls used by PlaceDrawingSymbolBP and
    ''' PlaceBackDrawingSymbolBP. They start as Nothing and are independent of gActiveCAD, so
    ''' assigning one does not set the other.
    ''' </summary>
    Friend gsDrawFrontCAD As CADControl
    Friend gsDrawBackCAD As CADControl

    Friend gsChartsDBConnect As String
    Friend gsSettingsDBConnect As String
    Friend gsStylesDBConnect As String
    Friend gsLibStylesDBConnect As String
    Friend gsLastName As String
    Friend gsFirstName As String
    Friend giLoadChart As Integer  '0 = No chart loaded, 1 = on search, 2 = on form
    Friend gsChartLastName As String
    Friend gsChartFirstName As String
    Friend giPrintMarks As Integer
    Friend giPrintSettings As Integer
    Friend gsUpdateSetting As String
    Friend iSaveClickedFlag As Integer
    Friend gsPathName As String
    Friend gsFileName As String
    Friend gsErrMsg As String
    Friend gsPieceName As String
    Friend gdWildCutAngle As Double
    Friend gdpDrapedCFPt As Point2d
    Friend giClientCount As Integer
    Friend giClientCounter As Integer
    ''' <summary>
    ''' Like gsPatternNames, this array and gsImportFirstName start as Nothing until ReDim'd.
    ''' </summary>
    Friend gsImportLastName() As String
    Friend gsImportFirstName() As String
    Friend gdDateEntered As String
    Friend gbLoadCatalogStyle As Boolean
    Friend gbLoadStyle As Boolean
    Friend gbCalcMeasures As Boolean
    Friend giMeasIndex As Integer
    Friend giPrintSaveFlag As Integer
    Friend giShowWelcomeFlag As Integer
    Friend giMovieFlag As Integer

    Friend gbArmholeFlag As Boolean
    Friend gbNeckFlag As Boolean
    Friend gbCrotchToolFlag As Boolean
    Friend giComponentFlag As Integer
    Friend giTextChangeFlag As Integer
    Friend gbFlareCf As Boolean
    Friend gbBackShoulderDart As Boolean
    Friend gbLengthChanged As Boolean
    Friend giArmPieceType As Integer
    Friend giNeckPieceType As Integer
    Friend giPantPieceType As Integer
    Friend giFBodySide As Integer
    Friend giBBodySide As Integer
    Friend gbFullScreenFlag As Boolean

    'used to update the measures form
    'PWCHART MODULE
    Friend gdFrontChest As Double
    Friend gdBackChest As Double
    Friend gdFrontHip As Double
    Friend gdBackHip As Double
    Friend gdFKneeWidth As Double
    Friend gdBKneeWidth As Double
    Friend gdFrontWaist As Double
    Friend gdBackWaist As Double
    Friend gdFYokeLength As Double
    Friend gdBYokeLength As Double
    Friend gdBicepWidth As Double
    Friend gdFCrotchLength As Double
    Friend gdBCrotchLength As Double
    Friend gdSleeveOverarmLength As Double
    Friend gdFWaistLength As Double
    Friend gdBWaistLength As Double
    Friend gdFinWrist As Double
    Friend gdFNeckLength As Double
    Friend gdBNeckLength As Double
    Friend gdSideButtonNeckLength As Double
    Friend gdFCapLength As Double
    Friend gdBCapLength As Double
    Friend gdFLegLength As Double
    Friend gdBLegLength As Double
    Friend gbSaveDefaults As Boolean
    Friend gbSaveSlopers As Boolean 'If True then you need to reload patterns when switching garments
    Friend gbSaveBlouses As Boolean 'If True then you need to reload patterns when switching garments
    Friend gbSaveDresses As Boolean 'If True then you need to reload patterns when switching garments
    Friend gbSaveJackets As Boolean 'If True then you need to reload patterns when switching garments
    Friend gbSaveJumpsuits As Boolean 'If True then you need to reload patterns when switching garments
    Friend gbSavePants As Boolean 'If True then you need to reload patterns when switching garments
    Friend gbSaveSheaths As Boolean 'If True then you need to reload patterns when switching garments
    Friend gbSaveSkirts As Boolean 'If True then you need to reload patterns when switching garments
    Friend gbSaveKnitTops As Boolean 'If True then you need to reload patterns when switching garments

    Friend gdpNeckTop As Point2d
    Friend gdpNeckBottom As Point2d
    Friend gdpRightDartInt1 As Point2d
    Friend gdpLeftDartInt1 As Point2d
    Friend gdpRightDartInt2 As Point2d
    Friend gdpLeftDartInt2 As Point2d
    Friend gdpFSkirtDartPtHemInt As Point2d
    Friend gdpBSkirtDartPtHemInt As Point2d
    Friend gdpFSideHem As Point2d
    Friend gdpBSideHem As Point2d
    Friend gdpCbNeck As Point2d
    Friend gdpBDartMidNeck As Point2d
    Friend gdpMidFSideWaist As Point2d
    Friend gdpMidBSideWaist As Point2d
    Friend gdpMidCbWaist As Point2d
    Friend gdpFSideWaist As Point2d
    Friend gdpBSideWaist As Point2d
    Friend gdpDrapedFNeckPt As Point2d
    Friend gdpLeftBackDt As Point2d
    Friend gdpRightBackDt As Point2d
    Friend gdpFShldPt As Point2d
    Friend gdpBShldPt As Point2d
    Friend gdpBShoulderDtPt As Point2d
    ''' <summary>
    ''' Initialising to Nothing gives the same default that the neighbouring Point2d fields get
    ''' without an initialiser.
    ''' </summary>
    Friend gdpCfWaistPt As Point2d = Nothing
    Friend gdpCbWaistPt As Point2d = Nothing
    Friend gdpCfPleatAtNeck As Point2d
    Friend gdpCbPleatAtNeck As Point2d
    Friend gdpFNeckPt As Point2d
    Friend gdpBNeckPt As Point2d

    Friend gdpEmpireFRDart As Point2d
    Friend gdpEmpireFLDart As Point2d
    Friend gdpEmpireBRDart As Point2d
    Friend gdpEmpireBLDart As Point2d

    Friend gdpInt1 As Point2d
    Friend giBodyType As Integer = 0

    'Assigned in modGarment
    Friend giStretchFactor As Integer
    Friend giCStretch As Integer
    Friend giLStretch As Integer
    Friend gsCStretch As String
    Friend gsLStretch As String
    Friend giCScale As Integer
    Friend giLScale As Integer
    Friend gdEmpireBWaistLen As Double
    Friend gdFSideseamLength As Double
    Friend gdEmpireSideLength As Double
    Friend gdFLowerSideLength As Double
    Friend gdEmpireFWaistLength As Double
    Friend gdEmpireBWaistLength As Double
    Friend gdEmpireSideseamLength As Double
    Friend gdEmpireBSideWaistLength As Double
    Friend gdBodyWidth As Double
    Friend gdDesignEase As Double
    Friend gdFStWaistLen As Double
    Friend gdBStWaistLen As Double
    Friend gdFHemlineExt As Double
    Friend gdBHemlineExt As Double
    Friend gbFDartHemInt As Boolean
    Friend gbBDartHemInt As Boolean
    Friend gdHemLength As Double
    Friend gdFHemline As Double
    Friend gdBHemline As Double
    Friend gdpFFlareAtHem As Point2d
    Friend gdpBFlareAtHem As Point2d
    Friend gdFCapDiff As Double
    Friend gdBCapDiff As Double
    Friend gdCapDiff As Double
    Friend gdBicepArmDrop As Double
    Friend gdCapIncrement As Double
    Friend gbCapEase As Boolean
    Friend gdF2DartPosition As Double
    Friend gdB2DartPosition As Double
    Friend gdDF2DartPosition As Double
    Friend gdDB2DartPosition As Double
    Friend gdF3DartPosition As Double
    Friend gdB3DartPosition As Double
    Friend gdDF3DartPosition As Double
    Friend gdDB3DartPosition As Double
    Friend gdpNotchPt1 As Point2d
    Friend gdpNotchPt2 As Point2d
    Friend gdpNotchPt3 As Point2d
    Friend gdFShLth As Double
    Friend gdBShldDiff As Double
    Friend gdStartButton As Double
    Friend gdBStartButton As Double
    Friend gdFinCFLength As Double
    Friend gdFinCBLength As Double
    Friend gdFCrotch As Double
    Friend gdBCrotch As Double
    Friend gdYokeLength As Double
    Friend gdYokeJeansWaist As Double
    Friend gdGussetLength As Double
    Friend gdRuffleLength As Double
    Friend gdPantSsLength As Double
    Friend giInseam As Integer
    Friend gdpFArmscyeInt As Point2d
    Friend gdpBArmscyeInt As Point2d
    Friend gdFBodArcLen As Double
    Friend gdBBodArcLen As Double

    'Glossary BackFit measure
    Friend gdFrontXOffset As Double
    Friend gdSideFrontXOffset As Double
    Friend gdBackXOffset As Double
    Friend gdSideBackXOffset As Double
    Friend gbConstPoints As Boolean 'This boolean is to allow BodyWidth and Side lengths to be
    'recalculated without the neck line drifting

    'RaglanSleeve

    Friend gdBRaglanUpperLength As Double
    Friend gdBRaglanLowerLength As Double
    Friend gdFRaglanUpperLength As Double
    Friend gdFRaglanLowerLength As Double
    Friend gdRaglanBNeckLength As Double
    Friend gdRaglanFNeckLength As Double
    Friend gdpFMidNeck As Point2d
    Friend gdpFMidNeck2 As Point2d
    Friend gdpBMidNeck As Point2d
    Friend gdpBMidNeck2 As Point2d
    Friend gdpBArmDepth As Point2d
    Friend gdpBLowerArm As Point2d
    Friend gdpBMidArm As Point2d
    Friend gdpBMidChest As Point2d
    Friend gdpFArmDepth As Point2d
    Friend gdpFLowerArm As Point2d
    Friend gdpFMidArm As Point2d
    Friend gdpFMidChest As Point2d
    Friend gdBLowerArmLength As Double
    Friend gdFLowerArmLength As Double
    Friend gdFUpperArmLength As Double
    Friend gdBUpperArmLength As Double
    Friend gdFArmLength As Double
    Friend gdBArmLength As Double

    'Glossary Sloper component
    Friend gdBArmTop As Double
    Friend gdFArmTop As Double
    Friend gdBArmBot As Double
    Friend gdFArmBot As Double
    Friend gdFArmLine As Double
    Friend gdBArmLine As Double
    Friend gdSloperXOffset As Double
    Friend gdSloperYOffset As Double
    Friend gdSktSloperYOffset As Double
    Friend gdSloperFArmLength As Double
    Friend gdSloperBArmLength As Double
    Friend gdSloperBArmTop As Double
    Friend gdSloperFArmTop As Double
    Friend gdSloperBArmBot As Double
    Friend gdSloperFArmBot As Double
    Friend gdSloperFArmLine As Double
    Friend gdSloperBArmLine As Double
    Friend gdSleeveSloperXOffset As Double
    Friend gdSleeveSloperYOffset As Double
    Friend gdSloperBodyWidth As Double

    ''' <summary>
    ''' Read once from My.Computer.Info.OSFullName when the module initialises and not refreshed
    ''' afterwards.
    ''' </summary>
    Friend gsWinVer As String = My.Computer.Info.OSFullName
    Friend iRecursiveCnt As Integer = 0

    Friend gbCommaSep As Boolean = False
    Friend gbUseUSCulture As Boolean = False

    ' Notes -----------------------------------------------------
    Friend giSystemMessage As Integer = 0
    Friend gbShowSystemMessage As Boolean = False
    Friend gsReportDocSave As String = ""

    Friend gbSaveClickedFlag As Boolean = False ' Trigger when Save version comment is clicked
    Friend gbStyleNameExists As Boolean = False

    Friend giMenuFlag As Integer = 0 ' Open Main menu or Form
    Friend gsReportName As String = "'"
    Friend gsFooter As String = ""
    '------------------------------------------------------------

    Friend gsPERecentFiles(21) As String ' PE version only
    ''' <summary>
    ''' Each recent-files array has 22 slots, indices 0 to 21, all starting as Nothing.
    ''' </summary>
    Friend gsYCRecentFiles(21) As String ' Custom version only

    Friend gsSendFlag As String = ""
    Friend gbShowNotes As Boolean = False
    Friend gbFlap As Boolean = False
    Friend gsHelpFlag As String = ""
    Friend gbShowMovies As Boolean = False
    Friend gbShirtSleeve As Boolean = False
    Friend gbSaveStyle As Boolean = False
    Friend gbOpenStyle As Boolean = False
    Friend gbPrintStyle As Boolean = False
    Friend gbOpenWithStyle As Boolean = False
    Friend gsOpenStyleName As String = ""
    Friend gbWildStyle As Boolean = False
    Friend gbPrintImages As Boolean = True
    Friend gbShowAllGlossaryEntries As Boolean = False
    Friend gbShowAllHandbookEntries As Boolean = False
    Friend gbShowAllMeasuresEntries As Boolean = False
    Friend gbShowQuickStart As Boolean = False
    Friend gbShowUpdate As Boolean = False
    Friend gbFBSplit As Boolean = False
    Friend gbHideForm As Boolean = False
    Friend gbOpenChart As Boolean = False
    Friend gbReprint As Boolean = False
    ''' <summary>
    ''' Computed once through DEG2RAD during module initialisation, so DEG2RAD runs the first time
    ''' any field of this module is touched; gd45Angle below is computed the same way.
    ''' </summary>
    Friend gdRAngle As Double = DEG2RAD(90)
    Friend gd45Angle As Double = DEG2RAD(45)

    Friend gbTorsoFile As Boolean = False
    Friend gbCollarFile As Boolean = False
    Friend gbSleeveFile As Boolean = False
    Friend gbLowerFile As Boolean = False
    Friend gbFacingFile As Boolean = False
    Friend gbPocketFile As Boolean = False
    Friend gbStyleSaved As Boolean = False
    Friend gbPatternsSaved As Boolean = False

    ''' <summary>
    ''' Holds 23 values, indices 0 to 22, all starting at 0.
    ''' </summary>
    Friend gdClientMeasures(22) As Double
    Friend giTempComponentFlag As Integer = 0
    Friend gbChartLoadedFlag As Boolean = False

    Friend glToolID As Long
    Friend glCurrUserTool As Long
    ''' <summary>
    ''' GetArcDataBP reads its arc handle from this field instead of a parameter, so it must hold
    ''' the arc's handle before that call.
    ''' </summary>
    Friend glEHandle0 As Long
    ''' <summary>
    ''' Module-level extents points. GetEntityExtentsBP's parameters of the same names shadow them
    ''' inside that method, so it fills these only when they are passed as its arguments.
    ''' </summary>
    Friend dpMin As Point2d
    Friend dpMax As Point2d
    Friend PlacePoint As Point2d
    Friend glPrevUserTool As Long
    Friend SidePanelFlag As Integer

    ''' <summary>
    ''' The control that most modFunctionCalls wrappers call through. It is Nothing until assigned,
    ''' and reassigning it redirects every later wrapper call, including selections and the
    ''' transforms applied to them, to the newly assigned control.
    ''' </summary>
    Friend gActiveCAD As CADControl
    Friend intMsgReturn As Integer

End Module
