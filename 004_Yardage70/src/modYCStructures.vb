' Holds application-wide state as module-level fields: eleven-slot arrays of stripe text boxes and
' color pickers, and one shared instance of each settings structure for style, display, layout,
' stripes, globals, text, object drawing, printing and reminders. Because the fields live in a
' module, all code in the assembly reads and writes the same copies; GetSubNodes rewrites
' udtGlobal.LastOpenPath, and GetLineStyle reads Obj.Style. The structures are value types, so
' copying one into a local variable and editing it leaves the shared field unchanged. Option
' Strict is on, so narrowing conversions into these fields must be written explicitly.
Option Strict On
Option Explicit On

Imports FocusedTextBox
Imports DevExpress.XtraEditors
Friend Module modYCStructures
    ''' <summary>
    ''' An upper bound of 10 gives slots 0 to 10 in each of these four arrays, and every slot stays
    ''' Nothing until a control is assigned to it.
    ''' </summary>
    Friend txtStripeLength(10) As FocusedTextBox.FocusedTextBox
    Friend txtStripeWidth(10) As FocusedTextBox.FocusedTextBox
    Friend cboLengthColor(10) As ColorEdit
    Friend cboWidthColor(10) As ColorEdit
    Friend udtStyle As NewStyle
    Friend udtDisplay As NewDisplayRes
    Friend udtLayout As NewLayoutSettings
    Friend udtStripe As NewStripePlaid
    Friend udtGlobal As NewGlobalSetting
    Friend udtText As NewTextSetting
    ''' <summary>
    ''' Obj holds the current drawing attributes, and its Style code is what GetLineStyle turns into
    ''' an index from 0 to 7.
    ''' </summary>
    Friend Obj As NewObjectSetting
    ''' <summary>
    ''' Marking the field Public does not widen it past the assembly, because the enclosing module
    ''' is Friend.
    ''' </summary>
    Public udtPrint As NewPrintSettings
    Friend udtReminders As NewReminders

    Friend Structure NewDisplayRes
        Friend Width As Integer
        Friend Height As Integer
    End Structure

    Friend Structure NewGlobalSetting
        Friend Program As String
        Friend ProgramTitle As String
        Friend LastUpdate As String
        Friend SkinName As String
        Friend iUnits As Integer
        Friend dUnits As Double
        Friend sUnits As String
        Friend sYdUnits As String
        Friend WindowState As Integer
        Friend RotateOnOpenFlag As Boolean
        ''' <summary>
        ''' GetSubNodes appends a trailing backslash to this path in place, then splits it on
        ''' backslashes to fill FileNodes.
        ''' </summary>
        Friend LastOpenPath As String
        Friend LastSavePath As String
        Friend RoundUnits As Integer
        Friend ShowAllCharts As Boolean
        Friend OpenStyleName As String
        Friend OpenYC As Boolean
        Friend IsLayout As Boolean
        Friend CurrPath As String
        Friend LicenseID As Integer
        Friend LicensePW As String
        Friend sComputerID As String
        Friend ProgramShortName As String
        Friend LaunchInstance As Boolean
        Friend Telephone As String
        Friend Name As String
        Friend Email As String
        Friend DockerLocation As String
        Friend TextLocation As String
        Friend TextPt As Point
        Friend DockerPt As Point
        Friend TouchMode As Boolean
        ''' <summary>
        ''' Window positions and sizes are held both as separate integers and as Point or Size
        ''' values, and nothing in this module links the two forms, so each one is only as current
        ''' as the last assignment to it.
        ''' </summary>
        Friend formMainWidth As Integer
        Friend formMainHeight As Integer
        Friend formMainSize As Size
        Friend formMainX As Integer
        Friend formMainY As Integer
        Friend formMainPt As Point
        Friend formDockerX As Integer
        Friend formDockerY As Integer
        Friend formDockerPt As Point
        Friend formTextX As Integer
        Friend formTextY As Integer
        Friend formTextPt As Point
        Friend formTapeMeasX As Integer
        Friend formTapeMeasY As Integer
        Friend formTapeMeasPt As Point
        Friend formHelpWidth As Integer
        Friend formHelpHeight As Integer
        Friend formHelpSize As Size
        Friend formHelpX As Integer
        Friend formHelpY As Integer
        Friend formHelpPt As Point
    End Structure

    Friend Structure NewLayoutSettings
        Friend LayoutName As String
        Friend LayoutCount As Integer
        Friend sSpread As String
        Friend FabricDesc As String
        Friend Swatch As String
        Friend SpreadType As Integer
        Friend FWidth As Double
        Friend FLength As Double
        Friend DisplayLength As Double
        Friend DisplayWidth As Double
        Friend TopSelvage As Double
        Friend BottomSelvage As Double
        Friend DisplayTopSelvage As Double
        Friend DisplayBottomSelvage As Double
        Friend Direction As Integer
        Friend MaxX As Double
    End Structure

    Friend Structure NewObjectSetting
        Friend Layer As Integer
        Friend Color As Color
        Friend Style As Integer
        Friend Width As Integer
        Friend Type As Integer
    End Structure

    ''' <summary>
    ''' Public and Friend fields are mixed here, but the Friend structure limits both kinds to the
    ''' assembly. PrintMarks appears here and again in NewReminders as a separate field, so setting
    ''' one does not change the other.
    ''' </summary>
    Friend Structure NewPrintSettings
        Public PrintScale As Integer
        Public AllToBlack As Boolean
        Public LineWidth As Integer
        Public PrintScaleOn As Boolean
        Public TileSelectOn As Boolean
        Public PieceSelectOn As Boolean
        Public PrintMarkStyle As Short
        Public PrintSetup As Boolean
        Friend PrintMarks As Boolean
    End Structure

    Friend Structure NewReminders
        Friend SaveFiles As Boolean
        Friend ReviewSummary As Boolean
        Friend PrintNoSeams As Boolean
        Friend ReviewGuideSheet As Boolean
        Friend SetDefaults As Boolean
        Friend AddNotes As Boolean
        Friend PrintMarks As Boolean
        Friend CheckUpdate As Boolean
        Friend PrintPDF As Boolean
        Friend SetPrefs As Boolean
        'Start color reminders
        Friend TakeMeas As Boolean
        ''' <summary>
        ''' The reminders are held as three parallel sets of numbered fields (RemOn, RemShow,
        ''' RemText, 1 to 5) rather than as arrays, so each extra reminder needs three new fields.
        ''' </summary>
        Friend RemOn1 As Boolean
        Friend RemOn2 As Boolean
        Friend RemOn3 As Boolean
        Friend RemOn4 As Boolean
        Friend RemOn5 As Boolean
        Friend RemShow1 As Integer
        Friend RemShow2 As Integer
        Friend RemShow3 As Integer
        Friend RemShow4 As Integer
        Friend RemShow5 As Integer
        Friend RemText1 As String
        Friend RemText2 As String
        Friend RemText3 As String
        Friend RemText4 As String
        Friend RemText5 As String
        Friend Reminder As Integer
    End Structure

    Friend Structure NewStripePlaid
        Friend StripePlaidName As String
        Friend StripeRepeatWidth As Double
        Friend StripeRepeatLength As Double
        Friend StripeFWidth As Double
        Friend StripeFLength As Double
        ''' <summary>
        ''' These arrays are declared without bounds, so in a new instance they are Nothing until
        ''' they are ReDim'd. Copying the structure copies only the array references, so both copies
        ''' then share the same elements.
        ''' </summary>
        Friend StripeWidth() As Double
        Friend StripeLength() As Double
        Friend LengthColor() As Color
        Friend WidthColor() As Color
        Friend NumHorzStripes As Integer
        Friend NumVertStripes As Integer
    End Structure

    Friend Structure NewStyle
        Friend StyleName As String
        Friend LayoutSaved As Boolean
    End Structure

    Friend Structure NewTextSetting
        Friend TextHeight As Double
        Friend TextAngle As Double
        Friend FontName As String
        Friend TextColor As Color
    End Structure

    ''' <summary>
    ''' Point2d holds double-precision coordinates, unlike the integer Point fields in
    ''' NewGlobalSetting.
    ''' </summary>
    Friend Structure Point2d
        Friend X As Double
        Friend Y As Double
    End Structure
End Module
