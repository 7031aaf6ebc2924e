' Declares the value-type records for body measurements, per-measurement flags, program-wide
' preferences, line drawing and print settings, and reminders, then one module-level Friend
' variable of each that other modules read and write directly. Because these are Structures,
' assigning one to a local variable makes an independent copy, so a change shows elsewhere only if
' it is made on the module variable itself. No field here gets a starting value: numbers are zero,
' Booleans False, and Strings Nothing until other code fills them in.
Option Explicit On
Module modPEStructures

    ' ----- DESCRIPTION OF FILE
    '   This file contains type structures for properties and settings

    Friend Structure MeasCalculations
        ''' <summary>
        ''' Each of these nine flags has a Double of the same name in Measures, ignoring case for
        ''' Shlth and ShLth. The shown code does not link the two structures.
        ''' </summary>
        Dim Cb As Boolean
        Dim BSlope As Boolean
        Dim Bicep As Boolean
        Dim Cf As Boolean
        Dim FWidth As Boolean
        Dim FSlope As Boolean
        Dim Shlth As Boolean
        Dim ShldBust As Boolean
        Dim BustApex As Boolean
    End Structure

    ''' <summary>
    ''' Cup size, age and entry date are kept as Strings, while Units and BodyType are plain Integer
    ''' codes.
    ''' </summary>
    Friend Structure Measures
        Dim ChestCir As Double
        Dim BWidth As Double
        Dim NeckCir As Double
        Dim WaistCir As Double
        Dim HipCir As Double
        Dim CrotchLength As Double
        Dim Height As Double
        Dim Weight As Double
        Dim BraCupSize As String
        Dim Cf As Double
        Dim FWidth As Double
        Dim FSlope As Double
        Dim ShLth As Double
        Dim Cb As Double
        Dim BSlope As Double
        Dim Bicep As Double
        Dim ShldBust As Double
        Dim BustApex As Double
        Dim UnderBust As Double
        Dim BustRadius As Double
        Dim Age As String
        Dim DateEntered As String
        Dim Notes As String
        Dim ChartActive As Boolean
        Dim Units As Integer
        Dim BodyType As Integer
    End Structure

    Friend Structure NewDisplayRes
        Dim Width As Integer
        Dim Height As Integer
    End Structure

    ''' <summary>
    ''' Every window position and size is stored twice, as separate integers and as a Point or Size.
    ''' These fields are independent, so code that updates one form must also update the other to
    ''' keep them matching.
    ''' </summary>
    Friend Structure NewGlobalSetting
        Dim Program As String
        Dim ProgramTitle As String
        Dim LastUpdate As String
        Dim SkinName As String
        Dim iUnits As Integer
        Dim dUnits As Double
        Dim sUnits As String
        Dim sUnitsAbr As String
        Dim WindowState As Integer
        Dim LaunchInstance As Boolean
        Dim UngroupOnOpenFlag As Boolean
        Dim ShowSloper As Boolean
        ''' <summary>
        ''' GetSubNodes appends a trailing backslash here when one is missing, then splits the path
        ''' on backslashes into FileNodes.
        ''' </summary>
        Dim LastOpenPath As String
        Dim LastSavePath As String
        Dim RoundUnits As Integer
        Dim ShowAllCharts As Boolean
        Dim OpenStyleName As String
        Dim OpenPE As Boolean
        Dim OpenYC As Boolean
        Dim CurrPath As String
        Dim LicenseID As Integer
        Dim LicensePW As String
        Dim sComputerID As String
        ''' <summary>
        ''' ResetToolbar deletes the toolbar layout XML, clears this flag and then calls
        ''' Settings.UpdateSettings so the cleared value is saved.
        ''' </summary>
        Dim ResetPEToolbar As Boolean
        Dim TouchMode As Boolean
        Dim ShowToolbars As Boolean
        Dim ProgramShortName As String
        Dim ComputerID As Integer
        Dim Name As String
        Dim Telephone As String
        Dim Email As String
        Dim formMainWidth As Integer
        Dim formMainHeight As Integer
        Dim formMainSize As Size
        Dim formMainX As Integer
        Dim formMainY As Integer
        Dim formMainPt As Point
        Dim formHelpWidth As Integer
        Dim formHelpHeight As Integer
        Dim formHelpSize As Size
        Dim formHelpX As Integer
        Dim formHelpY As Integer
        Dim formHelpPt As Point
        Dim formDockerX As Integer
        Dim formDockerY As Integer
        Dim formDockerPt As Point
        Dim formTextX As Integer
        Dim formTextY As Integer
        Dim formTextPt As Point
        Dim formTapeMeasX As Integer
        Dim formTapeMeasY As Integer
        Dim formTapeMeasPt As Point
    End Structure

    Friend Structure NewSettings
        Dim ChestEase As Double
        Dim WaistEase As Double
        Dim HipEase As Double
        Dim CrotchEase As Double
    End Structure

    ''' <summary>
    ''' Each line kind has its own Style, Width and Color. Notch lines have no Style. Dart and fold
    ''' lines declare Width before Style, but fields are reached by name, so the order has no
    ''' effect.
    ''' </summary>
    Friend Structure NewCameoObjectSettings
        'CutoutLines
        Dim CEStyle As Integer
        Dim CEWidth As Integer
        Dim CEColor As Color
        'SewLines
        Dim SEStyle As Integer
        Dim SEWidth As Integer
        Dim SEColor As Color
        'OutLines
        Dim OEStyle As Integer
        Dim OEWidth As Integer
        Dim OEColor As Color
        'IntLines
        Dim IEStyle As Integer
        Dim IEWidth As Integer
        Dim IEColor As Color
        'GradeRuleLines
        Dim GEStyle As Integer
        Dim GEWidth As Integer
        Dim GEColor As Color
        'DartLines
        Dim DEWidth As Integer
        Dim DEStyle As Integer
        Dim DEColor As Color
        'FoldLines
        Dim FEWidth As Integer
        Dim FEStyle As Integer
        Dim FEColor As Color
        'NotchLines
        Dim NEWidth As Integer
        Dim NEColor As Color
    End Structure

    ''' <summary>
    ''' Holds the same five fields as NewObjectSetting, plus Kind.
    ''' </summary>
    Friend Structure NewSelectionFilter
        Dim Kind As Integer
        Dim Layer As Integer
        Dim Color As Color
        Dim Style As Integer
        Dim Width As Integer
        Dim Type As Integer
    End Structure

    Friend Structure NewObjectSetting
        Dim Layer As Integer
        Dim Color As Color
        ''' <summary>
        ''' GetLineStyle maps the codes 0, 18, 38, 41, 44, 47, 37 and 26 to 0 through 7, and maps
        ''' any other value to 0.
        ''' </summary>
        Dim Style As Integer
        Dim Width As Integer
        ''' <summary>
        ''' GetLayerFromType maps Type 0 to 14, 1 to 1, 2 to 8, 3 to 11, 4 to 40, 5 to 7 and 6 to
        ''' 49, and maps anything else to 14.
        ''' </summary>
        Dim Type As Integer
    End Structure

    Friend Structure NewTextSetting
        Dim TextHeight As Double
        Dim TextAngle As Double
        Dim FontName As String
        Dim TextColor As Color
        Dim DimTextHeight As Double
    End Structure

    ''' <summary>
    ''' Holds Double coordinates, unlike the Integer-based Point fields used for window positions.
    ''' </summary>
    Friend Structure Point2d
        Dim X As Double
        Dim Y As Double
    End Structure

    Friend Structure NewPrintSettings
        Dim PrintScale As Integer
        Dim AllToBlack As Boolean
        Dim LineWidth As Integer
        Dim PrintScaleOn As Boolean
        Dim TileSelectOn As Boolean
        Dim PieceSelectOn As Boolean
        Dim PrintMarkStyle As Short
        Dim PrintSetup As Boolean
        Dim PrintMarks As Boolean
    End Structure

    Friend Structure NewReminders
        Dim SaveFiles As Boolean
        Dim ReviewSummary As Boolean
        Dim PrintNoSeams As Boolean
        Dim ReviewGuideSheet As Boolean
        Dim SetDefaults As Boolean
        Dim AddNotes As Boolean
        Dim PrintMarks As Boolean
        Dim CheckUpdate As Boolean
        Dim PrintPDF As Boolean
        Dim SetPrefs As Boolean
        Dim TakeMeas As Boolean
        ''' <summary>
        ''' The five reminder slots are separate numbered fields, not arrays, so code must refer to
        ''' each slot by name.
        ''' </summary>
        Dim RemOn1 As Boolean
        Dim RemOn2 As Boolean
        Dim RemOn3 As Boolean
        Dim RemOn4 As Boolean
        Dim RemOn5 As Boolean
        Dim RemShow1 As Integer
        Dim RemShow2 As Integer
        Dim RemShow3 As Integer
        Dim RemShow4 As Integer
        Dim RemShow5 As Integer
        Dim RemText1 As String
        Dim RemText2 As String
        Dim RemText3 As String
        Dim RemText4 As String
        Dim RemText5 As String
        Dim Reminder As Integer
    End Structure

    ''' <summary>
    ''' These shared variables are the single program-wide instances that every module works on.
    ''' </summary>
    Friend udtDisplay As NewDisplayRes
    Friend udtSetting As NewSettings
    Friend udtGlobal As NewGlobalSetting
    Friend udtText As NewTextSetting
    Friend Obj As NewObjectSetting
    Friend SelFilter As NewSelectionFilter
    Friend GridColor As Color
    Friend colBoundary As Color
    Friend colSewLine As Color
    Friend colInternalLine As Color
    Friend colInternalCutOut As Color
    Friend colDartLeg As Color
    Friend colFoldline As Color
    Friend colNotches As Color
    Friend objCameo As NewCameoObjectSettings
    Friend udtPrint As NewPrintSettings
    Friend udtReminders As NewReminders
    ''' <summary>
    ''' Using New on a structure gives the same all-default value as leaving the initializer out.
    ''' </summary>
    Friend Calc As MeasCalculations = New MeasCalculations
    Friend udtMeas As Measures = New Measures
End Module
