' Holds the shared records of pattern-drafting settings, one module-wide instance of each.
' Defaults keeps factory values so they can be restored later: ease, seam and hem widths, darts,
' crotch and neck shaping, and the sleeve, pant, sheath and skirt lengths with their hem
' circumferences. LoadFactoryDesignDefaultSettings fills it from body measurements. Shell keeps
' base-garment measurements and design settings. Both are Structures, so assigning one to another
' variable copies every field, and a member that is never written keeps 0, False or Nothing.
Option Explicit On
Friend Module modDefaultStructures
    'Default values used to save default style settings for Fabric method
    Friend Structure Defaults
        Friend GarmentType As Integer
        Friend InterfaceStyle As Integer
        ''' <summary>
        ''' Display name paired with SkirtLenOption; when that option is 0, the loader sets it to
        ''' "Knee" with option 2.
        ''' </summary>
        Friend SkirtLengthName As String
        ''' <summary>
        ''' Set by the loader together with SheathLenOption: "Short"/1 for sloper, top and jacket,
        ''' otherwise "Knee"/3.
        ''' </summary>
        Friend SheathLengthName As String
        Friend PantLengthName As String
        Friend SleeveLengthName As String
        Friend FrontDartName As String
        ''' <summary>
        ''' 0 means unset; the loader then replaces it with 2.
        ''' </summary>
        Friend SkirtLenOption As Integer
        Friend SheathLenOption As Integer
        Friend PantsFinLength As Integer
        Friend PantFlare As Integer
        ''' <summary>
        ''' Copied from SheathShortLen or SheathKneeLen depending on the garment type, and kept
        ''' equal to FinLength.
        ''' </summary>
        Friend SheathFinLength As Integer

        Friend ShellFinLength As Integer
        Friend ShellPantLength As Integer
        Friend ShellPantHemCir As Double
        Friend ShellSleeveLength As Double
        Friend ShellSleeveHemCir As Double
        Friend ShellKneeDepth As Double
        Friend ShellKneeWidth As Double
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
        Friend ArmDrop As Double 'Calculated during the design
        Friend TummyAdj As Double 'Calculated
        Friend ShoulderLength As Double
        Friend ShoulderPoint As Double
        Friend ShoulderHeight As Double
        Friend FShoulderPoint As Double
        Friend BShoulderPoint As Double
        Friend FlareDepth As Integer
        ''' <summary>
        ''' Receives the same sheath length as SheathFinLength.
        ''' </summary>
        Friend FinLength As Integer

        'Sleeve settings, used in Style and Fabric function
        'These are for the Base style only
        Friend SleeveCuffWidth As Double
        ''' <summary>
        ''' Factory value is the wrist circumference plus 1.5, so a wrist of 8 gives 9.5.
        ''' </summary>
        Friend SleeveCuffLength As Double
        Friend SleeveCapHeight As Double
        ''' <summary>
        ''' Factory value is CInt(gdShWrist / 3); for a shoulder-to-wrist of 22.4 that is
        ''' CInt(7.47), which gives 7.
        ''' </summary>
        Friend SleeveElbowDepth As Double
        Friend SleeveElbowCir As Double
        Friend SleeveFlare As Integer
        Friend SleeveHemWidth As Double
        Friend SleeveGathers As Double
        Friend SleeveUnderarmLength As Double
        Friend SleeveHemCir As Double
        Friend SleeveLengthOption As Integer

        'These variables are used in style and fabric function
        Friend FChestLevel As Double
        Friend FChestWidth As Double
        Friend BChestLevel As Double
        Friend BChestWidth As Double
        Friend HemFlare As Integer
        Friend PantHemCir As Integer

        Friend WaistbandWidth As Double
        Friend PktOpen As Double
        ''' <summary>
        ''' Factory value is the working HipDepth minus 1, read from udtSetting rather than from
        ''' this record.
        ''' </summary>
        Friend PktDepth As Double
        ''' <summary>
        ''' Factory value is 3 when HipDepth - 1 is below 4, otherwise CInt(14 - HipDepth); a
        ''' HipDepth of 8 gives 6, and 4.5 gives 3.
        ''' </summary>
        Friend BagDepth As Double
        Friend UFDartLength As Double
        Friend UBDartLength As Double
        Friend LFDartLength As Double
        Friend LBDartLength As Double
        Friend FDartPosition As Double
        Friend BDartPosition As Double
        Friend BTorsoDartPosition As Double
        Friend DartOverride As Double
        Friend BShoulderDartLength As Double
        Friend ShldBust As Double
        Friend BustApex As Double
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
        Friend PantHemMove As Double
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
        Friend LowWaist As Double
        Friend HipDepth As Double
        ''' <summary>
        ''' Factory value is half the side seam plus 3, so a side seam of 40 gives 23.
        ''' </summary>
        Friend KneeDepth As Double
        ''' <summary>
        ''' Factory value is 0.5, the same value the loader gives udtSetting.KneeCir.
        ''' </summary>
        Friend KneeWidth As Double
        Friend WildCut As Boolean
        Friend HipShape As Double
        Friend PantLengthOption As Integer
        Friend PantCrotchCut As Integer
        Friend CfExtension As Double
        Friend CbExtension As Double

        ''' <summary>
        ''' These length fields are Integer while their sources are Double expressions, so each
        ''' value is rounded on assignment, with halves going to the even number; a midi length of
        ''' 28.5 is stored as 28.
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
        ''' Declared Double, but the loader assigns CInt results, so the factory values are whole
        ''' numbers.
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
        ''' Factory value equals giInseam; the shorter pant lengths are fractions of it, e.g. shorts
        ''' are giInseam / 2 - 5.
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
        ''' <summary>
        ''' The loader resets this to an empty string; until then it is Nothing.
        ''' </summary>
        Friend Notes As String
        Friend FitNotes As String
        Friend StretchType As Integer 'No Stretch (0), Light Stretch (1), Medium Stretch (2), High Stretch (3)
        Friend StretchReduction As Double
        Friend FDarts As Integer
        Friend WaistFit As Integer
        Friend ZeroEase As Boolean

    End Structure

    ''' <summary>
    ''' Many members share names with Defaults, but types can differ: PantsHemCir here is Double
    ''' while Defaults.PantHemCir is Integer. Any copy from this record into Defaults therefore
    ''' rounds that value. BraCupSize, UnderBust, SquareCut, LowHipDepth and ArmDropSetting have no
    ''' same-named member in Defaults.
    ''' </summary>
    Friend Structure Shell
        'Stores Base garment measurements and design settings to reload after Fabric is loaded
        ' Sequence: do not change because data is copied from structure members to Default and then to original structure from Default
        Friend BraCupSize As String
        Friend UnderBust As Double
        Friend SleeveLength As Double
        Friend SleeveHem As Double
        Friend ChestEase As Double
        Friend WaistEase As Double
        Friend HipEase As Double
        Friend CrotchEase As Double
        Friend ZeroEase As Boolean
        Friend ShoulderHeight As Double
        Friend ShoulderLength As Double
        Friend ShoulderPoint As Double
        Friend FShoulderPoint As Double
        Friend BShoulderPoint As Double
        Friend FNeckDepth As Double
        Friend BNeckDepth As Double
        Friend NeckWidth As Double
        Friend FNeckPoint As Double
        Friend BNeckPoint As Double
        Friend NeckPoint As Double
        Friend ShldBust As Double
        Friend BustApex As Double
        Friend ArmDropSetting As Double
        Friend TummyAdj As Double
        Friend ArmDrop As Double
        Friend DartOverride As Double
        Friend UFDartLength As Double
        Friend UBDartLength As Double
        Friend LFDartLength As Double
        Friend LBDartLength As Double
        Friend FDarts As Integer
        Friend BTorsoDartPosition As Double
        Friend FDartPosition As Double
        Friend BDartPosition As Double
        Friend NumFTorsoDarts As Integer
        Friend NumBTorsoDarts As Integer
        Friend NumFWaistDarts As Integer
        Friend NumBWaistDarts As Integer
        Friend FinLength As Integer
        Friend LowWaist As Double
        Friend HipDepth As Double
        Friend KneeDepth As Double
        Friend KneeWidth As Double
        Friend PantsFinLength As Integer
        Friend PantsHemCir As Double
        Friend FChestLevel As Double
        Friend FChestWidth As Double
        Friend BChestLevel As Double
        Friend BChestWidth As Double
        Friend WildCut As Boolean
        Friend SquareCut As Boolean
        Friend LowHipDepth As Double
        Friend WaistFit As Integer
        Friend FCrotchHeight As Double
        Friend BCrotchHeight As Double
        Friend FCrotchWidth As Double
        Friend BCrotchWidth As Double
        Friend SsMove As Double
        Friend PantHemMove As Double
        Friend CfDrop As Double
        Friend CbDrop As Double
        Friend SsDrop As Double
        Friend FCrotchExt As Double
        Friend BCrotchExt As Double
        Friend FNeckHeight As Double
        Friend FNeckWidth As Double
        Friend BNeckHeight As Double
        Friend BNeckWidth As Double
        Friend SideArmPoint As Double
        Friend SideWaistPoint As Double
        Friend SideHipPoint As Double
        Friend SleeveCapHeight As Double
    End Structure

    ''' <summary>
    ''' Module-level field rather than a property, so writes such as udtDefault.SeamAll = 0.625 in
    ''' other modules change this one instance directly.
    ''' </summary>
    Friend udtDefault As Defaults
    ''' <summary>
    ''' Single module-wide instance; its members keep their type defaults until assigned.
    ''' </summary>
    Friend udtShell As Shell

End Module
