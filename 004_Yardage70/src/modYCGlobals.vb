' Module-wide state shared across the whole assembly through Friend fields. It covers the CAD
' controls, file and help paths, interface flags, tool and undo tracking, shape values held as
' Doubles and Point2d, and scratch entity handles that routines read from each other instead of
' passing as arguments. Field initializers run top to bottom when the module is first used, so any
' value built from another field depends on that order. Each field is a single shared copy with no
' locking.
Imports CADEngine.NET
Module modYCGlobals

    ''' <summary>
    ''' gActiveCAD is the control that most modYCFunctionCalls wrappers call. It starts as Nothing,
    ''' so it must be assigned a control before the first of them runs.
    ''' </summary>
    Friend gActiveCAD As CADEngine.NET.CADControl
    Friend gDrawCAD As CADEngine.NET.CADControl
    Friend glCurrUserTool As Integer
    Friend glPrevUserTool As Integer
    ''' <summary>
    ''' gsSystemPath must stay above gsHelpHTML and gsPrintHelpHTML, because initializers run in
    ''' declaration order. If it were moved below them, those paths would be built before it is set.
    ''' </summary>
    Friend gsSystemPath As String = My.Application.Info.DirectoryPath
    Friend gsChartsExt As String = ".sdf"
    Friend gsChartsData As String = ""
    Friend gsWinVer As String = My.Computer.Info.OSFullName
    Friend gsHelpHTML As String = gsSystemPath & "\Contents\HTML\PMHelp.htm"
    Friend gsPrintHelpHTML As String = gsSystemPath & "\Contents\HTML\PMPrintHelp.htm"
    Friend gsPieceName As String
    Friend gsDrawingName As String
    Friend gsBackUpName As String = ""
    Friend giDemoType As Integer
    Friend giGarmentType As Integer
    ''' <summary>
    ''' Arrays declared without bounds, such as this one, gTempEHandles and gaScaledDxf, stay
    ''' Nothing until they are ReDim'd, so indexing them before that throws.
    ''' </summary>
    Friend gsLayoutsSaved() As String
    Friend gsCmdLine As String = ""
    Friend gbShowAllFiles As Boolean = False
    Friend gbStyleNameExists As Boolean = False
    Friend gbTraceMode As Boolean = False
    Friend giBodyType As Integer
    Friend giMeasIndex As Integer
    Friend giNumLayouts As Integer = 0
    Friend gsFirstName As String
    Friend gsLastName As String
    Friend gbShowStripePlaid As Boolean
    Friend gbOverride As Boolean
    Friend gbSloperExists As Boolean                                                            'Boolean to determine when there is a sloper active
    Friend gbShowSloper As Boolean                                                              'Boolean to turn off sloper view
    Friend gbCustomInstalled As Boolean
    Friend gbLayoutSaved As Boolean = False
    Friend gsSendFlag As String = "'"
    Friend gsHelpFlag As String = ""
    Friend gbInternetConnection As Boolean = False
    Friend giScaleDirection As Integer = 1
    Friend gbReleaseMode As Boolean = False
    Friend gbLayoutSet As Boolean = False
    Friend gbStyleSaved As Boolean = False
    Friend gbProgramClosing As Boolean = False
    Friend gbDrawingHasChanged As Boolean = False
    Friend gbShowDocker As Boolean = False
    Friend gbShowHelp As Boolean = False
    Friend gbDockerSelect As Boolean = False
    Friend gbRetailMode As Boolean = False
    Friend gbSelectFlag As Boolean = False
    Friend gbUnAlignSelected As Boolean = False
    ''' <summary>
    ''' VB array bounds are upper indices, so gsRecentFiles has 22 slots (0 to 21) and
    ''' glPrevUndoTool has 26 slots (0 to 25).
    ''' </summary>
    Friend gsRecentFiles(21) As String
    Friend glPrevUndoTool(25) As Long
    Friend gdDimLength As Double = 0
    Friend giUndoLevel As Integer = 0
    Friend glPrevAlignTool As Long = 0
    Friend glClickCount As Long = 0
    Friend giConstPoints As Integer = 0
    Friend giEntityCount As Integer = 0
    Friend glCurrSnapTool As Long = 0
    Friend glCurrZoomTool As Long = 0
    Friend glToolID As Long = 0
    Friend gdPrevLocateDist As Double = 0
    Friend gdPrevOffsetDist As Double = 0
    Friend gdNTDist As Double = 0
    ''' <summary>
    ''' DEG2RAD is applied to 90 once, when the module initializes, not on each use.
    ''' </summary>
    Friend gdRAngle As Double = DEG2RAD(90)
    ''' <summary>
    ''' GetArcDataBP reads glEHandle0 as the arc to query, so it must hold an arc's handle before
    ''' that call.
    ''' </summary>
    Friend glEHandle0 As Long = 0
    Friend glEHandle1 As Long = 0
    Friend glEHandle2 As Long = 0
    Friend glEHandle3 As Long = 0
    Friend glEHandle4 As Long = 0
    Friend gTempEHandles() As Long
    Friend gdBodyWidth As Double
    Friend gdSideSeam As Double
    Friend gdHipDepth As Double
    Friend gdFCrotch As Double
    Friend gdBCrotch As Double
    Friend gdCrotchDepth As Double
    Friend gdBShldDiff As Double
    Friend gdCfDart As Double
    Friend gdShWrist As Double
    Friend gdKneeDepth As Double
    Friend gdpBShoulderDtPt As Point2d
    Friend gdpLeftDt As Point2d
    Friend gdpRightDt As Point2d

    Friend gdWristCir As Double
    Friend gdCfl As Double
    Friend gdCbl As Double
    Friend gdInseam As Double

    Friend giProgramModule As Integer
    Friend giFileType As Integer
    Friend gsFileExt As String

    ''' <summary>
    ''' These Point2d fields start at their type's default and keep the last value written, so a
    ''' routine reading them sees whatever the previous writer left.
    ''' </summary>
    Friend gdpAlignPt0 As Point2d
    Friend gdpAlignPt1 As Point2d
    Friend gdpAlignPt2 As Point2d
    Friend gdpAlignPt3 As Point2d
    Friend gdpP0 As Point2d
    Friend gdpP1 As Point2d
    Friend gdpP2 As Point2d
    Friend gdpP3 As Point2d
    Friend gdpP4 As Point2d
    Friend intMsgReturn As Integer
    Friend gaScaledDxf() As Long

End Module
