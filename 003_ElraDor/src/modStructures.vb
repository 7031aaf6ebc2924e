Option Explicit On
Imports System.Drawing

''' <summary>
''' Module members are shared by the whole program, so there is one copy of each udt variable and a
''' write from any form changes it for every reader. Structures are value types: assigning one of
''' these variables to a local makes a copy, and edits to that copy never reach the global. Writing
''' through the field, as in udtMeas.ChestCir = 90, changes the global itself.
''' </summary>
Module modStructures


    '-----version 6.1.0
    ''' <summary>
    ''' Memory Structure that holds calculation global variables in Measurement form
    ''' </summary>
    ''' <remarks></remarks>
    Friend Structure MeasCalculations
        ''' <summary>
        ''' Each flag shares its name with a Measures field, such as BSlope, Cf, FWidth or
        ''' BustDepth. Nothing in the code links a flag to its namesake, so renaming one leaves the
        ''' other unchanged.
        ''' </summary>
        Friend BSlope As Boolean
        Friend Cf As Boolean
        Friend FWidth As Boolean
        Friend FSlope As Boolean
        Friend ShldBust As Boolean
        Friend BustApex As Boolean
        Friend BraBustPt As Boolean
        Friend BraBustCir As Boolean
        Friend BustMound As Boolean
        Friend BustCurve As Boolean
        Friend BustRadius As Boolean
        Friend BustDepth As Boolean
    End Structure
    ''' <summary>
    ''' New on a structure only gives the zeroed default, so every flag starts False, the same as a
    ''' declaration without New.
    ''' </summary>
    Friend Calc As New MeasCalculations


    'Version 6.1.0 - Standard Measurements
    Friend Structure Measures
    ''' <summary>
    ''' One As clause applies to every name listed before it, so all eight of these are Double.
    ''' </summary>
    Friend ChestCir, BWidth, NeckCir, WaistCir, HipCir, CrotchLength, Height, Weight As Double 'StandardHavebinds1.Value
    ''' <summary>
    ''' String fields here and throughout this module are Nothing until assigned, and calling a
    ''' member such as Length on one before then throws NullReferenceException.
    ''' </summary>
    Friend BraCupSize As String
    Friend Cf As Double                                 'Write to sVertical Measure Output for girth measurements entered
    Friend FWidth As Double                                'Write to sHorizontal Measure Output for girth measurements entered
    Friend FSlope, ShLth, Cb, BSlope As Double         'standardmb.Value
    Friend Bicep, ShWrist As Double                    'standardhav4.Value hav6.Value
    Friend UnderBust, BustRadius, BustPoint As Double  'standardhav7.Value
    Friend BraBustPt As Double 'bravert1.Value
    Friend BraBustCir As Double 'bra1.Value 'Maybe this is the upper bust girth?
    Friend BustCurve As Double 'bra2.Value
    Friend BustMound As Double 'bra3.Value
    Friend BustDepth As Double 'bra4.Value
    Friend Age As String 'Garment fitter's age
    Friend DateEntered As String 'Measurement entry date
    Friend Notes As String 'Measurement notes
    Friend ChartActive As Boolean
    ''' <summary>
    ''' Units and BodySide start at 0 until assigned.
    ''' </summary>
    Friend Units As Integer    'Write to sUnits
    Friend BodySide As Integer
    Friend Program As String  'Write to sProgram
    Friend SeatedFigure As Boolean 'M0202 Seated Figure
    ''' <summary>
    ''' These are three separate fields, one per view, not an array, so they cannot be walked by
    ''' index.
    ''' </summary>
    Friend Photo1, Photo2, Photo3 As String 'Photo Files - front, side, back
    End Structure
    ''' <summary>
    ''' udtMeas and udtBaseMeas have the same layout, so udtBaseMeas = udtMeas copies every field in
    ''' one step. Their String fields then refer to the same immutable text, and a later change on
    ''' one side does not show on the other.
    ''' </summary>
    Friend udtMeas As New Measures
    Friend udtBaseMeas As New Measures

    'Version 5.04
    'Structure to hold accessory settings 'Structure modACCESS'
    Friend Structure NewAccessorySetting
        ''' <summary>
        ''' Each value field has a Boolean partner with a b prefix, such as Height with bHeight and
        ''' Depth with bDepth. The pairs match only by name, so whoever edits the structure has to
        ''' keep them aligned.
        ''' </summary>
        Friend Height As Double 'ACCESS1_D.Value 'Pocket
        Friend Length As Double 'ACCESS2_D.Value 'Belt Loop and Case
        Friend Width As Double  'ACCESS3_D.Value
        Friend Diameter As Double 'ACCESS4_D.Value
        Friend Depth As Double  'ACCESS5_D.Value
        Friend Circum As Double 'ACCESS6_D.Value
        Friend OpenHeight As Double 'ACCESS7_D.Value
        Friend OpenWidth As Double 'ACCESS8_D.Value

        Friend bHeight As Boolean   'ACCESS1_D.Value 'Pocket
        Friend bLength As Boolean 'ACCESS2_D.Value 'Belt Loop and Case
        Friend bWidth As Boolean  'ACCESS3_D.Value
        Friend bDiameter As Boolean 'ACCESS4_D.Value
        Friend bDepth As Boolean  'ACCESS5_D.Value
        Friend bCircum As Boolean  'ACCESS6_D.Value
        Friend bOpenHeight As Boolean 'ACCESS7_D.Value
        Friend bOpenWidth As Boolean 'ACCESS8_D.Value

        'Wild Accessory Settings
        Friend HandleLength As Double  'ACCESS9_D.Value 'Handle Length
    End Structure

    ''' <summary>
    ''' This is declared without New, which makes no difference for a structure: every field starts
    ''' at 0 or False.
    ''' </summary>
    Friend udtAccess As NewAccessorySetting

    'Structure to hold object drawing settings
    Friend Structure NewObjectSetting
        Friend Layer As Integer
        ''' <summary>
        ''' The default for Color is Color.Empty, whose alpha is 0, not Black, so an unset Color is
        ''' fully transparent.
        ''' </summary>
        Friend Color As Color
        Friend Style As Integer
        Friend Width As Integer
        Friend Type As Integer
    End Structure

    Friend Obj As NewObjectSetting

    'Version 6.0.156
    'Client Information
    Friend Structure NewClient
        Friend DateEntered As String
        Friend CompanyName As String
        Friend FirstName As String 'format differently for phone number, fax, website?
        Friend LastName As String
        Friend Title As String
        Friend Address1 As String
        Friend Address2 As String
        Friend City As String
        Friend Zip As String
        Friend State As String
        Friend Country As String
        Friend Telephone As String
        Friend Fax As String
        Friend Email As String
        Friend URL As String
        Friend Notes As String
        Friend Photo As String
        Friend ChartActive As Boolean
    End Structure
    Friend udtClient As NewClient

    Friend Structure NewDisplayRes
        ''' <summary>
        ''' Width and Height stay 0 until they are assigned.
        ''' </summary>
        Friend Width As Integer
        Friend Height As Integer
    End Structure
    Friend udtDisplay As NewDisplayRes

    'Version 6.0.156
    'Image Path for loading images
    Friend Structure NewImagePath
        Friend Settings As String 'modSize *AppPath
        Friend GuideSheets, GuideSteps, ChartPhotos, WildStyle As String 'modese - renamed to Tech
        Friend Tech As String 'Update from Ese
        Friend Layouts As String
        Friend Temp As String 'Temporary path for multiple layouts, replaced with Garment Sketch path.
    End Structure
    Friend udtImagePath As NewImagePath

    'Version 5.04
    'Structure to hold global settings
    Friend Structure NewGlobalSetting
    Friend Program As String                'Previously created sProgram global variable for calling all objects with same ID - ELRADOR
    Friend ProgramTitle As String           'Format Program Title with Title and version
    Friend SkinName As String               'Name of skin for DevExpress Forms
    Friend InterfaceStyle As Integer        'Style to display interface '0 - same as windows, 1 - office look
    Friend LastUpdate As String            'Used to determine when to retrieve new program updates and send user's the web location
    Friend ProgramFlag As Integer           '0 - home edition, 1- pattern making, 2- Full Version, 3- Training Version
    Friend ProgramShortName As String       'Short Form used in drop down list boxes to identify file Type
    Friend Name As String                   'Used for signatures on output, obtained from the SIGNATURE file in the MasterInfo directory
    Friend Telephone, Email As String       'Used for signatures, obtained from Master files
    Friend LicenseID As Integer             'Used with program flag to ensure program is not used on a computer other than what it is licensed for
    Friend LicensePW As String              'Used with program flags to determine what paths to go down in code
    Friend SessionCode As String            'Read but never used - Maybe for future data logging of software use
    Friend ComputerID As Integer            'Reserved for future use
    ''' <summary>
    ''' iUnits and dUnits are separate fields, so setting one leaves the other at its old value.
    ''' </summary>
    Friend iUnits As Integer            'ACCESS2_D.Value 'Write to sUnits
    Friend dUnits As Double            'ACCESS2_D.Value
    Friend sYdUnits As String        'Yield display label for units of yield used now.
    Friend sUnits As String 'Units program is running in
    Friend sUnitsAbr As String 'Units program is running in abbreviation, only metric changes value in code
    Friend WindowState As Integer               'Gives user the option of opening Toolbox menu to full screen
    Friend ShowAllCharts As Boolean         'If True, loads all Charts into NEW Style and Chart Lists, if false loads only what PLTODesign says are active charts
    Friend ShowAllStyles As Boolean         'If True, loads all styles into the Functioning Style List Box when files are opened.
    Friend UngroupOnOpenFlag As Boolean     'Holds value of open ungroup setting so user can toggle with gear icon.
    Friend RotateFlag As Boolean
    Friend OpenFitDefaultsFlag As Boolean
    Friend OptionalDataFlag As Boolean      'Loads as False
    Friend LastOpenPath As String
    Friend LastSavePath As String
    Friend LastSavedGarmentType As Integer  'Used when saving and as first selection at startup of new instance of program code.
    Friend Borders As Boolean                'True to show command box borders on online home page
    Friend Language As String
    Friend RoundUnits As Integer
    Friend OpenStyleName As String
    Friend OpenPE As Boolean
    Friend OpenYC As Boolean
    Friend PrintSquare As Boolean
    Friend IsLayout As Boolean
    Friend ShowSloper As Boolean
    Friend OpenExpand As Boolean
    Friend SaveExpand As Boolean
    Friend HomeNavExpand As Boolean
    Friend LabelDefaults As Boolean
    Friend MeasLabelDefaults As Boolean
    Friend LaunchInstance As Boolean
    Friend UpdateCollections As Boolean
    Friend NumCollections As Integer
    ''' <summary>
    ''' The Size and Point fields below start at (0, 0) until they are assigned.
    ''' </summary>
    Friend formMainSize As Drawing.Size
    Friend formMainPt As Drawing.Point
    Friend formHelpSize As Drawing.Size
    Friend formHelpPt As Drawing.Point
    Friend formTextPt As Drawing.Point
    Friend formDockerPt As Drawing.Point
    Friend formTapeMeasPt As Drawing.Point
    Friend ResetPEToolbar As Boolean
    Friend TouchMode As Boolean
    End Structure
    Friend udtGlobal As NewGlobalSetting


    'Version 6.1.1
    Friend Structure NewInstalledModules
        Friend PMB010 As Boolean 'Formerly PMT010
    End Structure
    Friend udtLicensed As NewInstalledModules


    'Version 6.0.156
    'Length and width for new undergarment
    Friend Structure NewLength
    ''' <summary>
    ''' These ten lengths and two widths are separate named fields, not an array, so code that reads
    ''' them must name each one.
    ''' </summary>
    Friend Length1, Length2, Length3, Length4, Length5, Length6, Length7, Length8, Length9, Length10 As Double 'ACCESS6_D.Value
    Friend Width1, Width2 As Double 'ACCESS7_D.Value
    End Structure
    Friend udtLength As NewLength


    'Version 6.0.156
    Friend Structure NewNotes
    ''' <summary>
    ''' The three sets of ten line up only by the digit in their names, with Note3, DNote3 and
    ''' NoteText3 sharing slot 3. Nothing in the structure enforces that pairing.
    ''' </summary>
    Friend Note1, Note2, Note3, Note4, Note5, Note6, Note7, Note8, Note9, Note10 As String
    Friend DNote1, DNote2, DNote3, DNote4, DNote5, DNote6, DNote7, DNote8, DNote9, DNote10 As String
    Friend NoteText1, NoteText2, NoteText3, NoteText4, NoteText5, NoteText6, NoteText7, NoteText8, NoteText9, NoteText10 As String
    Friend GeneralNotes As String 'Notes from old text box
    Friend CustomNotes As Boolean 'True to indicate custom notes to be used for this style.
    End Structure
    Friend udtNotes As NewNotes

    'Structure to hold DataGrid Custom Measurement Labels
    Friend Structure NewOptionalChart
    ''' <summary>
    ''' Some of these lengths are Integer and others Double, and the Integer fields keep whole
    ''' numbers only.
    ''' </summary>
    Friend ShortLength As Integer
    Friend KneeLength As Integer
    Friend FloorLength As Integer
    Friend InseamLength As Integer
    Friend ElbowLength As Double
    Friend WristLength As Double
    Friend KneeDepth As Integer
    Friend UnderBust As Double
    Friend DartPtVert As Double
    Friend DartPtHorz As Double
    Friend HighHipCir As Double
    Friend SideseamFloor As Integer
    ''' <summary>
    ''' Meas, MeasText and DMeasText line up only by the digit in their names, as Meas4 with
    ''' MeasText4 and DMeasText4.
    ''' </summary>
    Friend Meas1, Meas2, Meas3, Meas4, Meas5, Meas6, Meas7, Meas8, Meas9, Meas10 As Double
    Friend MeasText1, MeasText2, MeasText3, MeasText4, MeasText5, MeasText6, MeasText7, MeasText8, MeasText9, MeasText10 As String
    Friend DMeasText1, DMeasText2, DMeasText3, DMeasText4, DMeasText5, DMeasText6, DMeasText7, DMeasText8, DMeasText9, DMeasText10 As String
    End Structure
    Friend udtOptionalChart As NewOptionalChart

    'Structure to Hold Printing Information
    Friend Structure NewPrintSettings
    ''' <summary>
    ''' These fields are Public, but the structure is Friend, so they can be reached only from
    ''' inside this assembly.
    ''' </summary>
    Public PrintScale As Integer                    'Print Scale for Layout or Scale Drawing
    Public AllToBlack As Boolean                    'Draws all objects in black or color
    Public LineWidth As Integer
    Public PrintScaleOn As Boolean                  'Draw Output is drawn with 1:X Scale
    Public TileSelectOn As Boolean                  'Tile Output is printed
    Public PieceSelectOn As Boolean                 'Only Highlighted Pieces are printed
    ''' <summary>
    ''' PrintMarkStyle is a Short, holding -32768 to 32767.
    ''' </summary>
    Public PrintMarkStyle As Short                  'For function RestrictMarks already in modRegisters but I like the strings file better.
    Public PrintSetup As Boolean                    'Used in modPrintMacro to stop bitmap output
    Public PrintMarks As Boolean                    '204 Control variable that tells you if you are printing marks
    End Structure
    Friend udtPrint As NewPrintSettings


    'Version 6.0.156
    'Reminders Settings
    Friend Structure NewReminders 'frmSETTINGS1_CB
        Friend SaveFiles As Boolean
        Friend ReviewSummary As Boolean
        Friend PrintNoSeams As Boolean
        Friend ReviewGuideSheet As Boolean
        Friend AddNotes As Boolean
        Friend PrintMarks As Boolean
        Friend CheckUpdate As Boolean
        Friend PrintPDF As Boolean
        Friend SetFitDefaults As Boolean
        Friend TakeMeas As Boolean
        Friend NewCollections As Boolean
        ''' <summary>
        ''' The five reminder slots line up by digit across RemOn, RemShow and RemText. They are
        ''' separate fields, not arrays.
        ''' </summary>
        Friend RemOn1, RemOn2, RemOn3, RemOn4, RemOn5 As Boolean
        Friend RemShow1, RemShow2, RemShow3, RemShow4, RemShow5 As Integer
        Friend RemText1, RemText2, RemText3, RemText4, RemText5 As String
        Friend Reminder As Integer 'Number of reminders
    End Structure
    Friend udtReminders As NewReminders


    'Version 6.0.156
    'Structure that holds Style Setting Information
    Friend Structure NewStyle
    ''' <summary>
    ''' Most selection fields here have a String namesake in NewStyleText and a Boolean namesake in
    ''' NewStyleCount. Nothing in any of the three structures keeps them in step, so a field added
    ''' to one is not added to the others.
    ''' </summary>
    Friend StyleName As String
    Friend DateEntered As String
    Friend GarmentType As Integer
    Friend sGarmentType As String
    Friend StyleActive As Boolean
    Friend Description As String 'was style setting label
    Friend WildStyle As Boolean 'Determines if you have wild attributes selected
    Friend LayoutSaved As Boolean 'Determines if you have saved a layout for this style
    Friend Program As String 'Program and software that save file to check for software parity
    Friend Gender As Integer 'Gender of person idealized(free form or flat pattern)
    Friend Notes As String 'Notes to send to notes note output window(modNotesText) also the free form notes in 202

    '00 General Style Information
    Friend FrontView As String 'File Name for front slope view
    Friend SideView As String 'File Name for side slope view
    Friend BackView As String 'File name for back slope view
    Friend UStyle As Integer
    Friend LStyle As Integer
    Friend ULength As Integer
    Friend LWaist As Integer
    '01 - Neckline Information
    Friend FNeckline As Integer
    Friend BNeckline As Integer
    '02 - Closure information
    Friend UClosure As Integer
    Friend BClosure As Integer
    Friend LClosure As Integer
    Friend Closure As Integer
    '03, 03A, 03B, 04 04A 04B, 05, 05A, 05B
    Friend FDarts As Integer
    Friend BDarts As Integer
    Friend LDarts As Integer
    Friend NumFTorsoDarts As Integer
    Friend NumBTorsoDarts As Integer
    Friend NumFWaistDarts As Integer
    Friend NumBWaistDarts As Integer
    '06 Waistline information
    Friend FWaistStyle As Integer
    Friend BWaistStyle As Integer
    '07 Yoke information
    Friend UYoke As Integer
    Friend LYoke As Integer
    Friend YokeSeam As Integer
    Friend YokeStyle As Integer
    Friend FYoke As Boolean ' Tells if Front is yoked or not (True/False)
    Friend BYoke As Boolean ' Tells if Back is yoked or not (True/False)
    '08 Collar information
    Friend CollarStyleLine As Integer
    Friend CollarStyle As Integer
    Friend CollarRollType As Integer
    Friend ShawlType As Integer
    Friend NotchShape As Integer
    Friend LapelStyle As Integer
    Friend LapelShape As Integer
    Friend Lining As Integer
    Friend CollarBand As Boolean
    '09 Sleeve information
    Friend SleeveStyle As Integer
    Friend SleeveCuff As Integer
    Friend SleevePlacket As Integer
    Friend SleeveHemShape As Integer
    Friend SleeveGodetStyle As Integer
    Friend SleevePleat As Integer
    Friend SleeveSeam As Integer
    Friend SleeveDetachable As Boolean
    '10 Raglan Information
    Friend RaglanStyle As Integer
    '11 Armhole information
    Friend ArmholeType As Integer
    '12 Peplum information
    Friend PeplumStyle As Integer
    '13 Kimono information
    Friend KimonoStyle As Integer
    '14 Dart stuff
    Friend DartStyle As Integer
    Friend SkirtWrapShape As Integer
    Friend MidriffStyle As Integer
    Friend CbBackStyle As Integer

    Friend Styleline As Integer
    Friend InsetPleats As Integer
    Friend NumGores As Integer
    Friend NumTiers As Integer
    Friend SkirtFlounce As Integer
    Friend StrapStyle As Integer
    Friend CasingStyle As Integer 'Comes from ACCESS10_D.Value
    Friend PanelStyle As Integer 'Comes from ACCESS10_D.Value 'Tunic and Dress Layout
    '15 Basic Garment information
    Friend WaistFit As Integer
    Friend HemlineSweep As Integer
    Friend HemlineTreatment As Integer
    Friend HemShape As Integer
    Friend GodetStyle As Integer
    ' Accessory information
    Friend FWaistPleats As Boolean
    Friend BWaistPleats As Boolean
    Friend BeltedFront As Boolean
    Friend BeltedBack As Boolean
    Friend CFBoxPleat As Boolean
    Friend CbBoxPleat As Boolean
    Friend SsBoxPleat As Boolean
    Friend FKickPleat As Boolean
    Friend BKickPleat As Boolean
    Friend BeltLoops As Boolean
    Friend SkortPanel As Boolean ' Comes from ACCESS3_CB
    ' User Defined Pockets
    Friend LPocket As Integer
    ''' <summary>
    ''' The eight pocket selections are separate fields, matched by digit to Pocket1 to Pocket8 in
    ''' NewStyleText and to PktHeight1 to PktHeight8 and PktWidth1 to PktWidth8 in NewStyleSetting.
    ''' </summary>
    Friend Pocket1 As Integer
    Friend Pocket2 As Integer
    Friend Pocket3 As Integer
    Friend Pocket4 As Integer
    Friend Pocket5 As Integer
    Friend Pocket6 As Integer
    Friend Pocket7 As Integer
    Friend Pocket8 As Integer
    ' Added to DorriNor 4.5
    Friend TrainStyle As Integer 'COmes from ACCESS4_CB
    Friend TrainWaist As Integer 'Comes from ACCESS5_CB
    Friend TrainHemline As Integer 'Comes from ACCESS6_CB
    Friend NumPleats As Integer ' Hidden in the accessory section
    '419
    Friend CrotchCut As Integer
    Friend PantLegStyle As Integer
    Friend WildCut As Boolean
    Friend PantsHemline As Integer
    Friend LeotardLegStyle As Integer '426 Leotard Leg style
    '427 Silhouette info
    Friend Silhouette As Integer
    '604 Rib collar lenght options
    Friend SkirtLenOption As Integer
    Friend SheathLenOption As Integer
    Friend PantLenOption As Integer
    Friend SleeveLenOption As Integer
    Friend CorsetTabs As Integer
    Friend FDartShape As Integer
    Friend BDartShape As Integer
    Friend DolmanSleeveStyle As Integer
    Friend LacingAdj As Boolean
    Friend ShortDesc As String
    Friend InsetPanel As Integer
    Friend Ruching As Boolean
    Friend GloveStyle As Integer
    Friend Casing As Boolean 'Comes from expdrawform.CasingLabel3

    'Undergarments 06 -- Vests
    Friend LappedShoulder As Boolean 'Vests
    Friend Footies As Boolean 'liberty collection
    Friend SnapCrotch As Boolean 'liberty collection
    '602 Nursing Style
    Friend NursingStyle As Boolean
    'Bra Section
    'Cup Cut 1 two piece 2 three piece 3 shelf bra 4 seven piece
    Friend BraCupCut As Integer 'Formerly CupSeams
    'Number of Cups Seams this distinction is needed for the centerfront and backstrap lengths.
    Friend BraNumCupSeams As Integer
    'Lower Bra Band 
    Friend LowerBraBand As Integer
    '602 Mastectomy cup information
    Friend Mastectomy As Boolean
    '603 Bra Closure
    Friend BraClosure As Integer
    Friend BraCupShape As Integer
    Friend UCupStyle As Integer
    '604
    Friend BraBackStyle As Integer
    '605
    Friend CrotchPanel As Boolean
    'Panty Style
    Friend PantyStyle As Integer
    'Leotard Style
    Friend LeotardStyle As Integer
    Friend PantGusset As Boolean
    Friend SleeveGusset As Boolean 'ACCESS10_CB.Checked
    Friend KneePleat As Boolean ' Formerly ShortsPleat
    Friend ShoulderPlacket As Boolean 'Formerly ACCESS10_CB.Checked in pmTopLayout which is totally wrong.  ACCESS10_CB.Checked was not a valid variable at that point in time during execution.
    'Collection Information 101
    Friend CollectionName As String
    Friend IsCollectionStyle As Boolean
    Friend NeckFinish As Integer 'Feature 177, Trim Style is divider between the neck and the chest so I changed this from the old neck finish name
    Friend ShelfBra As Boolean
    End Structure
    Friend udtStyle As NewStyle


    'Version 5.04
    'txtSPECIALS1
    Friend Structure NewStyleCount
    ''' <summary>
    ''' Each flag is named after a NewStyle field, but several names differ from their NewStyle
    ''' counterparts, such as FNeck for FNeckline, BNeck for BNeckline, Yoke beside UYoke and LYoke,
    ''' and Pleats. A lookup that matches fields by exact name would miss those.
    ''' </summary>
    Friend StyleName As String
    Friend GarmentType As Integer
    Friend UStyle As Boolean
    Friend LStyle As Boolean
    Friend ULength As Boolean
    Friend LWaist As Boolean
    Friend FNeck As Boolean
    Friend BNeck As Boolean
    Friend UClosure As Boolean
    Friend LClosure As Boolean
    Friend BClosure As Boolean
    Friend Yoke As Boolean
    Friend NumFTorsoDarts As Boolean
    Friend NumBTorsoDarts As Boolean
    Friend NumFWaistDarts As Boolean
    Friend NumBWaistDarts As Boolean
    Friend FDarts As Boolean
    Friend BDarts As Boolean
    Friend LDarts As Boolean
    Friend FWaistStyle As Boolean
    Friend BWaistStyle As Boolean
    Friend CollarStyle As Boolean
    Friend CollarStyleline As Boolean
    Friend CollarShawlType As Boolean
    Friend CollarLapelStyle As Boolean
    Friend CollarRollType As Boolean
    Friend CollarBand As Boolean
    Friend SleeveStyle As Boolean
    Friend SleeveSeam As Boolean
    Friend SleeveHemShape As Boolean
    Friend SleevePlacket As Boolean
    Friend SleeveCuff As Boolean
    Friend SleeveGodetStyle As Boolean
    Friend SleevePleat As Boolean
    Friend SleeveDetachable As Boolean
    Friend SleeveGusset As Boolean
    Friend SleeveRaglanStyle As Boolean
    Friend SkirtLenOption As Boolean
    Friend SheathLenOption As Boolean
    Friend PantLenOption As Boolean
    Friend SleeveLenOption As Boolean
    Friend DartStyle As Boolean
    Friend CbBackStyle As Boolean
    Friend InsetPleats As Boolean
    Friend LPocket As Boolean
    Friend HemlineTreatment As Boolean
    Friend HemlineSweep As Boolean
    Friend HemShape As Boolean
    Friend PantLegStyle As Boolean
    Friend PantsHemline As Boolean
    Friend CrotchCut As Boolean
    Friend WildCut As Boolean 'Flag tells if wild cut is selected
    Friend SkortPanel As Boolean 'Flag tells if skort is selected for this style
    'Previously introduced Styleline combining
    Friend TrainStyle As Boolean
    Friend FWaistDartStyle As Boolean
    Friend BWaistDartStyle As Boolean
    Friend LeotardLegStyle As Boolean
    Friend Silhouette As Boolean
    Friend ShoulderPlacket As Boolean
    Friend PanelStyle As Boolean
    Friend Linings As Boolean 'Collar, Sleeve, or Body
    Friend KimonoStyle As Boolean
    Friend WaistFit As Boolean
    Friend BraAccessibility As Boolean
    Friend BraCupCut As Boolean
    Friend BraNumCupSeams As Boolean
    Friend LowerBraBand As Boolean
    Friend BraClosure As Boolean
    Friend BraCupShape As Boolean
    Friend UCupStyle As Boolean
    Friend BraBackStyle As Boolean
    Friend PantyStyle As Boolean
    Friend LeotardStyle As Boolean
    Friend CrotchPanel As Boolean
    Friend Pleats As Boolean
    End Structure
    Friend udtCount As NewStyleCount


    'Version 6.0.156
    'Style Setting
    Friend Structure NewStyleSetting
    'Fit
    Friend BustCupAdj As Double
    Friend TummyAdj As Double
    ''' <summary>
    ''' FinLength, SheathFinLength, PantsFinLength and ShirtFinLength are Integer while SktFinLength
    ''' is Double. A fractional length stored in an Integer field loses its fraction.
    ''' </summary>
    Friend FinLength As Integer
    Friend SheathFinLength As Integer
    Friend PantsFinLength As Integer
    Friend SktFinLength As Double
    Friend ShirtFinLength As Integer
    Friend ShoulderHeight, ShoulderLength, ShoulderPoint, FShoulderPoint, BShoulderPoint As Double
    Friend FYokeDepth, BYokeDepth As Double
    Friend ButtonWidth As Double 'ACCESS11_D.Value
    Friend CollarSpread, CollarPoint, CollarWidth As Double 'Neckline1_D.Value, neckline2_D.Value
    Friend NotchDepth, NotchAngle, NotchWidth, PeakDepth, LapelWidth, LapelAngle, NotchPoint As Double 'neckline2_D.Value, neckline3_D.Value, neckline4_D.Value, lap1_d.Value. lap2_d.Value, lap3_d.Value, neck22.Value
    Friend Armdrop As Double 'sleeve1.Value
    Friend ArmDropSetting As Double
    Friend SleeveGathers, SleeveHemCir, SleeveLength As Double 'sleeve2.Value, sleeveHem.Value, sleeve3.Value
    Friend SleeveCapHeight, SleeveHemWidth, SleeveElbowCir, SleeveElbowDepth As Double 'Sleeve4.Value, sleeve5.Value, sleeve6.Value, sleeve_tapel
    Friend SleevePleatWidth, SleeveCapEase As Double ' sleeve_pleatl.Value, sleeve_necke
    Friend SleeveFlare As Integer 'acess14_d.Value
    Friend SleeveCuffWidth, SleeveCuffLength As Double 'access15_D.Value, access16_D.Value
    Friend CfExtension As Double
    Friend CbExtension As Double
    'Dart Positions
    Friend FDartPosition, BDartPosition As Double
    'Torso Dart positions
    Friend FTorsoDartPosition, BTorsoDartPosition As Double
    'Waist Dart Serial Numbers
    'Waist Dart Lengths Added 6.28.07
    Friend LFDartLength, LBDartLength, UFDartLength, UBDartLength As Double
    Friend ShoulderDartPos As Double
    Friend BShoulderDartLength As Double
    Friend DartOverride As Double
    Friend SideArmPoint, SideWaistPoint, SideHipPoint As Double
    Friend SSMove As Double 'This resets ssmove so that it can be removed from all other modules.  Added JALTELIX 5.04 
    Friend SsDrop As Double
    Friend CfDrop As Double
    Friend CbDrop As Double
    'Chapter 03
    Friend FChestWidth, FChestLevel, BChestWidth, BChestLevel As Double
    Friend FNeckDepth, BNeckDepth, NeckWidth, NeckPoint, FNeckHeight, FNeckWidth, BNeckHeight, BNeckWidth, FNeckPoint, BNeckPoint As Double
    Friend FCrotchExt, BCrotchExt, FCrotchHeight, FCrotchWidth, BCrotchHeight, BCrotchWidth As Double 'From HAV21_D.Value
    'Pocket Chapter 07
    Friend PktDepth, PktOpen, BagDepth As Double
    Friend LPocketHeight, LPocketWidth, UPocketHeight, UPocketWidth, UFLapHeight, UFlapWidth As Double
    Friend PantCuffWidth As Double
    ''' <summary>
    ''' PantHemCir is Integer while KneeCir and the cuff width are Double, so a circumference stored
    ''' here keeps whole units only.
    ''' </summary>
    Friend PantHemCir As Integer
    Friend KneeCir As Double
    'Chapter 09 Pants
    Friend PantPanelWidth As Integer
    Friend PantFlare As Integer
    Friend KneeDepth As Double
    'Chapter 10 Shorts
    Friend ShortsInseamLength As Double
    'Chapter 11 skirt
    Friend SkirtGathers As Double
    ''' <summary>
    ''' HemFlare and FlareDepth are Integer, while the other skirt settings are Double.
    ''' </summary>
    Friend HemFlare As Integer
    Friend WaistbandWidth, PleatWidth, KickPleatHeight As Double
    Friend BeltWidth, HipShape, LowWaist, HipDepth As Double 'How does LowWaist, HipDepth, HipShape differ from
    Friend FlareDepth As Integer
    'Strap Width
    Friend StrapWidth As Double
    Friend RuffleLength, RuffleWidth, RuffleGathers As Double
    Friend GodetHeight, GodetWidth As Double
    'Chapter 12
    Friend FrontHemDepth, BackHemDepth, Blousing As Integer
    Friend RaiseWaist As Double
    Friend ZipperType As Integer
    Friend SeamAll, FacingWidth, HemWidth As Double
    Friend ChestEase, WaistEase, HipEase, CrotchEase As Double
    Friend CfWaistDepth, CbWaistDepth As Double
    Friend CasingWidth As Double
    Friend ShoulderSeam As Double
    Friend CrotchWidth As Double
    'Collar Chapter 05
    Friend CollarBandWidth, CollarBandHeight As Double
    Friend MitredCorners As Boolean
    'Settings Originally for Yoke making 5.04
    Friend YokeGathers As Double
    ''' <summary>
    ''' TrainLength is Integer, unlike LYokeDepth and the other lengths here.
    ''' </summary>
    Friend TrainLength As Integer
    Friend LYokeDepth As Double
    Friend StretchType As Integer
    Friend PantyStretchType As Integer 'Panty Stretch Type
    Friend FootLength, CfLength As Double
    'Bra Chapter
    Friend DartWidth, BraHeight, BraCfWidth, BraCfHeight, BraCbHeight, BraBand, BraUnderarmHeight As Double
    Friend FStrapOffset, BStrapOffset, FStrapLength, BStrapLength As Double
    'BraStreTchType
    Friend BraStretchType0 As Integer
    Friend BraStretchType1 As Integer
    Friend BraStretchType2 As Integer
    Friend BraStretchType3 As Integer
    Friend BraStretchType4 As Integer
    'Stretch Reduction
    Friend StretchReduction As Double
    Friend FourWayStretchReduction As Double
    Friend PantyStretchReduction As Double
    Friend BraStretchReduction0 As Double
    Friend BraStretchReduction1 As Double
    Friend BraStretchReduction2 As Double
    Friend BraStretchReduction3 As Double
    Friend BraStretchReduction4 As Double
    ''' <summary>
    ''' Each PktHeight pairs with the PktWidth that has the same digit, giving eight slots that
    ''' match Pocket1 to Pocket8.
    ''' </summary>
    Friend PktHeight1, PktWidth1 As Double
    Friend PktHeight2, PktWidth2 As Double
    Friend PktHeight3, PktWidth3 As Double
    Friend PktHeight4, PktWidth4 As Double
    Friend PktHeight5, PktWidth5 As Double
    Friend PktHeight6, PktWidth6 As Double
    Friend PktHeight7, PktWidth7 As Double
    Friend PktHeight8, PktWidth8 As Double
    Friend PantHemMove As Double
    End Structure
    Friend udtSetting As NewStyleSetting


    'Version 6.0.156
    'Structure that holds the Text Version of the Style Setting Information
    Friend Structure NewStyleText
    ''' <summary>
    ''' This structure holds the text labels that match the selection codes in NewStyle. Some names
    ''' differ from their NewStyle counterparts, such as LWaistline for LWaist, BraLowerBand for
    ''' LowerBraBand and BraUpperCupStyle for UCupStyle.
    ''' </summary>
    Friend UStyle As String
    Friend LStyle As String
    Friend FNeckline As String
    Friend BNeckline As String
    Friend UClosure As String
    Friend BClosure As String
    Friend LClosure As String
    Friend FDarts As String
    Friend BDarts As String
    Friend LWaistline As String
    Friend LDarts As String
    Friend CollarStyle As String
    Friend CollarRollType As String
    Friend CollarStyleLine As String
    Friend ShawlType As String
    Friend NotchShape As String
    Friend LapelStyle As String
    Friend LapelShape As String
    Friend Lining As String
    Friend SleeveStyle As String
    Friend SleeveCuff As String
    Friend SleeveLength As String
    Friend SleeveGodetStyle As String
    Friend SleevePlacket As String
    Friend SleeveHemShape As String
    Friend RaglanStyle As String
    Friend SleevePleat As String
    Friend SleeveSeam As String
    Friend SleeveLenOption As String
    Friend ULength As String
    Friend SkirtLenOption As String
    Friend SheathLenOption As String
    Friend PantLenOption As String
    Friend UPocket As String
    Friend LPocket As String
    Friend UPocketFlap As String
    Friend LPocketFlap As String
    Friend Pocket1 As String
    Friend Pocket2 As String
    Friend Pocket3 As String
    Friend Pocket4 As String
    Friend Pocket5 As String
    Friend Pocket6 As String
    Friend Pocket7 As String
    Friend Pocket8 As String
    Friend WaistFit As String
    Friend HemlineSweep As String
    Friend HemlineTreatment As String
    Friend HemShape As String
    Friend BHemShape As String
    Friend GodetStyle As String
    Friend InsetPleats As String
    Friend MidriffStyle As String
    Friend KimonoStyle As String
    Friend FWaistStyle As String
    Friend BWaistStyle As String
    Friend UYoke As String
    Friend LYoke As String
    Friend YokeSeam As String
    Friend YokeStyle As String
    Friend PantsHemline As String
    Friend PantLegStyle As String
    Friend CrotchCut As String
    ''' <summary>
    ''' NumTiers and NumGores are String here but Integer in NewStyle.
    ''' </summary>
    Friend NumTiers, NumGores As String 'How do we get this out of here and into accessories
    Friend CbBackStyle As String 'Accessory Panel
    Friend PeplumStyle As String
    Friend SkirtWrapShape As String
    Friend SkirtFlounce As String 'put in 01 accessory
    Friend LeotardLegStyle As String
    Friend Silhouette As String
    Friend Styleline As String 'Comes from expVERTICAL
    Friend PanelStyle As String 'Comes from expVERTICAL
    Friend TrainStyle As String
    Friend TrainWaist As String
    Friend TrainHemline As String
    Friend StretchFactor As String
    Friend DartStyle As String
    Friend FDartShape As String
    Friend BDartShape As String
    Friend WaistDart As String
    Friend PantyStretch As String

    ''' <summary>
    ''' BraStretch0 to BraStretch4 match BraStretchType0 to BraStretchType4 in NewStyleSetting by
    ''' digit.
    ''' </summary>
    Friend BraStretch0 As String
    Friend BraStretch1 As String
    Friend BraStretch2 As String
    Friend BraStretch3 As String
    Friend BraStretch4 As String

    Friend BraClosure As String
    Friend BraCupCut As String 'Formerly BraCupSeams
    Friend StrapStyle As String
    Friend BraBackStyle As String
    Friend BraCupShape As String
    Friend BraLowerBand As String
    Friend BraNumCupSeams As String
    Friend BraUpperCupStyle As String
    Friend PantyStyle As String 'Comes out of the accessory panel.
    Friend LeotardStyle As String
    Friend CorsetTabs As String
    Friend InsetPanel As String
    Friend BodiceStyle As String
    Friend TrimType As String
    Friend SleeveTreatment As String
    End Structure
    Friend udtStyleText As NewStyleText


    'Version 5.04
    'Structure to hold text settings for measurements forms, dimensions and notes.
    Friend Structure NewTextSetting
    ''' <summary>
    ''' TextHeight and DimTextHeight are separate fields, so changing one leaves the other at its
    ''' old value.
    ''' </summary>
    Friend TextHeight As Double             'TEXT1_D.Value
    Friend TextAngle As Double
    Friend FontName As String               'No selection on text forms for fonts
    ''' <summary>
    ''' An unset TextColor is Color.Empty, which is transparent, not red or black.
    ''' </summary>
    Friend TextColor As Color               'Red Color for Standard Measurement Forms, Black for dimensions
    Friend DimTextHeight As Double          'TEXT2_D.Value
    Friend PrintText As Boolean             'PRINT1_CB.Checked
    End Structure
    Friend udtText As NewTextSetting


    'Structure Specific to Layout Calculations from modESE
    'Layout variable structure holds all the neccessary information for the program to calculate a garment layout.
    Structure Point2d
        ''' <summary>
        ''' Point2d has no access modifier, so as a structure inside a module it is Friend. Its Dim
        ''' fields are Public, and both coordinates start at 0.
        ''' </summary>
        Dim X As Double
        Dim Y As Double
    End Structure

    Friend Structure newLayoutDetails
    Friend LayoutName As String 'LAYOUT0_L.Text
    ''' <summary>
    ''' LayoutCount starts at 0 and counts pieces as they are laid down.
    ''' </summary>
    Friend LayoutCount As Integer 'Keeps track of what piece is being layed down
    Friend sSpread As String 'sSpread string added - modPrintout takes MenuTapeLayout.LAYOUT5_L.Text - Changed to this as layout spread is fit to fabric width.
    Friend FabricDesc As String ' fabdesc.Text to tiretext string in modDirectText
    Friend Swatch As String 'Swatch Found at MenuTapeLayout.SWATCH_L.Text
    Friend SpreadType As Integer 'Used in layout to display the one way directional selvage arrow
    Friend FWidth As Double
    Friend FLength As Double
    ''' <summary>
    ''' TopSelvage and BottomSelvage are separate values and both start at 0.
    ''' </summary>
    Friend TopSelvage As Double
    Friend BottomSelvage As Double
    ''' <summary>
    ''' Layouts is an array reference and stays Nothing until a ReDim or an assignment, so indexing
    ''' it before then throws NullReferenceException. Copying a newLayoutDetails copies only the
    ''' reference, which means both copies share and edit the same array.
    ''' </summary>
    Friend Layouts() As String
    End Structure

    ''' <summary>
    ''' udtLayout is the single layout record that every form reads and writes.
    ''' </summary>
    Friend udtLayout As newLayoutDetails


End Module
