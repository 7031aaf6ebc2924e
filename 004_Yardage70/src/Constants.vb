Module Constants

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

    Friend Const remSaveFiles As Integer = 1
    Friend Const remReviewSummary As Integer = 2
    Friend Const remSeams As Integer = 3
    Friend Const remReviewGuideSheet As Integer = 4
    Friend Const remSetDefaults As Integer = 5
    Friend Const remAddNotes As Integer = 6
    Friend Const remCheckUpdates As Integer = 7
    Friend Const remPrintMarks As Integer = 8
    Friend Const remPrintPDF As Integer = 9

    ''' <summary>
    ''' These reuse 7 to 9 from remCheckUpdates to remPrintPDF, so the two sets must not be mixed in
    ''' one lookup.
    ''' </summary>
    Friend Const remReminder1 As Integer = 7
    Friend Const remReminder2 As Integer = 8
    Friend Const remReminder3 As Integer = 9
    Friend Const remReminder4 As Integer = 10
    Friend Const remReminder5 As Integer = 11

    Friend Const remShowSave As Integer = 0
    Friend Const remShowDefaults As Integer = 1
    Friend Const remShowMeasures As Integer = 2
    Friend Const remShowGarments As Integer = 3

    Friend Const LineStyle0 As Integer = 0
    Friend Const LineStyle1 As Integer = 18
    Friend Const LineStyle2 As Integer = 38
    Friend Const LineStyle3 As Integer = 41
    Friend Const LineStyle4 As Integer = 44
    Friend Const LineStyle5 As Integer = 47
    Friend Const LineStyle6 As Integer = 37
    Friend Const LineStyle7 As Integer = 26

    'Used To Determine Drawing colors
    Friend LineStyleArray(8) As Integer

    'Define the direction type.
    Friend Const spreadFlat As Integer = 0
    ''' <summary>
    ''' udtLayout.SpreadType uses -1, outside these two values, to mean no layout is set.
    ''' </summary>
    Friend Const spreadFolded As Integer = 1

    'Define the messagebox types
    Friend Const MsgBoxOk As Integer = 1
    Friend Const MsgBoxYesNo As Integer = 2
    Friend Const MsgBoxYesNoCancel As Integer = 3
    ''' <summary>
    ''' Response codes are a separate set from the box types. MsgYes and MsgBoxYesNo are both 2, and
    ''' MsgCancel equals MsgBoxYesNoCancel, so compare CustomBox results only with these Msg values.
    ''' </summary>
    Friend Const MsgOk As Integer = 0
    Friend Const MsgYes As Integer = 2
    Friend Const MsgNo As Integer = 1
    Friend Const MsgCancel As Integer = 3


    Friend Const gtSloper As Integer = 1                                    'Sloper Garment Type
    Friend Const gtTop As Integer = 2                                       'Top Garment Type
    Friend Const gtDress As Integer = 3                                     'Dress Garment Type
    Friend Const gtJacket As Integer = 4                                    'Jacket Garment Type
    Friend Const gtJumpsuit As Integer = 5                                  'Jumpsuit Garment Type
    Friend Const gtPants As Integer = 6                                     'Pants Garment Type
    Friend Const gtSheath As Integer = 7                                    'Sheath Garment Type
    Friend Const gtSkirt As Integer = 8                                     'Skirt Garment Type
    Friend Const gtAccessories As Integer = 9                               'Accessories Garment Type
    Friend Const gtFoundation As Integer = 10                               'Foundation Garment Type
    Friend Const gtActivewear As Integer = 11                               'Active Garment Type
    Friend Const gtSwimwear As Integer = 12                                 'Swimwear Garment Type
    Friend Const gtInfants As Integer = 13                                  'Infants Garment Type

    'Define the base garment basesizes for use with the gsGSize
    Friend Const XIndex0 As Integer = 0
    Friend Const XIndex1 As Integer = 1
    Friend Const XIndex2 As Integer = 2
    Friend Const XIndex3 As Integer = 3
    Friend Const XIndex4 As Integer = 4
    Friend Const XIndex5 As Integer = 5


    'Define the layers in for the 2D Cad Objects
    Friend Const lyStripes As Integer = 41
    Friend Const lyLayout As Integer = 48
    Friend Const lyText As Long = 15

    'Define the viewtype for figure selection
    Friend Const figWomen As Integer = 0
    Friend Const figMen As Integer = 1
    Friend Const figChildren As Integer = 2

    'Define the objecttypes in the 2D Cad Objects
    Friend Const objArcs As Integer = 8
    Friend Const objCircles As Integer = 3
    Friend Const objParabola As Integer = 102
    Friend Const objLines As Integer = 1
    Friend Const objPoints As Integer = 2
    Friend Const objRectangles As Integer = 4
    Friend Const objText As Integer = 7
    Friend Const objSymbols As Integer = 14
    Friend Const objSpecs As Integer = 103

    'Declare the constants
    Friend Const PI As Double = 3.14159265358979
    Friend Const Epsilon As Double = 0.005                              'For 1/8" accuracy over 12 feet

    'Define the unit type for measurement
    Friend Const unInch As Short = 0
    Friend Const unCM As Short = 1
    Friend Const UNITS_ENGLISH As Integer = unInch
    Friend Const UNITS_METRIC As Integer = unCM
    Friend Enum UnitsOfMeasure
        inch = unInch
        cm = unCM
    End Enum

    'The spread types under the names the setup and layout details forms use
    Friend Const SPREAD_FLAT As Integer = spreadFlat
    Friend Const SPREAD_FOLD As Integer = spreadFolded
    Friend Enum ClothingFolds
        FlatFold = spreadFlat
        DoubleFold = spreadFolded
    End Enum

    'The entity kind and user tool ids the layout and file tools compare
    Friend Enum KindOf
        kSymbol = objSymbols
    End Enum
    Friend Enum gUser
        NoTool = 0
    End Enum
    Friend Const dctUserToolsFileOpen As Integer = 2086
    Friend Const dctNoAction As Integer = 0
    ''' <summary>
    ''' programPM to programCS are fields, not constants, so code can change them at run time.
    ''' </summary>
    Friend programPM As Short = 1
    Friend programCameo As Short = 2
    Friend programDFP As Short = 3
    Friend programDemo As Short = 4
    Friend programCS As Short = 5

    Friend formDocker As Boolean = False            'keeps the form docker from floating out when multiple monitors are used.

    Friend colMarking As Color = Color.Black          ' for grading markings


End Module
