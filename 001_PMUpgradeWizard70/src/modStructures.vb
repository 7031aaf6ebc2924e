''' <summary>
''' Declares the shared record types that hold client, body measurements, style choices, style
''' settings, notes, layout and accessory data, plus one module-level variable of each type that
''' routines anywhere in the assembly read and write. Because members of a VB Module are shared,
''' every use of a name such as udtStyle reaches the same single storage, so one routine can fill a
''' record and a later one can read it without passing it as an argument. The structures are plain
''' value types with no methods: assigning one record variable to another copies its fields, and
''' nothing here checks ranges, order or consistency between fields. Until code assigns them,
''' numeric fields are 0, Booleans are False, and strings and the Layouts array are Nothing.
''' </summary>
Module modStructures
    ''' <summary>
    ''' As New on a structure runs its implicit parameterless constructor, which gives the same
    ''' all-default value as a plain declaration, so no measurement is filled in here.
    ''' </summary>
    Friend udtMeas As New Measures
    ''' <summary>
    ''' Kept apart from udtMeas. Measures holds only strings, numbers and a Boolean, so an
    ''' assignment such as udtBaseMeas = udtMeas gives an independent copy, and later edits to one
    ''' record leave the other unchanged.
    ''' </summary>
    Friend udtBaseMeas As New Measures
    ''' <summary>
    ''' LastOpenPath and LastSavePath start as Nothing rather than as a string object. Calling a
    ''' String member such as Trim on them before assignment throws a NullReferenceException,
    ''' whereas VB's = operator treats Nothing as equal to an empty string.
    ''' </summary>
    Friend udtGlobal As NewGlobalSetting
    ''' <summary>
    ''' ChartActive starts as False, and every text field starts as Nothing until client data is
    ''' assigned.
    ''' </summary>
    Friend udtClient As NewClient
    ''' <summary>
    ''' Numeric settings in this record are 0 until assigned; a zero here cannot be told apart from
    ''' a setting that was never loaded.
    ''' </summary>
    Friend udtSetting As NewStyleSetting
    ''' <summary>
    ''' Holds numeric and Boolean style choices, with no text. The text fields with the same names
    ''' live in udtStyleText, and nothing keeps the two records in step.
    ''' </summary>
    Friend udtStyle As NewStyle
    ''' <summary>
    ''' Every field is a String, so this record stays Nothing field by field until each field is
    ''' written.
    ''' </summary>
    Friend udtStyleText As NewStyleText
    Friend udtNotes As NewNotes
    ''' <summary>
    ''' Width and Height are both 0 until assigned.
    ''' </summary>
    Friend udtDisplay As NewDisplayRes
    Friend udtOptionalChart As NewOptionalChart
    ''' <summary>
    ''' Layouts inside this record starts as Nothing, so the array must be created, for example with
    ''' ReDim, before any element is stored. LayoutCount is a separate Integer that nothing here
    ''' ties to the array's length.
    ''' </summary>
    Friend udtLayout As newLayoutDetails
    ''' <summary>
    ''' The eight Boolean flags in this record start as False and the measures start as 0.
    ''' </summary>
    Friend udtAccess As NewAccessorySetting
    Friend udtLength As NewLength

    ''' <summary>
    ''' Declared without New, unlike udtMeas and udtBaseMeas; for a structure both forms give the
    ''' same default value.
    ''' </summary>
    Friend udtDefault As Defaults



    ''' <summary>
    ''' Program-wide values held in udtGlobal. The Integer fields carry no range of their own, so
    ''' any whole number can be stored in ProgramFlag, iVersionFrom or WindowState.
    ''' </summary>
    Friend Structure NewGlobalSetting
        Friend Program As String
        Friend ProgramTitle As String
        Friend SkinName As String
        Friend LastUpdate As String
        Friend ProgramFlag As Integer
        Friend ProgramShortName As String
        ''' <summary>
        ''' Starts as False, so code that reads it before assigning it sees a record that is not
        ''' upgraded.
        ''' </summary>
        Friend Upgraded As Boolean
        Friend iVersionFrom As Integer
        ''' <summary>
        ''' Stored as a bare Integer rather than an enum type, so any whole number fits; a value
        ''' taken from an enum needs a conversion in each direction.
        ''' </summary>
        Friend WindowState As Integer
        Friend LastOpenPath As String
        Friend LastSavePath As String
    End Structure

    ''' <summary>
    ''' Every field is a String except ChartActive. Zip and Telephone are stored as text, so they
    ''' keep leading zeros and punctuation that a numeric type would drop.
    ''' </summary>
    Friend Structure NewClient
        ''' <summary>
        ''' Kept as text, so nothing checks that it is a valid date, and comparing two such values
        ''' compares characters, not dates.
        ''' </summary>
        Friend DateEntered As String
        Friend CompanyName As String
        Friend FirstName As String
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

    ''' <summary>
    ''' Integer Width and Height, both 0 until assigned.
    ''' </summary>
    Friend Structure NewDisplayRes
        Friend Width As Integer
        Friend Height As Integer
    End Structure

    ''' <summary>
    ''' The largest record here. It mixes Integer and Double fields for similar quantities; for
    ''' example, PantHemCir is Integer while ShellPantHemCir is Double. A value moved from a Double
    ''' field into an Integer one loses its fraction.
    ''' </summary>
    Friend Structure Defaults

        Friend FirstName As String
        Friend LastName As String

        ''' <summary>
        ''' NewStyle also has a GarmentType Integer; the two are separate fields, and assigning one
        ''' does not update the other.
        ''' </summary>
        Friend GarmentType As Integer
        Friend SkirtLengthName As String
        Friend SheathLengthName As String
        Friend PantLengthName As String
        Friend SleeveLengthName As String
        Friend BackShoulderDartName As String

        ''' <summary>
        ''' Integer option fields. Any whole number fits, and nothing in the structure limits them
        ''' to the choices the program offers.
        ''' </summary>
        Friend SkirtLenOption As Integer
        Friend SheathLenOption As Integer
        Friend PantsFinLength As Integer    ' Length of full length pants from waist to floor
        Friend SheathFinLength As Integer   ' Finished length of sheath skirt
        Friend FinLength As Integer         ' Finished skirt length.
        Friend ShellFinLength As Integer    ' Length of sheath shell
        Friend ShellPantLength As Integer   ' Length of pant shell
        Friend ShellPantHemCir As Double    ' Cir of pant shell at hem
        Friend ShellSleeveLength As Double  ' Sleeve length of shell
        Friend ShellSleeveHemCir As Double  ' Cir of sleeve cuff on shell
        Friend ShellKneeDepth As Double     ' depth of knee on shell
        Friend ShellKneeWidth As Double     ' width of cuff on knee

        ''' <summary>
        ''' Seam, facing, hem and ease values are Doubles, so fractional amounts are kept. Each one
        ''' is 0 until assigned.
        ''' </summary>
        Friend SeamAll As Double
        Friend FacingWidth As Double
        Friend HemWidth As Double
        Friend ChestEase As Double
        Friend WaistEase As Double
        Friend HipEase As Double
        Friend CrotchEase As Double

        Friend FNeckHeight As Double
        Friend FNeckWidth As Double
        Friend BNeckHeight As Double
        Friend BNeckWidth As Double
        Friend FNeckDepth As Double
        Friend BNeckDepth As Double
        Friend NeckWidth As Double
        Friend NeckPoint As Double
        Friend FNeckPoint As Double
        Friend BNeckPoint As Double
        Friend CollarWidth As Double

        Friend ArmDrop As Double
        Friend TummyAdj As Double

        Friend ShoulderHeight As Double
        Friend ShoulderLength As Double
        Friend ShoulderPoint As Double
        Friend FShoulderPoint As Double
        Friend BShoulderPoint As Double

        Friend SleeveCuffWidth As Double
        Friend SleeveCuffLength As Double
        Friend SleeveCapHeight As Double
        Friend SleeveElbowDepth As Double
        Friend SleeveElbowCir As Double
        ''' <summary>
        ''' SleeveFlare is an Integer among Double sleeve values. Converting a Double into it with
        ''' CInt, or implicitly when Option Strict is Off, rounds half to even, so 2.5 becomes 2 and
        ''' 3.5 becomes 4.
        ''' </summary>
        Friend SleeveFlare As Integer
        Friend SleeveHemWidth As Double
        Friend SleeveGathers As Double
        Friend SleeveUnderarmLength As Double
        Friend SleeveLengthOption As Integer
        Friend SleeveHemCir As Double

        Friend FChestLevel As Double
        Friend FChestWidth As Double
        Friend BChestLevel As Double
        Friend BChestWidth As Double
        ''' <summary>
        ''' HemFlare and FlareDepth are Integers and hold whole numbers only, unlike the Double dart
        ''' and pocket values below them.
        ''' </summary>
        Friend HemFlare As Integer
        Friend FlareDepth As Integer
        Friend WaistbandWidth As Double
        Friend PktOpen As Double
        Friend PktDepth As Double
        Friend BagDepth As Double
        Friend UFDartLength As Double
        Friend UBDartLength As Double
        Friend LFDartLength As Double
        Friend LBDartLength As Double
        Friend FDartPosition As Double
        Friend BDartPosition As Double
        Friend FTorsoDartPosition As Double
        Friend DartWidth As Double
        Friend BTorsoDartPosition As Double
        Friend DartOverride As Double
        Friend BShoulderDartLength As Double
        Friend ShldBust As Double
        Friend BustApex As Double
        Friend FDarts As Integer
        ''' <summary>
        ''' Defaults holds both BackDarts here and a separate BDarts field at its end. They are
        ''' independent storage, so a value written to one is not seen through the other.
        ''' </summary>
        Friend BackDarts As Integer
        Friend NumFTorsoDarts As Integer
        Friend NumBTorsoDarts As Integer
        Friend NumFWaistDarts As Integer
        Friend NumBWaistDarts As Integer
        Friend SideArmPoint As Double
        Friend SideWaistPoint As Double
        Friend SideHipPoint As Double
        Friend NeckPieceType As Integer
        Friend PieceType As Integer
        Friend PantPieceType As Integer
        Friend SSMove As Double
        Friend SsDrop As Double
        Friend CfDrop As Double
        Friend CbDrop As Double
        Friend FCrotchExt As Double
        Friend BCrotchExt As Double
        Friend CrotchExt As Double
        Friend FCrotchHeight As Double
        Friend FCrotchWidth As Double
        Friend BCrotchHeight As Double
        Friend BCrotchWidth As Double
        Friend FCrotchBreak As Double
        Friend BCrotchBreak As Double
        Friend LowWaist As Double
        Friend HipDepth As Double
        ''' <summary>
        ''' PantHemCir is an Integer, whereas ShellPantHemCir above is a Double. Copying 36.5 into
        ''' it with CInt gives 36 (ties round to even), while 37.5 gives 38.
        ''' </summary>
        Friend PantHemCir As Integer
        ''' <summary>
        ''' KneeDepth is a Double here but an Integer in NewOptionalChart, so moving a value from
        ''' this field to that one drops its fraction.
        ''' </summary>
        Friend KneeDepth As Double
        Friend KneeWidth As Double
        Friend FCrotchCurve As Integer
        Friend BCrotchCurve As Integer
        Friend PantsFlare As Integer
        Friend WildCut As Boolean
        Friend HipShape As Double
        Friend PantLengthOption As Integer
        Friend PantCrotchCut As Integer
        Friend CfExtension As Double
        Friend CbExtension As Double
        ''' <summary>
        ''' Sheath and skirt length presets are Integers, so each preset holds whole numbers only.
        ''' </summary>
        Friend SheathShortLen As Integer
        Friend SheathMiniLen As Integer
        Friend SheathKneeLen As Integer
        Friend SheathMidiLen As Integer
        Friend SheathMaxiLen As Integer
        Friend SheathFloorLen As Integer
        Friend SkirtMiniLen As Integer
        Friend SkirtKneeLen As Integer
        Friend SkirtMidiLen As Integer
        Friend SkirtMaxiLen As Integer
        Friend SkirtFloorLen As Integer
        ''' <summary>
        ''' Sleeve length and hem presets are Doubles, unlike the Integer sheath and skirt presets
        ''' above.
        ''' </summary>
        Friend SleeveShortLen As Double
        Friend SleeveShortHem As Double
        Friend SleeveElbowLen As Double
        Friend SleeveElbowHem As Double
        Friend SleeveThreeQtrLen As Double
        Friend SleeveThreeQtrHem As Double
        Friend SleeveWristLen As Double
        Friend SleeveWristHem As Double
        ''' <summary>
        ''' Pant presets mix types: each ...Len field is an Integer and each ...Hem field is a
        ''' Double.
        ''' </summary>
        Friend PantAnkleLen As Integer
        Friend PantAnkleHem As Double
        Friend PantBermudaLen As Integer
        Friend PantBermudaHem As Double
        Friend PantCapriLen As Integer
        Friend PantCapriHem As Double
        Friend PantKneeLen As Integer
        Friend PantKneeHem As Double
        Friend PantShortsLen As Integer
        Friend PantShortsHem As Double

        ' Notes
        Friend Notes As String
        ''' <summary>
        ''' Kept apart from the Notes string just above; both start as Nothing.
        ''' </summary>
        Friend FitNotes As String

        Friend BraHeight As Double
        Friend BraCbHeight As Double
        Friend BraCfHeight As Double
        Friend BraCfWidth As Double
        Friend BraUnderarmHeight As Double
        Friend BraBand As Double
        Friend StrapWidth As Double
        Friend FStrapOffset As Double
        Friend BStrapOffset As Double
        Friend BraCupShape As Integer

        ''' <summary>
        ''' Starts as False. The separate ease fields keep whatever values they hold whatever this
        ''' flag is set to, because the structure links no field to another.
        ''' </summary>
        Friend ZeroEase As Boolean
        Friend CrotchWidth As Double
        Friend WaistFit As Integer
        ''' <summary>
        ''' Shirt length presets are Integers, while the TopWaistLen group below is a separate set
        ''' of Integers.
        ''' </summary>
        Friend ShirtShortLen As Integer
        Friend ShirtThighLen As Integer
        Friend ShirtKneeLen As Integer
        Friend ShirtCalfLen As Integer
        Friend ShirtAnkleLen As Integer
        Friend ShirtFloorLen As Integer
        Friend ShirtLengthOption As Integer
        Friend NeckSplit As Double


        Friend TopWaistLen As Integer
        Friend TopMidThighLen As Integer
        Friend TopLenOption As Integer
        Friend TopKneeLen As Integer
        Friend TopHipLen As Integer
        Friend TopHighHipLen As Integer
        Friend PantKneeWidth As Double
        Friend PantKneeDepth As Double      'Height of pant lines for knee
        Friend PantHemMove As Double        'Move At hem line
        ''' <summary>
        ''' Double here, while NewStyleSetting.PantFlare is an Integer. Copying 1.5 from here into
        ''' that field with CInt gives 2, and 2.5 gives 2.
        ''' </summary>
        Friend PantFlare As Double          'Flare at HemLine
        ''' <summary>
        ''' Independent of the BackDarts field above, and also of the FDarts and BDarts Integers in
        ''' NewStyle.
        ''' </summary>
        Friend BDarts As Integer

    End Structure

    ''' <summary>
    ''' Layout record held in udtLayout. FWidth and FLength here are unrelated to the FWidth field
    ''' in Measures, because each structure has its own fields.
    ''' </summary>
    Friend Structure newLayoutDetails
        Friend LayoutName As String
        ''' <summary>
        ''' A plain counter. It is not updated when Layouts is resized, and Layouts is not resized
        ''' when it changes.
        ''' </summary>
        Friend LayoutCount As Integer
        ''' <summary>
        ''' Text sSpread and the Integer SpreadType sit side by side, and nothing in the structure
        ''' derives one from the other.
        ''' </summary>
        Friend sSpread As String
        Friend FabricDesc As String
        Friend Swatch As String
        Friend SpreadType As Integer
        Friend FWidth As Double
        Friend FLength As Double
        Friend TopSelvage As Double
        Friend BottomSelvage As Double
        ''' <summary>
        ''' An array is a reference type, so copying a newLayoutDetails value copies only the
        ''' reference. Both copies then share one array, and changing Layouts(0) through one is seen
        ''' through the other, unless the array is replaced or cloned.
        ''' </summary>
        Friend Layouts() As String
    End Structure

    ''' <summary>
    ''' Thirty String fields in three groups of ten with matching number suffixes, plus GeneralNotes
    ''' and CustomNotes. The groups are separate fields rather than arrays, so code must name each
    ''' one and cannot loop over them by index.
    ''' </summary>
    Friend Structure NewNotes
        Friend Note1 As String
        Friend Note2 As String
        Friend Note3 As String
        Friend Note4 As String
        Friend Note5 As String
        Friend Note6 As String
        Friend Note7 As String
        Friend Note8 As String
        Friend Note9 As String
        Friend Note10 As String
        Friend DNote1 As String
        Friend DNote2 As String
        Friend DNote3 As String
        Friend DNote4 As String
        Friend DNote5 As String
        Friend DNote6 As String
        Friend DNote7 As String
        Friend DNote8 As String
        Friend DNote9 As String
        Friend DNote10 As String
        Friend NoteText1 As String
        Friend NoteText2 As String
        Friend NoteText3 As String
        Friend NoteText4 As String
        Friend NoteText5 As String
        Friend NoteText6 As String
        Friend NoteText7 As String
        Friend NoteText8 As String
        Friend NoteText9 As String
        Friend NoteText10 As String
        Friend GeneralNotes As String
        ''' <summary>
        ''' Starts as False.
        ''' </summary>
        Friend CustomNotes As Boolean
    End Structure

    ''' <summary>
    ''' Length fields here mix Integer (ShortLength, KneeLength, FloorLength, InseamLength,
    ''' KneeDepth, SideseamFloor) and Double (ElbowLength, WristLength and the rest). The Meas,
    ''' MeasText and DMeasText groups each run from 1 to 10 as separate named fields.
    ''' </summary>
    Friend Structure NewOptionalChart
        Friend ShortLength As Integer
        Friend KneeLength As Integer
        Friend FloorLength As Integer
        Friend InseamLength As Integer
        Friend ElbowLength As Double
        Friend WristLength As Double
        ''' <summary>
        ''' Integer here, but Double in Defaults and in NewStyleSetting; a value copied in from
        ''' either of those is rounded to a whole number.
        ''' </summary>
        Friend KneeDepth As Integer
        Friend UnderBust As Double
        Friend DartPtVert As Double
        Friend DartPtHorz As Double
        Friend HighHipCir As Double
        Friend SideseamFloor As Integer
        ''' <summary>
        ''' Meas1 to Meas10 are Doubles, each 0 until assigned. A zero cannot be told apart from an
        ''' entry that was never made.
        ''' </summary>
        Friend Meas1 As Double
        Friend Meas2 As Double
        Friend Meas3 As Double
        Friend Meas4 As Double
        Friend Meas5 As Double
        Friend Meas6 As Double
        Friend Meas7 As Double
        Friend Meas8 As Double
        Friend Meas9 As Double
        Friend Meas10 As Double
        Friend MeasText1 As String
        Friend MeasText2 As String
        Friend MeasText3 As String
        Friend MeasText4 As String
        Friend MeasText5 As String
        Friend MeasText6 As String
        Friend MeasText7 As String
        Friend MeasText8 As String
        Friend MeasText9 As String
        Friend MeasText10 As String
        Friend DMeasText1 As String
        Friend DMeasText2 As String
        Friend DMeasText3 As String
        Friend DMeasText4 As String
        Friend DMeasText5 As String
        Friend DMeasText6 As String
        Friend DMeasText7 As String
        Friend DMeasText8 As String
        Friend DMeasText9 As String
        Friend DMeasText10 As String
    End Structure

    ''' <summary>
    ''' Style choices kept as Integer codes and Boolean flags; the Strings in this record are names,
    ''' views, dates and notes. Many fields share names with the String fields of NewStyleText, but
    ''' the types differ, so values cannot be assigned across without conversion.
    ''' </summary>
    Friend Structure NewStyle
        Friend StyleName As String
        Friend DateEntered As String
        Friend GarmentType As Integer
        Friend StyleActive As Boolean
        Friend Description As String
        Friend ShortDesc As String
        Friend WildStyle As Boolean
        Friend LayoutSaved As Boolean
        Friend Program As String
        Friend Notes As String

        ''' <summary>
        ''' Three independent strings, each Nothing until assigned.
        ''' </summary>
        Friend FrontView As String
        Friend SideView As String
        Friend BackView As String

        Friend UStyle As Integer
        Friend LStyle As Integer
        Friend ULength As Integer
        Friend LWaist As Integer
        Friend FNeckline As Integer
        Friend BNeckline As Integer
        Friend UClosure As Integer
        Friend BClosure As Integer
        Friend LClosure As Integer
        ''' <summary>
        ''' FDarts and BDarts here are Integers, while the NewStyleText fields with the same names
        ''' are Strings, so moving between them needs an explicit conversion.
        ''' </summary>
        Friend FDarts As Integer
        Friend BDarts As Integer
        Friend LDarts As Integer
        Friend NumFTorsoDarts As Integer
        Friend NumBTorsoDarts As Integer
        Friend NumFWaistDarts As Integer
        Friend NumBWaistDarts As Integer
        Friend FWaistStyle As Integer
        Friend BWaistStyle As Integer
        Friend UYoke As Integer
        Friend LYoke As Integer
        Friend YokeSeam As Integer
        Friend YokeStyle As Integer
        Friend FYoke As Boolean
        Friend BYoke As Boolean
        Friend CollarStyleLine As Integer
        Friend CollarStyle As Integer
        Friend CollarRollType As Integer
        Friend ShawlType As Integer
        Friend NotchShape As Integer
        Friend LapelStyle As Integer
        Friend LapelShape As Integer
        Friend Lining As Integer
        Friend CollarBand As Boolean
        Friend SleeveStyle As Integer
        Friend SleeveCuff As Integer
        Friend SleevePlacket As Integer
        Friend SleeveHemShape As Integer
        Friend SleeveGodetStyle As Integer
        Friend SleevePleat As Integer
        Friend SleeveSeam As Integer
        Friend SleeveDetachable As Boolean
        Friend RaglanStyle As Integer
        Friend ArmholeType As Integer
        Friend PeplumStyle As Integer
        Friend KimonoStyle As Integer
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
        Friend CasingStyle As Integer
        Friend WaistFit As Integer
        Friend HemlineSweep As Integer
        Friend HemlineTreatment As Integer
        Friend HemShape As Integer
        Friend GodetStyle As Integer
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
        Friend SkortPanel As Boolean

        ''' <summary>
        ''' LPocket and Pocket1 to Pocket8 are Integers. NewStyleSetting has PktHeight1 to
        ''' PktHeight8 and PktWidth1 to PktWidth8 with the same suffixes, but no field links them.
        ''' </summary>
        Friend LPocket As Integer
        Friend Pocket1 As Integer
        Friend Pocket2 As Integer
        Friend Pocket3 As Integer
        Friend Pocket4 As Integer
        Friend Pocket5 As Integer
        Friend Pocket6 As Integer
        Friend Pocket7 As Integer
        Friend Pocket8 As Integer
        Friend TrainStyle As Integer
        Friend TrainWaist As Integer
        Friend TrainHemline As Integer
        Friend NumPleats As Integer
        Friend CrotchCut As Integer
        Friend PantLegStyle As Integer
        Friend WildCut As Boolean
        Friend PantsHemline As Integer
        Friend LeotardLegStyle As Integer
        ''' <summary>
        ''' Named SleeveLenOption and PantLenOption here, but SleeveLengthOption and
        ''' PantLengthOption in Defaults. Code that copies between the two records must match these
        ''' names itself.
        ''' </summary>
        Friend TopLenOption As Integer
        Friend SkirtLenOption As Integer
        Friend SheathLenOption As Integer
        Friend PantLenOption As Integer
        Friend SleeveLenOption As Integer
        Friend CorsetTabs As Integer
        Friend FDartShape As Integer
        Friend BDartShape As Integer
        Friend DolmanSleeveStyle As Integer
        Friend LacingAdj As Boolean
        Friend InsetPanel As Integer
        Friend Ruching As Boolean
        Friend GloveStyle As Integer
        Friend Casing As Boolean
        Friend LappedShoulder As Boolean
        Friend Footies As Boolean
        Friend SnapCrotch As Boolean
        Friend NursingStyle As Boolean
        Friend BraCupCut As Integer
        Friend NumCupSeams As Integer
        Friend LowerBraBand As Integer
        Friend Mastectomy As Boolean
        Friend BraClosure As Integer
        Friend BraCupShape As Integer
        Friend UCupStyle As Integer
        Friend BraBackStyle As Integer
        Friend CrotchPanel As Boolean
        Friend PantyStyle As Integer
        Friend BodiceStyle As Integer
        Friend PanelStyle As Integer
        Friend PantGusset As Boolean
        Friend SleeveGusset As Boolean
        Friend KneePleat As Boolean
        Friend ShoulderPlacket As Boolean
    End Structure

    ''' <summary>
    ''' Numeric style settings held in udtSetting. Most are Doubles, but several comparable values
    ''' are Integers, so copying between this record and Defaults can round values.
    ''' </summary>
    Friend Structure NewStyleSetting
        Friend BustCupAdj As Double
        Friend TummyAdj As Double
        Friend FinLength As Integer
        Friend SheathFinLength As Integer
        Friend PantsFinLength As Integer
        ''' <summary>
        ''' SktFinLength is a Double, while FinLength, SheathFinLength, PantsFinLength and
        ''' ShirtFinLength above are Integers.
        ''' </summary>
        Friend SktFinLength As Double
        Friend ShirtFinLength As Integer
        Friend ShoulderHeight As Double
        Friend ShoulderLength As Double
        Friend ShoulderPoint As Double
        Friend FShoulderPoint As Double
        Friend BShoulderPoint As Double
        Friend FYokeDepth As Double
        Friend BYokeDepth As Double
        Friend ButtonWidth As Double
        Friend CollarSpread As Double
        Friend CollarPoint As Double
        Friend CollarWidth As Double
        Friend NotchDepth As Double
        Friend NotchAngle As Double
        Friend NotchWidth As Double
        Friend PeakDepth As Double
        Friend LapelWidth As Double
        Friend LapelAngle As Double
        Friend NotchPoint As Double
        ''' <summary>
        ''' Armdrop and ArmDropSetting are two independent Doubles; writing one leaves the other as
        ''' it was.
        ''' </summary>
        Friend Armdrop As Double
        Friend ArmDropSetting As Double
        Friend SleeveGathers As Double
        Friend SleeveHemCir As Double
        Friend SleeveLength As Double
        Friend SleeveCapHeight As Double
        Friend SleeveHemWidth As Double
        Friend SleeveElbowCir As Double
        Friend SleeveElbowDepth As Double
        Friend SleevePleatWidth As Double
        Friend SleeveCapEase As Double
        Friend SleeveFlare As Integer
        Friend SleeveCuffWidth As Double
        Friend SleeveCuffLength As Double
        Friend CfExtension As Double
        Friend CbExtension As Double
        Friend FDartPosition As Double
        Friend BDartPosition As Double
        Friend FTorsoDartPosition As Double
        Friend BTorsoDartPosition As Double
        Friend LFDartLength As Double
        Friend LBDartLength As Double
        Friend UFDartLength As Double
        Friend UBDartLength As Double
        Friend ShoulderDartPos As Double
        Friend BShoulderDartLength As Double
        Friend DartOverride As Double
        Friend SideArmPoint As Double
        Friend SideWaistPoint As Double
        Friend SideHipPoint As Double
        Friend SSMove As Double
        Friend SsDrop As Double
        Friend CfDrop As Double
        Friend CbDrop As Double
        Friend FChestWidth As Double
        Friend FChestLevel As Double
        Friend BChestWidth As Double
        Friend BChestLevel As Double
        Friend FNeckDepth As Double
        Friend BNeckDepth As Double
        Friend NeckWidth As Double
        Friend NeckPoint As Double
        Friend FNeckSplit As Double
        Friend BNeckSplit As Double
        Friend NeckSplit As Double
        Friend FNeckHeight As Double
        Friend BNeckHeight As Double
        Friend FNeckWidth As Double
        Friend BNeckWidth As Double
        Friend FNeckPoint As Double
        Friend BNeckPoint As Double
        Friend FCrotchExt As Double
        Friend BCrotchExt As Double
        Friend FCrotchHeight As Double
        Friend FCrotchWidth As Double
        Friend BCrotchHeight As Double
        Friend BCrotchWidth As Double
        Friend PktDepth As Double
        Friend PktOpen As Double
        Friend BagDepth As Double
        Friend LPocketHeight As Double
        Friend LPocketWidth As Double
        Friend UPocketHeight As Double
        Friend UPocketWidth As Double
        Friend UFLapHeight As Double
        Friend UFlapWidth As Double
        Friend PantCuffWidth As Double
        ''' <summary>
        ''' PantHemCir is an Integer here and in Defaults, so both fields hold whole numbers only.
        ''' </summary>
        Friend PantHemCir As Integer
        Friend KneeCir As Double
        Friend PantPanelWidth As Integer
        ''' <summary>
        ''' Integer here, but Double in Defaults; a value of 2.5 copied in with CInt becomes 2.
        ''' </summary>
        Friend PantFlare As Integer
        Friend KneeDepth As Double
        Friend ShortsInseamLength As Double
        Friend SkirtGathers As Double
        Friend HemFlare As Integer
        Friend WaistbandWidth As Double
        Friend PleatWidth As Double
        Friend KickPleatHeight As Double
        Friend BeltWidth As Double
        Friend HipShape As Double
        Friend LowWaist As Double
        Friend HipDepth As Double
        Friend FlareDepth As Integer
        Friend StrapWidth As Double
        Friend RuffleLength As Double
        Friend RuffleWidth As Double
        Friend RuffleGathers As Double
        Friend GodetHeight As Double
        Friend GodetWidth As Double
        ''' <summary>
        ''' FrontHemDepth, BackHemDepth and Blousing are Integers, unlike the Double godet and
        ''' ruffle values above them.
        ''' </summary>
        Friend FrontHemDepth As Integer
        Friend BackHemDepth As Integer
        Friend Blousing As Integer
        Friend RaiseWaist As Double
        Friend SeamAll As Double
        Friend FacingWidth As Double
        Friend HemWidth As Double
        Friend ChestEase As Double
        Friend WaistEase As Double
        Friend HipEase As Double
        Friend CrotchEase As Double
        Friend CfWaistDepth As Double
        Friend CbWaistDepth As Double
        Friend CasingWidth As Double
        Friend ShoulderSeam As Double
        Friend CrotchWidth As Double
        Friend CollarBandWidth As Double
        Friend CollarBandHeight As Double
        Friend YokeGathers As Double
        Friend TrainLength As Integer
        Friend LYokeDepth As Double
        ''' <summary>
        ''' StretchType and PantyStretchType are Integers, kept apart from the Double reduction
        ''' fields further down.
        ''' </summary>
        Friend StretchType As Integer
        Friend PantyStretchType As Integer
        Friend FootLength As Double
        Friend CfLength As Double
        Friend DartWidth As Double
        Friend BraHeight As Double
        Friend BraCfWidth As Double
        Friend BraCfHeight As Double
        Friend BraCbHeight As Double
        Friend BraBand As Double
        Friend BraUnderarmHeight As Double
        Friend FStrapOffset As Double
        Friend BStrapOffset As Double
        Friend FStrapLength As Double
        Friend BStrapLength As Double
        ''' <summary>
        ''' BraStretchType0 to BraStretchType4 are numbered from 0, unlike the 1-based pocket
        ''' fields. BraStretchReduction0 to BraStretchReduction4 below use the same 0-to-4 suffixes.
        ''' </summary>
        Friend BraStretchType0 As Integer
        Friend BraStretchType1 As Integer
        Friend BraStretchType2 As Integer
        Friend BraStretchType3 As Integer
        Friend BraStretchType4 As Integer
        Friend StretchReduction As Double
        Friend FourWayStretchReduction As Double
        Friend PantyStretchReduction As Double
        Friend BraStretchReduction0 As Double
        Friend BraStretchReduction1 As Double
        Friend BraStretchReduction2 As Double
        Friend BraStretchReduction3 As Double
        Friend BraStretchReduction4 As Double
        Friend SideDartPos As Double
        Friend PantHemMove As Double
        ''' <summary>
        ''' Eight height and width pairs are written out as separate Double fields rather than as an
        ''' array, so an index cannot select among them.
        ''' </summary>
        Friend PktHeight1 As Double
        Friend PktWidth1 As Double
        Friend PktHeight2 As Double
        Friend PktWidth2 As Double
        Friend PktHeight3 As Double
        Friend PktWidth3 As Double
        Friend PktHeight4 As Double
        Friend PktWidth4 As Double
        Friend PktHeight5 As Double
        Friend PktWidth5 As Double
        Friend PktHeight6 As Double
        Friend PktWidth6 As Double
        Friend PktHeight7 As Double
        Friend PktWidth7 As Double
        Friend PktHeight8 As Double
        Friend PktWidth8 As Double
    End Structure

    ''' <summary>
    ''' Every field is a String, and each one is Nothing until assigned.
    ''' </summary>
    Friend Structure NewStyleText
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
        Friend ULength As String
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
        Friend SleeveLenOption As String
        Friend SleeveGodetStyle As String
        Friend SleevePlacket As String
        Friend SleeveHemShape As String
        Friend RaglanStyle As String
        Friend SleevePleat As String
        Friend SleeveSeam As String
        Friend TopLenOption As String
        Friend SkirtLenOption As String
        Friend SheathLenOption As String
        Friend PantLenOption As String
        Friend LPocket As String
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
        Friend NumTiers As String
        Friend NumGores As String
        Friend CbBackStyle As String
        Friend PeplumStyle As String
        Friend SkirtWrapShape As String
        Friend SkirtFlounce As String
        Friend LeotardLegStyle As String
        Friend Styleline As String
        Friend TrainStyle As String
        Friend TrainWaist As String
        Friend TrainHemline As String
        ''' <summary>
        ''' StretchFactor is text here; NewStyleSetting keeps stretch amounts as Doubles, so any
        ''' exchange between them needs parsing or formatting.
        ''' </summary>
        Friend StretchFactor As String
        Friend DartStyle As String
        Friend FDartShape As String
        Friend BDartShape As String
        Friend WaistDart As String
        Friend PantyStretch As String
        ''' <summary>
        ''' BraStretch0 to BraStretch4 are numbered from 0, matching the BraStretchType fields in
        ''' NewStyleSetting.
        ''' </summary>
        Friend BraStretch0 As String
        Friend BraStretch1 As String
        Friend BraStretch2 As String
        Friend BraStretch3 As String
        Friend BraStretch4 As String
        Friend LowerBraBand As String
        Friend BraClosure As String
        Friend BraCupCut As String
        Friend StrapStyle As String
        Friend NumCupSeams As String
        Friend UCupStyle As String
        Friend BraBackStyle As String
        Friend BraCupShape As String
        Friend BodiceStyle As String
        Friend PantyStyle As String
        Friend LeotardStyle As String
        Friend CorsetTabs As String
        Friend InsetPanel As String
        Friend PanelStyle As String
        Friend UPocket As String
        Friend UPocketFlap As String
        Friend LPocketFlap As String
    End Structure

    ''' <summary>
    ''' Body measurements held in udtMeas and udtBaseMeas. The numeric sizes are Doubles, BraCupSize
    ''' and Age are text, and Units and BodySide are Integers.
    ''' </summary>
    Friend Structure Measures
        Friend ChestCir As Double
        Friend BWidth As Double
        Friend NeckCir As Double
        Friend WaistCir As Double
        Friend HipCir As Double
        Friend CrotchLength As Double
        Friend Height As Double
        Friend Weight As Double
        Friend BraCupSize As String
        Friend Cf As Double
        Friend FWidth As Double
        Friend FSlope As Double
        Friend ShLth As Double
        Friend Cb As Double
        Friend BSlope As Double
        Friend Bicep As Double
        Friend UnderBust As Double
        Friend BustRadius As Double
        Friend BustShld As Double
        Friend BustApex As Double
        Friend BraBustPt As Double
        Friend BraBustCir As Double
        Friend BustCurve As Double
        Friend BustMound As Double
        Friend BustDepth As Double
        Friend FirstName As String
        Friend LastName As String
        ''' <summary>
        ''' Stored as text, so nothing checks that it is numeric, and sorting by it compares
        ''' characters: "9" sorts after "10".
        ''' </summary>
        Friend Age As String
        Friend DateEntered As String
        Friend Notes As String
        Friend ChartActive As Boolean
        ''' <summary>
        ''' The measurement fields above are bare Doubles with no unit attached, and changing Units
        ''' converts none of them, because the structure has no code.
        ''' </summary>
        Friend Units As Integer
        Friend BodySide As Integer
        Friend Program As String
        Friend Photo1 As String
        Friend Photo2 As String
        Friend Photo3 As String
    End Structure

    ''' <summary>
    ''' Ten length values and two width values, kept as separate Doubles that all start at 0.
    ''' </summary>
    Friend Structure NewLength
        Friend Length1 As Double
        Friend Length2 As Double
        Friend Length3 As Double
        Friend Length4 As Double
        Friend Length5 As Double
        Friend Length6 As Double
        Friend Length7 As Double
        Friend Length8 As Double
        Friend Length9 As Double
        Friend Length10 As Double
        Friend Width1 As Double
        Friend Width2 As Double
    End Structure

    ''' <summary>
    ''' Eight Double values (Height, Length, Width, Diameter, Depth, Circum, OpenHeight and
    ''' OpenWidth) each have a Boolean with the same name prefixed by b. HandleLength has no such
    ''' flag. Nothing here sets a flag when its value changes.
    ''' </summary>
    Friend Structure NewAccessorySetting
        Friend Height As Double
        Friend Length As Double
        Friend Width As Double
        Friend Diameter As Double
        Friend Depth As Double
        Friend Circum As Double
        Friend OpenHeight As Double
        Friend OpenWidth As Double
        ''' <summary>
        ''' The b-prefixed Booleans start as False and change only when code assigns them.
        ''' </summary>
        Friend bHeight As Boolean
        Friend bLength As Boolean
        Friend bWidth As Boolean
        Friend bDiameter As Boolean
        Friend bDepth As Boolean
        Friend bCircum As Boolean
        Friend bOpenHeight As Boolean
        Friend bOpenWidth As Boolean
        Friend HandleLength As Double
    End Structure

    ''' <summary>
    ''' The fields are Public, but the structure itself is Friend, so they are reachable only inside
    ''' the assembly. A new Point2d holds X = 0 and Y = 0.
    ''' </summary>
    Friend Structure Point2d
        Public X As Double
        Public Y As Double
    End Structure


End Module
