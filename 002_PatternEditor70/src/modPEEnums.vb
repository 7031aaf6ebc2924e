''' <summary>
''' Named values that the forms use in place of the numbers in Constants, modLayerConstants and
''' modResourceConstants.
''' </summary>
Module modPEEnums
    Friend Enum UnitType
        Inches = unInch
        Centimeters = unCM
    End Enum

    Friend Enum UserTool
        utNone = 0
    End Enum

    Friend Enum ToolName
        NoTool = 0
    End Enum

    Friend Enum ToolID
        DrawSymbol = PSTool
    End Enum

    Friend Enum frmReminderTypes
        frmRemSaveFiles = 1
        frmRemReviewSummary = 2
        frmRemPrintNoSeams = 3
        frmRemReviewGuideSheet = 4
        frmRemSetDefaults = 5
        frmRemAddNotes = 6
        frmRemCheckUpdate = 7
        frmRemPrintMarks = 8
        frmRemPrintPDF = 9
        frmRemOn4 = 10
        frmRemOn5 = 11
    End Enum
End Module

Module CustomBoxPE70
    Friend Enum eCustomButtonNumber
        OK = MsgBoxOk
    End Enum
End Module

''' <summary>
''' The selection filter of the docker (Object Manager and Set Filter) names the entity kinds,
''' line styles and widths here; -1 matches any.
''' </summary>
Namespace Global.CADEngine70
    Friend Enum ObjectType
        Any = -1
        Anything = -1
        Line = PatternEditor70.objLines
        Plus = PatternEditor70.objPoints
        Circle = PatternEditor70.objCircles
        Text = PatternEditor70.objText
        Arc = PatternEditor70.objArcs
        Symbol = PatternEditor70.objSymbols
        Spline = PatternEditor70.objParabola
    End Enum

    Friend Enum LineStyle
        NoChange = -1
    End Enum

    Friend Enum PenWidth
        NoChange = -1
    End Enum
End Namespace

''' <summary>
''' The docker's layer names, in the order of the cboSFType list (sew, cut, internal, internal cut
''' out, dart, grain, fold, then the notch layers).
''' </summary>
Namespace Global.PEServices70
    Friend Enum Layer
        Notes = PatternEditor70.lySewLine
        Pattern = PatternEditor70.lyBoundary
        FoldedArea = PatternEditor70.lyInternalLine
        Fusible = PatternEditor70.lyInternalCutOut
        Nibble = PatternEditor70.lyDartLeg
        Placement = PatternEditor70.lyGrainline
        Special = PatternEditor70.lyFoldline
        SeamLine = PatternEditor70.lyCastleNotch
        DieLine = PatternEditor70.lyVSlitNotch
        SewLine = PatternEditor70.lyTNotch
        NotchLine = PatternEditor70.lyCheckNotch
        BondLine = PatternEditor70.lyUNotch
    End Enum

    Friend Enum LayerToUse
        NoChange = -1
    End Enum
End Namespace
