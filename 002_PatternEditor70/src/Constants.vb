' Holds the program-wide named values that the other modules compare against or pass along. These
' cover colored grid-border image paths, reminder and panel indices, CAD line-style and
' object-type codes, unit and message-box selectors, and pattern line categories. Everything is
' Friend, so it is visible anywhere in the assembly. The object-type codes are what the slash
' tools match against the engine's entity kind when deciding what to break.
Imports CADEngine
Imports CADEngine.NET
Imports DevExpress.Utils

Module Constants
#Region "Public Constants"
    ''' <summary>
    ''' Each of the five colors has a regular image path and an Lg counterpart; the paths are
    ''' relative, not absolute.
    ''' </summary>
    Friend Const sBlueBorder As String = "images/grdBlue.png"
    Friend Const sRedBorder As String = "images/grdRed.png"
    Friend Const sGreenBorder As String = "images/grdGreen.png"
    Friend Const sGoldBorder As String = "images/grdGold.png"
    Friend Const sGrayBorder As String = "images/grdGray.png"
    Friend Const sBlueBorderLg As String = "images/grdBlueLg.png"
    Friend Const sRedBorderLg As String = "images/grdRedLg.png"
    Friend Const sGreenBorderLg As String = "images/grdGreenLg.png"
    Friend Const sGoldBorderLg As String = "images/grdGoldLg.png"
    Friend Const sGrayBorderLg As String = "images/grdGrayLg.png"

    'Reminder constants
    Friend Const remSaveFiles As Integer = 1
    Friend Const remReviewSummary As Integer = 2
    Friend Const remSeams As Integer = 3
    Friend Const remReviewGuideSheet As Integer = 4
    Friend Const remSetDefaults As Integer = 5
    Friend Const remAddNotes As Integer = 6
    Friend Const remCheckUpdates As Integer = 7
    Friend Const remPrintMarks As Integer = 8
    Friend Const remPrintPDF As Integer = 9
    Friend Const remReminder1 As Integer = 7
    Friend Const remReminder2 As Integer = 8
    Friend Const remReminder3 As Integer = 9
    Friend Const remReminder4 As Integer = 10
    Friend Const remReminder5 As Integer = 11

    'UC 
    Friend Const remShowSave As Integer = 0
    Friend Const remShowDefaults As Integer = 1
    Friend Const remShowMeasures As Integer = 2
    Friend Const remShowGarments As Integer = 3

    ' Line styles
    Friend Const LineStyle0 As Integer = 0 'Continious 
    ''' <summary>
    ''' Each value is a line-style code paired with the description in its trailing comment, eight
    ''' styles in all.
    ''' </summary>
    Friend Const LineStyle1 As Integer = 18 'Dash .5
    Friend Const LineStyle2 As Integer = 38 'Dash .5 Gapped
    Friend Const LineStyle3 As Integer = 41 'Dash .75
    Friend Const LineStyle4 As Integer = 44 'Dash1.0
    Friend Const LineStyle5 As Integer = 47 'Dash1.5
    Friend Const LineStyle6 As Integer = 37 'Dot
    Friend Const LineStyle7 As Integer = 26 'Small Dot

    'Size in Inches or CM
    Friend Const unInch As Integer = 0
    Friend Const unCM As Integer = 1

    'Constants for "PI"
    Friend Const PI As Double = 3.14159265358979
    Friend Const Epsilon As Double = 0.005

    'Custom Msgbox Constants
    Friend Const MsgBoxOk As Integer = 1
    Friend Const MsgBoxYesNo As Integer = 2
    Friend Const MsgBoxYesNoCancel As Integer = 3
    Friend Const MsgCancel As Integer = 3
    Friend Const MsgYes As Integer = 2
    Friend Const MsgNo As Integer = 1

    'Code Functions Constants
    Friend Const giFront As Integer = 1
    Friend Const giBack As Integer = 2
  
    'Grad Table Constants
    Friend Const XIndex0 As Integer = 0
    Friend Const XIndex1 As Integer = 1
    Friend Const XIndex2 As Integer = 2
    Friend Const XIndex3 As Integer = 3
    Friend Const XIndex4 As Integer = 4
    Friend Const XIndex5 As Integer = 5

    ' CAD Object Types
    Friend Const objArcs As Integer = 8
    Friend Const objCircles As Integer = 3
    Friend Const objParabola As Integer = 102
    Friend Const objLines As Integer = 1
    Friend Const objPoints As Integer = 2
    Friend Const objRectangles As Integer = 4
    Friend Const objText As Integer = 7
    Friend Const objSymbols As Integer = 14
    Friend Const objSpecs As Integer = 103
    Friend Const objKnit As Integer = 126

    ' Linetype Constants
    Friend Const SewLineType As Integer = 0
    Friend Const CutLineType As Integer = 1
    Friend Const InternalLineType As Integer = 2
    Friend Const InternalCutOutType As Integer = 3
    Friend Const DartLegType As Integer = 4
    Friend Const GrainlineType As Integer = 5
    Friend Const FoldlineType As Integer = 6
    Friend Const NotchesType As Integer = 7

#End Region
#Region "Public Arrays"
    ''' <summary>
    ''' Upper bound 8 gives nine elements, indexed 0 to 8.
    ''' </summary>
    Friend LineStyleArray(8) As Integer

    ''' <summary>
    ''' Unlike the constants above, these program identifiers are ordinary variables, so any code in
    ''' the assembly can reassign them.
    ''' </summary>
    Friend programPM As Integer = 1
    Friend programCameo As Integer = 2
    Friend programDFP As Integer = 3
    Friend programDemo As Integer = 4

#End Region

End Module
