' Holds program-wide state shared across the editor's modules: the CAD controls the wrappers and
' grid routines call into, current and previous tool numbers, file and help paths, undo
' bookkeeping, scratch points and entity handles. The fields are module-level Friend variables
' initialized in declaration order when the module is first used, so the path strings built from
' gsSystemPath rely on it being declared above them.
Imports CADEngine.NET
Imports PatternEditor70.CADMouseEvents
Imports System.Drawing.Printing

Module modPEGlobals
    ''' <summary>
    ''' This is the control every BP wrapper in modPEFunctionCalls and every grid routine calls
    ''' into. It is Nothing until assigned, and calling a wrapper before then raises
    ''' NullReferenceException.
    ''' </summary>
    Friend gActiveCAD As CADControl
    Friend gDrawCAD As CADControl
    ''' <summary>
    ''' DrawGrid sets this to 1063 before ShowDocker, and DeleteGrid sets it back to 0.
    ''' </summary>
    Friend glCurrUserTool As Integer
    Friend glPrevUserTool As Integer
    Friend gsPieceName, gsDrawingName As String
    Friend giDemoType, giBodyType, giMeasIndex As Integer
    Friend gsFirstName, gsLastName As String
    Friend gbCalcMeasures As Boolean
    Friend giSloperStyle As Integer
    Friend gbSloperExists As Boolean
    Friend gbShowSloper As Boolean
    Friend gbCustomInstalled As Boolean
    Friend gsChartsData As String = ""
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
    ''' The help and undo paths below are concatenated from this value at initialization. If it were
    ''' moved below them, they would be built from Nothing and would start with a bare backslash.
    ''' </summary>
    Friend gsSystemPath As String = My.Application.Info.DirectoryPath
    Friend gsWinVer As String = My.Computer.Info.OSFullName
    Friend gbCommaSep As Boolean = False
    Friend gbUseUSCulture As Boolean = False
    Friend gsHelpHTML As String = gsSystemPath & "\Contents\HTML\PMHelp.htm"
    Friend gsPrintHelpHTML As String = gsSystemPath & "\Contents\HTML\PMPrintHelp.htm"
    ''' <summary>
    ''' Ends in a backslash so file names can be appended directly.
    ''' </summary>
    Friend gsUndoPath As String = gsSystemPath & "\Contents\Undo\"
    Friend gsChartsExt As String = ".sdf"
    Friend gbProgramClosing As Boolean = False
    Friend gsBackUpName As String = ""
    Friend gdDimLength As Double = 0
    Friend gsCmdLine As String = ""
    Friend gbShowAllFiles As Boolean = False
    Friend gbTraceMode As Boolean = False
    Friend gbReleaseMode As Boolean = False
    Friend gbMFDConvertFlag As Boolean = False
    Friend gbShowDocker, gbShowHelp As Boolean
    Friend gbDockerSelect As Boolean
    Friend gbRetailMode As Boolean
    Friend gbSelectFlag As Boolean
    Friend gsSendFlag As String = "'"
    Friend gsHelpFlag As String = ""
    Friend gbInternetConnection As Boolean = False
    Friend gbUnAlignSelected As Boolean
    Friend gbDrawingHasChanged As Boolean = False
    Friend giUndoLevel As Integer = 0
    ''' <summary>
    ''' A bound of 25 gives 26 slots, indices 0 through 25.
    ''' </summary>
    Friend glPrevUndoTool(25) As Integer
    Friend glPrevAlignTool As Integer = 0
    Friend glClickCount As Integer = 0
    Friend gdpAlignPt0 As Point2d
    Friend gdpAlignPt1 As Point2d
    Friend gdpAlignPt2 As Point2d
    Friend gdpAlignPt3 As Point2d
    Friend gdpP0 As Point2d
    Friend gdpP1 As Point2d
    Friend gdpP2 As Point2d
    Friend gdpP3 As Point2d
    Friend gdpP4 As Point2d
    Friend gbConstPoints As Boolean = True
    Friend giEntityCount As Integer = 0
    Friend glCurrSnapTool As Integer = 0
    Friend glCurrZoomTool As Integer = 0
    Friend glToolID As Long = 0
    Friend gdNTDist As Double = 0
    Friend gdPrevLocateDist As Double = 0
    ''' <summary>
    ''' A bound of 21 gives 22 entries, indices 0 through 21, each Nothing until filled.
    ''' </summary>
    Friend gsRecentFiles(21) As String
    Friend gdPrevOffsetDist As Double = 0
    Friend gdRAngle As Double = DEG2RAD(90)
    ''' <summary>
    ''' GetArcDataBP reads this handle as the arc to query, so it must hold an arc's handle before
    ''' that call.
    ''' </summary>
    Friend glEHandle0 As Long = 0
    Friend glEHandle1 As Long = 0
    Friend glEHandle2 As Long = 0
    Friend glEHandle3 As Long = 0
    Friend glEHandle4 As Long = 0
    Friend intMsgReturn As Integer
End Module
