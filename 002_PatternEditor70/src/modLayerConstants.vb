''' <summary>
''' Holds two separate sets of numeric codes: XData codes that tag an entity's kind, and layer
''' numbers that place entities on drawing layers. Some values appear in both sets, such as 47 and
''' 80 to 83, so a value's meaning depends on which set it is compared against.
''' </summary>
Module modLayerConstants
    'Layer Types
    Friend Const XDataNotch = 1
    Friend Const XDataGradeRefLine = 2
    Friend Const XDataStripeRefLine = 4
    Friend Const XDataPlaidRefLine = 5
    Friend Const XDataDartLeg = 6
    Friend Const XDataFoldLine = 8
    Friend Const XDataCircles = 9
    Friend Const XDataDrillHoles = 10
    Friend Const XDataButtonHoles = 11
    Friend Const XDataPlaceOnFold = 12
    Friend Const XDataUserSymbol = 13
    Friend Const XDataRuleText = 47
    ''' <summary>
    ''' These notch codes use the same numbers as lyTNotch, lyCastleNotch and lyUNotch.
    ''' </summary>
    Friend Const XDataTNotch = 80
    Friend Const XDataCastleNotch = 81
    Friend Const XDataUNotch = 83
    'NotchStuff.pvb
    Friend Const XDataVSlitNotch = 4

    'Layer Number Constants ' change 12/30/00
    Friend Const lyBoundary = 1
    ''' <summary>
    ''' The &amp; suffix makes these constants Long, while the undecorated ones are Integer.
    ''' </summary>
    Friend Const lyTurnPoints = 2&
    Friend Const lyCurvePoints = 3&
    Friend Const lyVSlitNotch = 4
    Friend Const lyGradeRefLine = 5
    Friend Const lyMirrorLine = 6
    Friend Const lyGrainline = 7
    Friend Const lyInternalLine = 8
    Friend Const lyStripeLine = 9&
    Friend Const lyPlaidLine = 10&
    Friend Const lyInternalCutOut = 11
    Friend Const lyDrillHole = 13
    Friend Const lySewLine = 14
    Friend Const lyText = 15
    Friend Const lySymbols = 16
    ''' <summary>
    ''' Notch layers run 80 to 83 and Valid layers 84 to 87, so a new layer number must not reuse
    ''' them.
    ''' </summary>
    Friend Const lyTNotch = 80&
    Friend Const lyCastleNotch = 81&
    Friend Const lyCheckNotch = 82&
    Friend Const lyUNotch = 83&
    Friend Const lyValidBoundary = 84&
    Friend Const lyValidInternalLine = 85&
    Friend Const lyValidInternalCutOut = 86&
    Friend Const lyValidSewline = 87&

    ''' <summary>
    ''' Layers 18 and 40 to 49 all lie below 80, clear of the reserved notch and Valid range.
    ''' </summary>
    Friend Const lyGrid = 18
    Friend Const lyDartLeg = 40&
    Friend Const lyStripes = 41
    Friend Const lyAlter = 42
    Friend Const lyClient = 43
    Friend Const lyPoint = 44
    Friend Const lyCircle = 45
    Friend Const lyLayouts = 46
    Friend Const lyRules = 47
    Friend Const lySpecs = 48
    Friend Const lyFoldline = 49&


End Module
