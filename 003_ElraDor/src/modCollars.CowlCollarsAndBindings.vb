' Draws collar, band and neck-binding pattern pieces into the active CAD drawing. Each routine
' first sets its piece's layer and colour, then builds the outline from global neck and armhole
' lengths and the style settings. Points go into shared module-level variables that are
' overwritten before each drawing call, so no point value carries over safely from one routine to
' another. Markings and the piece name follow the outline. Seam allowance is added only when
' SeamAll is positive, and some routines then rotate or offset the finished pieces on their layer.
Option Strict Off
Option Explicit On

Imports ElraDor.modGlobals
Imports ElraDor.modFunctionCalls
Imports ElraDor.modCalculations
Imports ElraDor.modStructures
Imports ElraDor.modAAConvertXData
Imports ElraDor.modNecklineCalculations
Imports ElraDor.modLayerConstants
Imports ElraDor.modMarkings
Imports ElraDor.modText
Partial Module modCollars

    ''' <summary>
    ''' Draws the crossover collar as a strip one collar width high, running from x=0 to the
    ''' combined back and front neck length, with the far end slanted 0.5 inward at the width edge.
    ''' With back neck 3 and front neck 4, the long edge runs 0 to 7 and the short edge runs from
    ''' (7,0) to (6.5, width).
    ''' </summary>
    Sub CrossOverCollar()
        'draws collar and crosscollar
        Dim dLength As Double

        'define characteristics of collar piece
        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)
        ' Uses the two neck halves together, so the strip covers the whole neckline from x=0 out
        ' to the front.
        dLength = gdBNeckLength + gdFNeckLength

        DrawCollarCB(udtSetting.CollarWidth)
        'upper collar  - long edge
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'upper collar - short edge
        dpP0.X = dLength
        dpP0.Y = 0
        dpP1.X = dLength - 0.5
        dpP1.Y = udtSetting.CollarWidth
        AddLineBP(dpP0, dpP1)

        ' dpP0 still holds the top corner of the short edge here, so the diamond sits at (dLength,
        ' 0).
        DrawDiamondMarking(dpP0)

        'lower collar - long edge
        dpP1.X = dLength - 0.5
        dpP1.Y = udtSetting.CollarWidth
        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth
        AddLineBP(dpP0, dpP1)

        ' The rectangle sits 0.5 past the back neck length on the top edge, where the back neck
        ' section ends.
        dpP0.X = gdBNeckLength + 0.5
        dpP0.Y = 0
        'symbol That designates center back of the collar
        FilledRectangleMarking(dpP0)

        dpP0.X = 2
        dpP0.Y = udtSetting.CollarWidth / 2
        gsPieceName = udtStyleText.CollarStyle & " Collar"

        ' giBodySideXData is a global read later in the routine, so it has to be set before
        ' DrawText is called; it is left unchanged when there is a back closure.
        If udtStyle.BClosure = 0 Then giBodySideXData = 209

        DrawText(dpP0, lyUCollar)

        ' Seams come last so they are built around the finished outline and markings on the collar
        ' layer.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, True)
        End If
    End Sub

    ''' <summary>
    ''' Draws a collar whose neck edge runs straight from x=0 to the shoulder-neck point and then
    ''' curves to the front, with a front end that swings outward by half the collar spread.
    ''' </summary>
    Sub ScrunchCollar()

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        ' This first position only supplies a direction; it is replaced a few steps later by the
        ' curved front neck point.
        CfNeckPt.X = gdBNeckLength + gdFNeckLength
        CfNeckPt.Y = 0

        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0

        DrawCollarCB(udtSetting.CollarWidth)

        dpP0.X = 0
        dpP0.Y = 0

        AddLineBP(dpP0, ShldNeckPt)

        ' CfNeckPt is both the direction point and the last argument to LinePt, so the arc and
        ' front edge that follow use whatever LinePt leaves in it. The distance is the front neck
        ' length less 0.125.
        dAngle = INCHtoRAD(ShldNeckPt, CfNeckPt, 1)
        LinePt(ShldNeckPt, CfNeckPt, gdFNeckLength - 0.125, -dAngle, CfNeckPt)
        ' The arc's middle point lies 0.25 to the right of the shoulder point on the same level,
        ' so the curve leaves the straight back section almost flat.
        dpP1.X = ShldNeckPt.X + 0.25
        dpP1.Y = ShldNeckPt.Y

        AddArcBP(ShldNeckPt, dpP1, CfNeckPt)

        ' The front style point is aimed half the collar spread past the front neck, at full
        ' collar width. For example, a spread of 2 aims 1 beyond the front neck x.
        P1.X = CfNeckPt.X + udtSetting.CollarSpread / 2
        P1.Y = udtSetting.CollarWidth

        ' The front edge is made 1.5 longer than the CollarPoint setting.
        Locate(CfNeckPt, P1, udtSetting.CollarPoint + 1.5, CfStylePt)
        
        AddLineBP(CfNeckPt, CfStylePt)

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth
        ' The outer edge is a single straight line from the back at full width to the front style
        ' point, not a copy of the neck curve.
        AddLineBP(dpP0, CfStylePt)

        FilledCircleMarking(ShldNeckPt)
        
        ' Seams are added before the piece name here, unlike the other collars.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, True)
        End If
        
        dpP0.X = 1
        dpP0.Y = udtSetting.CollarWidth - 0.5
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        DrawText(dpP0, lyUCollar)
    End Sub

    ''' <summary>
    ''' Draws a folded ribbing collar two collar widths high. Its two neck edges are straight to the
    ''' back neck length, then curve to meet at mid-height at the front end, which forms the vee.
    ''' </summary>
    Sub VeeRibbingCollar()
        'draws a ribbing style collar
        Dim dLength As Double

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        ' Ribbing is cut at 80% of the edge it is sewn to. A spaghetti strap adds the armhole
        ' tops. With necks 3+4 the length is 5.6; adding arm tops 2+2 gives 8.8.
        Select Case udtStyleText.UStyle
            Case "Spaghetti Strap"
                dLength = (gdFNeckLength + gdBNeckLength + gdFArmTop + gdBArmTop) * 0.8
            Case Else
                dLength = (gdBNeckLength + gdFNeckLength) * 0.8
        End Select

        P0.X = gdBNeckLength
        P0.Y = 0
        P1.X = gdBNeckLength
        P1.Y = udtSetting.CollarWidth * 2
        P2.X = dLength
        P2.Y = udtSetting.CollarWidth
        dpP0.X = 0
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = udtSetting.CollarWidth * 2 + udtSetting.SeamAll

        'symbol that designates a pattern for the center back of the pattern

        DrawCollarCB(udtSetting.CollarWidth * 2)
        ' The lower neck edge starts at the origin and ends at the back neck length.
        dpP0.X = 0
        dpP0.Y = 0
        AddLineBP(dpP0, P0)

        ' Last is called straight after the line is added, so the handle it returns refers to that
        ' back line, which is then marked so it is not copied.
        bReturnVal = gActiveCAD.Last(glEHandle0)

        SetDoNotCopyXData(glEHandle0)

        ' Both curves pass 0.25 to the right of their start point, so each leaves its straight
        ' section smoothly before converging on the vee tip.
        dpP1.X = P0.X + 0.25
        dpP1.Y = P0.Y
        AddArcBP(P0, dpP1, P2)

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth * 2
        AddLineBP(dpP0, P1)

        dpP1.X = P1.X + 0.25
        dpP1.Y = P1.Y
        AddArcBP(P1, dpP1, P2)

        ' The markings run along the fold line at mid-height, from the back to the vee tip.
        dpP1.X = dLength
        dpP1.Y = udtSetting.CollarWidth
        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth

        DrawMarkings(dpP0, dpP1)

        dpP0.X = 3
        dpP0.Y = udtSetting.CollarWidth + 0.25
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        If udtStyle.BClosure = 0 Then giBodySideXData = 209

        DrawText(dpP0, lyUCollar)

        ' AddSeams is passed False here, as it is for the cowl collar and both gather bands.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, False)
        End If

    End Sub

    ''' <summary>
    ''' Draws a rectangular off-shoulder band. Its length is twice the combined neck and armhole-top
    ''' lengths and its height is twice the collar width. With necks 3+4 and arm tops 2+2 it is 22
    ''' long.
    ''' </summary>
    Sub OffShoulderCollar()

        Dim dLength As Double
        Dim dHeight As Double

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        dLength = (gdFNeckLength + gdBNeckLength + (gdFArmTop + gdBArmTop)) * 2
        dHeight = udtSetting.CollarWidth * 2

        dpP0.X = 0
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = dHeight + udtSetting.SeamAll
        ' The vertical end line at x=0 extends past both long edges by the seam allowance.
        DrawCF(dpP0, dpP1)

        ' The handle is fetched right after DrawCF so the mirror-line data is attached to that
        ' centre-front line.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = dHeight
        dpP1.X = dLength
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dLength
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)

        ' Markings run along the fold at half the height.
        dpP0.X = 0
        dpP0.Y = dHeight / 2
        dpP1.X = dLength
        dpP1.Y = dHeight / 2
        DrawMarkings(dpP0, dpP1)

        ' Rectangles mark the back neck length in from each end, on both long edges, and the
        ' diamonds mark the midpoint, so the marks are symmetric about the middle. Only Y changes
        ' between each pair of marks.
        dpP0.X = gdBNeckLength + 0
        dpP0.Y = 0
        FilledRectangleMarking(dpP0)

        dpP0.Y = dHeight
        FilledRectangleMarking(dpP0)

        dpP0.X = dLength - gdBNeckLength
        dpP0.Y = 0
        FilledRectangleMarking(dpP0)

        dpP0.Y = dHeight
        FilledRectangleMarking(dpP0)

        dpP0.X = dLength / 2
        dpP0.Y = 0
        DrawDiamondMarking(dpP0)

        dpP0.Y = dHeight
        DrawDiamondMarking(dpP0)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, True)
        End If

        dpP0.X = gdBNeckLength + 1
        dpP0.Y = udtSetting.CollarWidth - 0.5
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        DrawText(dpP0, lyUCollar)
    End Sub

    ''' <summary>
    ''' Draws a cowl collar twice the full neckline long and two collar widths high. Both long edges
    ''' are arcs that bow 1 outward at the middle. With necks 3+4 the piece is 14 long and the arcs
    ''' peak at x=7.
    ''' </summary>
    Sub CowlCollar()
        Dim dLength As Double

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)
        dLength = (gdBNeckLength * 2) + (gdFNeckLength * 2)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength / 2
        dpP1.Y = -1
        dpP2.X = dLength
        dpP2.Y = 0
        ' The lower edge dips to y=-1 at mid-length, and its handle is taken immediately so that
        ' this arc is the one excluded from copying.
        AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtSetting.CollarWidth * 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = dLength
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = udtSetting.CollarWidth * 2
        AddLineBP(dpP0, dpP1)
        dpP2.X = dLength
        dpP2.Y = udtSetting.CollarWidth * 2
        ' The upper edge rises to two collar widths plus 1 at mid-length, mirroring the lower arc.
        dpP1.X = dLength / 2
        dpP1.Y = udtSetting.CollarWidth * 2 + 1
        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth * 2
        AddArcBP(dpP0, dpP1, dpP2)
        dpP1.X = dLength
        dpP1.Y = udtSetting.CollarWidth
        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth

        DrawMarkings(dpP0, dpP1)
        ' The diamonds sit on the peaks of the two arcs, at the centre of the piece.
        dpP0.X = dLength / 2
        dpP0.Y = -1
        dpP1.X = dLength / 2
        dpP1.Y = udtSetting.CollarWidth * 2 + 1
        DrawDiamondMarking(dpP0)
        DrawDiamondMarking(dpP1)
        dpP0.X = gdBNeckLength + 3
        dpP0.Y = udtSetting.CollarWidth + 1
        gsPieceName = udtStyleText.CollarStyle & " Collar"

        DrawText(dpP0, lyUCollar)
        'symbol That designates bias of the collar
        dpP0.X = gdBNeckLength
        dpP0.Y = 0.5
        dpP1.X = gdBNeckLength
        dpP1.Y = udtSetting.CollarWidth * 2 - 0.5
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, False)
        End If

    End Sub

    ''' <summary>
    ''' Draws a rectangular neck binding on the front facing layer, rotates it 90 degrees about the
    ''' origin and then offsets it according to the collar and upper style.
    ''' </summary>
    Sub BindingFacing()
        Dim dLength As Double
        Dim dHeight As Double

        gActiveCAD.SetLayer(-1, lyFacingFront)

        gActiveCAD.SetColor(-1, colFacingFront)

        ' GetExtensions has to run before the length is computed, because FExtension is part of
        ' that length.
        GetExtensions(FExtension, 0)

        ' Covers both sides of the neckline plus the extension. With necks 3+4 and an extension of
        ' 0.5 the strip is 15 long.
        dLength = (gdFNeckLength + gdBNeckLength + FExtension) * 2
        dHeight = udtSetting.CollarWidth

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = dHeight
        dpP1.X = dLength
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dLength
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)

        ' The grainline crosses the strip at mid-length and extends 0.25 past each long edge.
        dpP0.X = dLength / 2
        dpP0.Y = dHeight + 0.25
        dpP1.X = dLength / 2
        dpP1.Y = -0.25
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyFacingFront, colFacingFront, True)
        End If

        dpP0.X = gdBNeckLength + 1
        dpP0.Y = udtSetting.CollarWidth - 0.5
        gsPieceName = "Neck Binding"
        DrawText(dpP0, lyFacingFront)

        ' For a cloak, circles go on both long edges at one quarter and three quarters of the
        ' length. A 15 strip gets them at 3.75 and 11.25.
        If udtStyleText.UStyle = "Cloak" Then
            dpP0.X = (dLength / 2) - dLength / 4
            dpP0.Y = dHeight
            CircleMarking(dpP0)
            dpP1.X = (dLength / 2) - dLength / 4
            dpP1.Y = 0
            CircleMarking(dpP1)

            dpP0.X = (dLength / 2) + dLength / 4
            dpP0.Y = dHeight
            CircleMarking(dpP0)
            dpP1.X = (dLength / 2) + dLength / 4
            dpP1.Y = 0
            CircleMarking(dpP1)

        End If

        ' Rotation comes after every element is drawn, so the seams, text and circles turn with
        ' the outline.
        dpP0.X = 0
        dpP0.Y = 0
        RotatePieces(lyFacingFront, dpP0, 90)

        'SECTION  SEPERATE PIECE
        If udtStyle.CollarStyle > 0 Then
            dpP0.X = 10
            dpP0.Y = 0
        Else
            Select Case udtStyleText.UStyle
                Case "Mantle 1"
                    dpP0.X = -10
                    dpP0.Y = -(gdFNeckLength * 5)
                Case "Cloak"
                    dpP0.X = 8
                    dpP0.Y = -10
                Case Else
                    dpP0.X = 8
                    dpP0.Y = 0
            End Select
        End If
        SeparatePieces(lyFacingFront, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the same binding as the plain version, but twice as long, then rotates it. It is
    ''' offset only for Mantle 2.
    ''' </summary>
    Sub BindingFacingWithTies()

        Dim dLength As Double
        Dim dHeight As Double

        gActiveCAD.SetLayer(-1, lyFacingFront)

        gActiveCAD.SetColor(-1, colFacingFront)

        GetExtensions(FExtension, 0)

        ' The extra factor of 2 doubles the plain binding. With necks 3+4 and an extension of 0.5
        ' the strip is 30 long.
        dLength = (gdFNeckLength + gdBNeckLength + FExtension) * 2 * 2
        dHeight = udtSetting.CollarWidth

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = dHeight
        dpP1.X = dLength
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dLength
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = dLength / 2
        dpP0.Y = dHeight + 0.25
        dpP1.X = dLength / 2
        dpP1.Y = -0.25
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyFacingFront, colFacingFront, True)
        End If

        dpP0.X = gdBNeckLength + 1
        dpP0.Y = udtSetting.CollarWidth - 0.5
        gsPieceName = "Neck Binding"
        DrawText(dpP0, lyFacingFront)

        dpP0.X = 0
        dpP0.Y = 0
        RotatePieces(lyFacingFront, dpP0, 90)
        ' Other styles are left in place at the rotated position.
        If udtStyleText.UStyle = "Mantle 2" Then
            dpP0.X = 25
            dpP0.Y = -(gdFNeckLength * 5)
            SeparatePieces(lyFacingFront, dpP0)
        End If

    End Sub

    ''' <summary>
    ''' Draws a neckline gather band standing along the y axis. It is a straight edge at x=0 with
    ''' two 45-degree ends, and a closing edge joins their far points, giving a trapezoid 2 wide.
    ''' </summary>
    Sub NecklineGatherBand()

        Dim dLength As Double
        Dim dHeight As Double

        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)

        ' Abs allows the front neck point to lie on either side of the origin. Its X is doubled
        ' for the full neckline and 3 is added, so an X of -4 gives a length of 11.
        dLength = System.Math.Abs(gdpFNeckPt.X * 2) + 3
        dHeight = 2

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = dLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dLength
        dpP1.X = dHeight
        dpP1.Y = dLength
        ' The top end is drawn 2 long at -45 degrees from the top of the straight edge, and the
        ' bottom end at +45 degrees, so the ends angle toward each other.
        LinePt(dpP0, dpP1, dHeight, DEG2RAD(-45), P1)
        AddLineBP(dpP0, P1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dHeight
        dpP1.Y = 0
        LinePt(dpP0, dpP1, dHeight, DEG2RAD(45), P0)
        AddLineBP(dpP0, P0)

        ' This edge is drawn after both ends so it runs between their computed end points.
        AddLineBP(P0, P1)

        dpP0.X = 0.5
        dpP0.Y = 2

        gsPieceName = "Pattern: Neckline Band"
        ' The text is turned 90 degrees to run along the vertical band.
        DrawTextToAngle(dpP0, DEG2RAD(90))

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyFacingBack, colFacingBack, False)
        End If

        dpP0.X = 3
        dpP0.Y = 0
        SeparatePieces(lyFacingBack, dpP0)

    End Sub

    ''' <summary>
    ''' Builds the same trapezoid band as the neckline band, on the front facing layer. Its length
    ''' comes from the front neck depth rather than the neck point.
    ''' </summary>
    Sub ShoulderGatherBand()

        Dim dLength As Double
        Dim dHeight As Double

        gActiveCAD.SetLayer(-1, lyFacingFront)
        gActiveCAD.SetColor(-1, colFacingFront)

        ' With a front neck depth of 1, the length is (2.75+1)*2+3 = 10.5.
        dLength = (2.75 + udtSetting.FNeckDepth) * 2 + 3
        dHeight = 2

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = dLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dLength
        dpP1.X = dHeight
        dpP1.Y = dLength
        LinePt(dpP0, dpP1, dHeight, DEG2RAD(-45), P1)
        AddLineBP(dpP0, P1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dHeight
        dpP1.Y = 0
        LinePt(dpP0, dpP1, dHeight, DEG2RAD(45), P0)
        AddLineBP(dpP0, P0)

        AddLineBP(P0, P1)

        dpP0.X = 0.5
        dpP0.Y = 2
        gsPieceName = "Pattern: Shoulder Band"
        DrawTextToAngle(dpP0, DEG2RAD(90))

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyFacingFront, colFacingFront, False)
        End If

        ' This band is offset 8 sideways, compared with 3 for the neckline band.
        dpP0.X = 8
        dpP0.Y = 0
        SeparatePieces(lyFacingFront, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a band collar and its standing piece for a side-button closure. The front half lies at
    ''' positive x. The negative-x side repeats the centre back, ending in another front line,
    ''' diamond and label. CbPoint and ShldNeckPt are local here, so they hide any module-level
    ''' points of the same name.
    ''' </summary>
    Sub BandCollarForSideButton()
        Dim CbPoint As Point2d
        Dim ShldNeckPt As Point2d

        Dim P2CbPoint As Point2d
        Dim P2CfPoint As Point2d
        Dim P2ShldPt As Point2d

        Dim P4CbPoint As Point2d
        Dim P4CfPoint As Point2d
        Dim P4ShldPt As Point2d

        gActiveCAD.SetLayer(-1, lyLCollar)
        gActiveCAD.SetColor(-1, colLCollar)

        ' These fixed values replace the shared extension globals for this piece.
        FExtension = 0.5
        BExtension = 0

        StandWidth = udtSetting.CollarBandWidth

        ' Both ends sit one full neckline out from x=0 and are raised by the band height. With a
        ' height of 0 they stay on the baseline, and the straight-line branches below are used.
        CbPoint.X = -(gdBNeckLength + gdFNeckLength)
        CbPoint.Y = udtSetting.CollarBandHeight

        CfNeckPt.X = gdBNeckLength + gdFNeckLength
        CfNeckPt.Y = udtSetting.CollarBandHeight

        'shoulder point
        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0

        'standing piece shoulder 
        P4CbPoint.X = -gdBNeckLength
        P4CbPoint.Y = 0

        ' The front and back style points are aimed at 67% of the full neckline along the
        ' baseline, one stand width from each end. The opposite signs on gdRAngle mirror the two
        ' sides.
        P0.X = (gdBNeckLength + gdFNeckLength) * 0.67
        P0.Y = 0
        Locate(CfNeckPt, P0, StandWidth, CfStylePt)
        LinePt(CfNeckPt, CfStylePt, StandWidth, -gdRAngle, CfStylePt)

        P0.X = -((gdBNeckLength + gdFNeckLength) * 0.67)
        P0.Y = 0
        Locate(CbPoint, P0, StandWidth, P2CbPoint)
        LinePt(CbPoint, P2CbPoint, StandWidth, gdRAngle, P2CbPoint)

        ' -----find standing piece front points
        dpP0.X = ShldNeckPt.X + 0.25
        dpP0.Y = ShldNeckPt.Y

        'shoulder point for main piece
        LocatePtArc(ShldNeckPt, dpP0, CfNeckPt, gdFNeckLength + gdSideButtonNeckLength, P2CfPoint)
        'shoulder point for standing piece
        LocatePtArc(ShldNeckPt, dpP0, CfNeckPt, gdFNeckLength + 0.25, P2ShldPt)
        LocatePtArc(CfNeckPt, P2ShldPt, P2CfPoint, gdSideButtonNeckLength, P2CfPoint)

        'standing piece neck points front 
        dpP0.X = gdBNeckLength
        dpP0.Y = StandWidth

        dpP1.X = gdBNeckLength + 0.25
        dpP1.Y = StandWidth

        ' The same construction is repeated on the stand's outer edge, which is one stand width
        ' up. The side-button length is reduced by 0.75 there.
        LocatePtArc(dpP0, dpP1, CfStylePt, gdFNeckLength + gdSideButtonNeckLength, P4CfPoint)

        'standing piece shoulder point front
        LocatePtArc(dpP0, dpP1, CfStylePt, gdFNeckLength + 0.25, P4ShldPt)
        LocatePtArc(CfStylePt, P4ShldPt, P4CfPoint, gdSideButtonNeckLength - 0.75, P4CfPoint)

        '---------------------------------------------------

        'gen purp sym marking on CB line of main band piece
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = StandWidth
        DrawCB(dpP0, dpP1)
        dpP0.X = 0.125
        dpP0.Y = StandWidth - 0.25
        DrawCBText(dpP0)

        'center back of the standing piece
        dpP0.X = 0
        dpP0.Y = 0
        AddLineBP(dpP0, ShldNeckPt)

        FilledRectangleMarking(ShldNeckPt)
        DrawCF(CfNeckPt, CfStylePt)
        DrawDiamondMarking(CfNeckPt)
        dpP0.X = CfNeckPt.X - 0.25
        dpP0.Y = StandWidth / 2
        DrawCFText(dpP0)

        'outside edge of Center standing piece
        dpP0.X = 0
        dpP0.Y = StandWidth
        dpP1.X = gdBNeckLength
        dpP1.Y = StandWidth
        AddLineBP(dpP0, dpP1)

        'outside edge of the main standing piece
        dpP0.X = gdBNeckLength
        dpP0.Y = StandWidth
        dpP1.X = gdBNeckLength + 0.25
        dpP1.Y = StandWidth

        ' A zero band height keeps the outer edge straight and measures it with LINELENGTH.
        ' Otherwise it is an arc measured with LENGTHOFARC. The back-side measurement below later
        ' replaces this value.
        If udtSetting.CollarBandHeight = 0 Then
            AddLineBP(dpP0, CfStylePt)
            dStyleLineLength = LINELENGTH(dpP0, CfStylePt)
        Else
            AddArcBP(dpP0, dpP1, CfStylePt)
            dStyleLineLength = LENGTHOFARC(dpP0, dpP1, CfStylePt)
            ' The curve from the front style point to the stand's side-button point is drawn only
            ' when the band has height.
            AddArcBP(CfStylePt, P4ShldPt, P4CfPoint)
        End If

        'cf extention
        Locate(CfNeckPt, CfStylePt, FExtension, P0)
        LinePt(CfNeckPt, P0, FExtension, -gdRAngle, P0)

        'Shoulder Line
        Locate(P2CfPoint, CfNeckPt, 0.25, P1)
        LinePt(P2CfPoint, P1, 0.25, -gdRAngle, P1)

        AddArcBP(P2CfPoint, P1, P4CfPoint)
        ' The neckline follows the same height rule as the outer edge: straight at zero height,
        ' otherwise an arc leaving the shoulder point 0.25 along x.
        If udtSetting.CollarBandHeight = 0 Then
            AddLineBP(ShldNeckPt, CfNeckPt)
        Else
            'neckline
            dpP0.X = ShldNeckPt.X + 0.25
            dpP0.Y = ShldNeckPt.Y
            AddArcBP(ShldNeckPt, dpP0, CfNeckPt)
        End If

        'Back neck
        AddArcBP(CfNeckPt, P2ShldPt, P2CfPoint)

        'Shoulder Line
        dpP0.X = 0
        ' The back half of the band is drawn leftward, from x=0 to minus the back neck length,
        ' along both the baseline and the stand width.
        dpP0.Y = 0
        dpP1.X = -gdBNeckLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Center Back of the back of the band collar

        dpP0.X = -gdBNeckLength
        dpP0.Y = 0

        FilledRectangleMarking(dpP0)
        dpP0.X = 0
        dpP0.Y = StandWidth
        dpP1.X = -gdBNeckLength
        dpP1.Y = StandWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = -gdBNeckLength
        dpP0.Y = StandWidth
        dpP1.X = -(gdBNeckLength + 0.25)
        dpP1.Y = StandWidth
        ' The negative-x outer edge follows the same zero-height rule, and its length becomes the
        ' final dStyleLineLength.
        If udtSetting.CollarBandHeight = 0 Then
            AddLineBP(dpP0, P2CbPoint)
            dStyleLineLength = LINELENGTH(dpP0, P2CbPoint)
        Else
            AddArcBP(dpP0, dpP1, P2CbPoint)
            dStyleLineLength = LENGTHOFARC(dpP0, dpP1, P2CbPoint)
        End If

        'main Shoulder Line
        Locate(CbPoint, P2CbPoint, FExtension, P0)
        LinePt(CbPoint, P0, FExtension, gdRAngle, P0)

        Locate(P0, CbPoint, 0.25, P1)
        LinePt(P0, P1, 0.25, -gdRAngle, P1)

        P1.X = P0.X
        P1.Y = P0.Y + 0.25
        AddArcBP(P0, P1, P2CbPoint)

        ' The neckline on this side is straight at zero height, or an arc passing through CbPoint
        ' otherwise.
        If udtSetting.CollarBandHeight = 0 Then
            AddLineBP(P4CbPoint, P0)
        Else
            'neckline
            AddArcBP(P4CbPoint, CbPoint, P0)
        End If

        DrawCF(CbPoint, P2CbPoint)
        DrawDiamondMarking(CbPoint)
        dpP0.X = CbPoint.X - 0.25
        dpP0.Y = StandWidth / 2
        DrawCFText(dpP0)

        ' Seams are built after both halves of the outline and all markings are drawn.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyLCollar, colLCollar, True)
        End If

        dpP0.X = 1
        dpP0.Y = StandWidth - 0.25
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        DrawText(dpP0, lyLCollar)

        ' The finished collar is offset 4 downward on its layer.
        dpP0.X = 0
        dpP0.Y = -4
        SeparatePieces(lyLCollar, dpP0)

    End Sub

End Module
