' Draws collar pattern pieces into the active CAD drawing, with one routine per collar style. Each
' routine switches to the collar layer and colour and derives the piece length from the back and
' front neck lengths and the shared udtSetting, udtStyle and udtMeas values. It then builds the
' outline from the shared scratch points dpP0, dpP1, P0 and P1, adds notches, grainlines and the
' piece label, and adds seam allowance when SeamAll is positive. The scratch points are reused
' between drawing calls, so each point is reset just before the call that reads it. Most routines
' set gsPieceName and, for BClosure 0, giBodySideXData just before DrawText.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module modCollars

    ''' <summary>
    ''' Draws a straight collar strip with a slanted front end and four darts dividing the top edge
    ''' into fifths. Length is back neck plus front neck plus 2. For necklines 3, 16 and 29 only
    ''' half the front neck is used. For example, back 3 and front 4 give 9, or 7 for those
    ''' necklines.
    ''' </summary>
    Friend Sub DartedCollar()

        'Date created    : 10/20/03

        Dim dLength As Double
        Dim dpLocTextPoint As Point2d

        dLength = 0#

        'Set layer and color defaults

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        '   Draw collar rectangle

        Select Case udtStyle.FNeckline
            Case 3, 16, 29
                dLength = gdBNeckLength + (gdFNeckLength / 2) + 2
            Case Else
                dLength = gdBNeckLength + gdFNeckLength + 2
        End Select

        ' Called with the single collar width here; GatheredCollar passes twice the width for its
        ' folded piece.
        DrawCollarCB(udtSetting.CollarWidth)

        'Up side line

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        ' Top edge along y = 0 from x = 0 to dLength; the darts are located along this same edge
        ' below.
        AddLineBP(dpP0, dpP1)

        'Down Slant

        dpP0.X = dLength
        dpP0.Y = 0
        dpP1.X = dLength + udtSetting.CollarSpread
        dpP1.Y = udtSetting.CollarWidth
        ' The front end leans outward by CollarSpread between the top edge and the lower edge at y
        ' = CollarWidth; with a spread of 0 the end is square.
        AddLineBP(dpP0, dpP1)

        'Draw diamond and plus marking at the top

        DrawDiamondMarking(dpP0)

        'default line
        dpP1.X = dLength + udtSetting.CollarSpread
        dpP1.Y = udtSetting.CollarWidth

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth
        ' The lower edge ends at the slant's end point, so the outline closes at the front.
        AddLineBP(dpP0, dpP1)

        'draw dart markings
        'calculate dart locations
        'divide the collar into 5 equal spaces
        'locate the 4 dart locations

        'DM

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        ' Asks Locate for the point 0.2 × dLength along the top edge, which is returned in P0.
        ' With dLength 9 the four darts fall at x = 1.8, 3.6, 5.4 and 7.2.
        Locate(dpP0, dpP1, dLength * 0.2, P0)

        dpLocTextPoint.X = P0.X
        ' The dart tip sits on the dart centre, 1/2 above the lower edge.
        dpLocTextPoint.Y = udtSetting.CollarWidth - (1 / 2)

        ' The legs start 1/4 either side of the centre, so each dart is 1/2 wide at the top edge
        ' and both legs meet at the same tip.
        dpP0.X = P0.X - (1 / 4)
        dpP0.Y = P0.Y
        dpP1.X = P0.X + (1 / 4)
        dpP1.Y = P0.Y

        DrawDartLeg(dpP0, dpLocTextPoint)
        DrawDartLeg(dpP1, dpLocTextPoint)

        'DM

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        ' Same steps as the first dart at 40% of the length; the blocks at 60% and 80% differ only
        ' in the fraction.
        Locate(dpP0, dpP1, dLength * 0.4, P0)

        dpLocTextPoint.X = P0.X
        dpLocTextPoint.Y = udtSetting.CollarWidth - (1 / 2)

        dpP0.X = P0.X - (1 / 4)
        dpP0.Y = P0.Y
        dpP1.X = P0.X + (1 / 4)
        dpP1.Y = P0.Y

        DrawDartLeg(dpP0, dpLocTextPoint)
        DrawDartLeg(dpP1, dpLocTextPoint)

        'DM

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        Locate(dpP0, dpP1, dLength * 0.6, P0)

        dpLocTextPoint.X = P0.X
        dpLocTextPoint.Y = udtSetting.CollarWidth - (1 / 2)

        dpP0.X = P0.X - (1 / 4)
        dpP0.Y = P0.Y
        dpP1.X = P0.X + (1 / 4)
        dpP1.Y = P0.Y

        DrawDartLeg(dpP0, dpLocTextPoint)
        DrawDartLeg(dpP1, dpLocTextPoint)

        'DM

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        Locate(dpP0, dpP1, dLength * 0.8, P0)

        dpLocTextPoint.X = P0.X
        dpLocTextPoint.Y = udtSetting.CollarWidth - (1 / 2)

        dpP0.X = P0.X - (1 / 4)
        dpP0.Y = P0.Y
        dpP1.X = P0.X + (1 / 4)
        dpP1.Y = P0.Y

        DrawDartLeg(dpP0, dpLocTextPoint)
        DrawDartLeg(dpP1, dpLocTextPoint)

        'filled marking
        dpP0.X = gdBNeckLength + 0.5
        dpP0.Y = 0
        FilledRectangleMarking(dpP0)

        'text
        dpP0.X = 2
        dpP0.Y = udtSetting.CollarWidth / 2

        'determine piecename
        gsPieceName = udtStyleText.CollarStyle & " Collar"

        ' giBodySideXData is set before DrawText so the label is drawn with it.
        If udtStyle.BClosure = 0 Then
            giBodySideXData = 209
        End If

        DrawText(dpP0, lyUCollar)

        ' The third argument to AddSeams is True here, as in the other routines that call
        ' DrawCollarCB, and False in the rest.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, True)
        End If

    End Sub

    Friend Sub PleatedCollar()

        'Date created    : 10/20/03

        Dim dLength As Double
        Dim dpLocTextPoint As Point2d

        dLength = 0#

        'Set layer and color defaults

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        '   Draw collar rectangle

        Select Case udtStyle.FNeckline
            Case 3, 16, 29
                ' For necklines 3, 16 and 29 only half the front neck counts, as in DartedCollar.
                dLength = gdBNeckLength + (gdFNeckLength / 2) + 2
            Case Else
                dLength = gdBNeckLength + gdFNeckLength + 2
        End Select

        DrawCollarCB(udtSetting.CollarWidth)

        'Up side line

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Down Slant

        dpP0.X = dLength
        dpP0.Y = 0
        dpP1.X = dLength + udtSetting.CollarSpread
        dpP1.Y = udtSetting.CollarWidth
        AddLineBP(dpP0, dpP1)

        'Draw diamond and plus marking at the top

        DrawDiamondMarking(dpP0)

        'default line
        dpP1.X = dLength + udtSetting.CollarSpread
        dpP1.Y = udtSetting.CollarWidth

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth
        AddLineBP(dpP0, dpP1)

        'draw dart markings
        'calculate dart locations
        'divide the collar into 5 equal spaces
        'locate the 4 dart locations

        'M

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        Locate(dpP0, dpP1, dLength * 0.2, P0)

        ' Each end point takes its leg's own x, so the leg runs straight down from the top edge to
        ' half the collar width. With a centre at 1.8 and width 3, the legs run from (1.55, 0) to
        ' (1.55, 1.5) and from (2.05, 0) to (2.05, 1.5).
        dpLocTextPoint.X = P0.X - (1 / 4)
        dpLocTextPoint.Y = udtSetting.CollarWidth / 2
        dpP0.X = P0.X - (1 / 4)
        dpP0.Y = P0.Y
        DrawDartLeg(dpP0, dpLocTextPoint)

        dpLocTextPoint.X = P0.X + (1 / 4)
        dpLocTextPoint.Y = udtSetting.CollarWidth / 2
        dpP1.X = P0.X + (1 / 4)
        dpP1.Y = P0.Y
        DrawDartLeg(dpP1, dpLocTextPoint)

        'DM

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        Locate(dpP0, dpP1, dLength * 0.4, P0)

        dpLocTextPoint.X = P0.X - (1 / 4)
        dpLocTextPoint.Y = udtSetting.CollarWidth / 2
        dpP0.X = P0.X - (1 / 4)
        dpP0.Y = P0.Y
        DrawDartLeg(dpP0, dpLocTextPoint)

        dpLocTextPoint.X = P0.X + (1 / 4)
        dpLocTextPoint.Y = udtSetting.CollarWidth / 2
        dpP1.X = P0.X + (1 / 4)
        dpP1.Y = P0.Y
        DrawDartLeg(dpP1, dpLocTextPoint)

        'DM

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        Locate(dpP0, dpP1, dLength * 0.6, P0)

        dpLocTextPoint.X = P0.X - (1 / 4)
        dpLocTextPoint.Y = udtSetting.CollarWidth / 2
        dpP0.X = P0.X - (1 / 4)
        dpP0.Y = P0.Y
        DrawDartLeg(dpP0, dpLocTextPoint)

        dpLocTextPoint.X = P0.X + (1 / 4)
        dpLocTextPoint.Y = udtSetting.CollarWidth / 2
        dpP1.X = P0.X + (1 / 4)
        dpP1.Y = P0.Y
        DrawDartLeg(dpP1, dpLocTextPoint)

        'DM

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        Locate(dpP0, dpP1, dLength * 0.8, P0)

        dpLocTextPoint.X = P0.X - (1 / 4)
        dpLocTextPoint.Y = udtSetting.CollarWidth / 2
        dpP0.X = P0.X - (1 / 4)
        dpP0.Y = P0.Y
        DrawDartLeg(dpP0, dpLocTextPoint)

        dpLocTextPoint.X = P0.X + (1 / 4)
        dpLocTextPoint.Y = udtSetting.CollarWidth / 2
        dpP1.X = P0.X + (1 / 4)
        dpP1.Y = P0.Y
        DrawDartLeg(dpP1, dpLocTextPoint)

        'filled marking
        dpP0.X = gdBNeckLength + 0.5
        dpP0.Y = 0
        FilledRectangleMarking(dpP0)

        'text
        dpP0.X = 2
        dpP0.Y = udtSetting.CollarWidth / 2

        'determine piecename
        gsPieceName = udtStyleText.CollarStyle & " Collar"

        If udtStyle.BClosure = 0 Then
            giBodySideXData = 209
        End If

        DrawText(dpP0, lyUCollar)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, True)
        End If

    End Sub

    ''' <summary>
    ''' Draws a tie collar cut as one folded piece twice the collar width tall. A 2.25-wide tail
    ''' extends to the left of x = 0. The front end at x = dLength is a centre-front fold line. A
    ''' bias marking runs along the fold at y = CollarWidth.
    ''' </summary>
    Friend Sub WrappedTieCollar()

        'Date created    : 10/20/03

        Dim dLength As Double
        Dim dWidth As Double

        'Set layer and color defaults

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        dLength = gdBNeckLength + gdFNeckLength

        ' (1.125 / 2) × 4 = 2.25, the length of the tail to the left of x = 0.
        dWidth = (1.125 / 2) * 4

        'left line
        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth * 2
        dpP1.X = (-(dWidth))
        dpP1.Y = udtSetting.CollarWidth * 2
        AddLineBP(dpP0, dpP1)

        'left vertical line
        dpP0.X = (-(dWidth))
        dpP0.Y = 0
        dpP1.X = (-(dWidth))
        dpP1.Y = udtSetting.CollarWidth * 2
        AddLineBP(dpP0, dpP1)

        'top line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = (-(dWidth))
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'draw diamond and plus marking at the top
        dpP0.X = 0
        dpP0.Y = 0

        'draw diamond and plus marking at the top
        dpP1.X = 0
        dpP1.Y = udtSetting.CollarWidth * 2

        'bias diamond markings on left hand side
        DrawDiamondMarking(dpP0)
        ' Diamonds mark both corners of the tail where it joins the neck edge, at y = 0 and y = 2
        ' × CollarWidth.
        DrawDiamondMarking(dpP1)

        'draw opening to top of collar's back neckline

        Select Case udtStyle.UClosure
            ' For these UClosure values the pair of notches sits at the front neck length. For all
            ' other values it sits at the back neck length. The arrow text is the same in both
            ' branches.
            Case 0, 2, 3, 4, 5, 6, 8
                'filled marking
                dpP0.X = gdFNeckLength
                dpP0.Y = 0
                dpP1.X = gdFNeckLength
                dpP1.Y = udtSetting.CollarWidth * 2
                FilledRectangleMarking(dpP0)
                FilledRectangleMarking(dpP1)

                dpP0.X = (1 / 16) * 2
                ' The width label sits 1/8 in from the left and 1/4 above the fold line.
                dpP0.Y = udtSetting.CollarWidth - 0.25

                DrawCollarWidthTextArrowCW(dpP0)

                dpP0.X = dLength - (1 / 16) * 2
                dpP0.Y = 1
                DrawText2ArrowCW(dpP0)

            Case Else
                'filled marking
                dpP0.X = gdBNeckLength
                dpP0.Y = 0
                dpP1.X = gdBNeckLength
                dpP1.Y = udtSetting.CollarWidth * 2
                FilledRectangleMarking(dpP0)
                FilledRectangleMarking(dpP1)

                dpP0.X = (1 / 16) * 2
                dpP0.Y = udtSetting.CollarWidth - 0.25

                DrawCollarWidthTextArrowCW(dpP0)

                dpP0.X = dLength - (1 / 16) * 2
                dpP0.Y = 1
                DrawText2ArrowCW(dpP0)

        End Select

        'Draw center front line

        'top neck
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'center front line
        dpP0.X = dLength
        ' The centre-front line runs SeamAll beyond both long edges, so it still crosses the piece
        ' after seams are added.
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = dLength
        dpP1.Y = udtSetting.CollarWidth * 2 + udtSetting.SeamAll
        DrawCF(dpP0, dpP1)

        'Set mirror line XData
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        'Draw place on fold
        dpP0.X = dLength
        dpP0.Y = udtSetting.CollarWidth
        ' The place-on-fold text sits at the fold height on the centre-front line and is rotated
        ' by gdRAngle.
        DrawPlaceOnFoldText(dpP0, gdRAngle)

        'bottom under collar
        dpP1.X = dLength
        dpP1.Y = udtSetting.CollarWidth * 2
        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth * 2
        AddLineBP(dpP0, dpP1)

        'catenary
        dpP1.X = dLength
        dpP1.Y = udtSetting.CollarWidth

        ' The markings run the full length, from the tail end at -2.25 to the centre front along
        ' the fold.
        dpP0.X = (-(dWidth))
        dpP0.Y = udtSetting.CollarWidth

        DrawMarkings(dpP0, dpP1)

        'draw back centerline grainline
        dpP0.X = gdBNeckLength
        ' The grainline is inset 0.5 from both long edges at the back neck position.
        dpP0.Y = 0.5
        dpP1.X = gdBNeckLength
        dpP1.Y = (udtSetting.CollarWidth * 2) - 0.5
        DrawGrainline(dpP0, dpP1)

        'text
        dpP0.X = (1 / 16) * 2
        dpP0.Y = udtSetting.CollarWidth
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        DrawText(dpP0, lyUCollar)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, False)
        End If

    End Sub

    ''' <summary>
    ''' Draws a draped collar from the front neck point toward a centre-front point lowered by the
    ''' bust adjustment. Two lines run from the neck point and from a point further along that line
    ''' out to x = 25.
    ''' </summary>
    Friend Sub TriangleDrapeCollar()

        'Date created    : 04/20/05

        Dim dLength As Double
        Dim dStand As Double
        Dim dBust As Double

        'Set layer and color defaults

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        'Bust adjustment

        BustCupAdjustment(dBust)

        'find CF point
        dpP0.X = 0
        ' The centre-front y is Cf minus the front neck depth plus twice the bust value. For
        ' example, Cf 14, depth 3 and a bust value of 0.25 give 11.5.
        dLength = udtMeas.Cf - udtSetting.FNeckDepth + (dBust * 2)
        dpP0.Y = dLength

        'find cf neck bust
        Locate(gdpFNeckPt, dpP0, gdFNeckLength + gdFinCFLength, P0)
        dStand = (-(udtSetting.FinLength))
        AddLineBP(P0, gdpFNeckPt)

        Locate(gdpFNeckPt, dpP0, gdFNeckLength, P1)
        FilledRectangleMarking(P1)

        'draw line to cf
        dpP0.X = 25
        dpP0.Y = gdpFNeckPt.Y
        AddLineBP(gdpFNeckPt, dpP0)

        dpP0.X = 25
        dpP0.Y = gdpFNeckPt.Y
        AddLineBP(P0, dpP0)

        ' The horizontal grainline runs from x = 5 to 20, 3 below the neck point.
        dpP0.X = 5
        dpP0.Y = gdpFNeckPt.Y - 3
        dpP1.X = 20
        dpP1.Y = gdpFNeckPt.Y - 3
        DrawGrainline(dpP0, dpP1)

        'text
        dpP0.X = 2
        dpP0.Y = dLength
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        DrawText(dpP0, lyUCollar)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, False)
        End If

    End Sub

    ''' <summary>
    ''' Draws a small mock flat collar at the front neck. It uses an arc through the neck point and
    ''' a lower arc that starts 1/2 along the shoulder line. The top is set at Cf + 1/2 plus twice
    ''' the bust value.
    ''' </summary>
    Friend Sub MockFlatCollar()

        'Date created    : 8/2/12
        'Revised         : 8/5/14

        Dim dLength As Double
        Dim dBust As Double

        'Set layer and color defaults

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        'GetBustAdjustment

        BustCupAdjustment(dBust)

        dLength = udtMeas.Cf + (1 / 2) + (dBust * 2)

        'find top line

        dpP0.X = (2 / 2) - (2 / 2)
        dpP0.Y = dLength

        dpP1.X = (2 / 2) - (1 / 2)
        dpP1.Y = dLength

        AddArcBP(dpP0, dpP1, gdpFNeckPt)
        Call gActiveCAD.Last(glEHandle0)
        ' Last captures the arc just drawn, and that arc is tagged for 3 copies.
        SetNumCopiesXData(glEHandle0, 3)

        'down to 1/2"

        Locate(gdpFShldPt, gdpFNeckPt, 1 / 2, P0)
        AddLineBP(gdpFNeckPt, P0)

        'draw arc to 1/2" under the collar point

        dpP0.X = 0
        dpP0.Y = dLength
        ' (1/2) - 1 = -1/2 and 2 - (3/4 + 1/4) = 1, so this line runs from (0, dLength) to (-1/2,
        ' dLength - 1).
        dpP1.X = (1 / 2) - 1
        dpP1.Y = dLength - (2 - ((3 / 4) + (1 / 4)))
        AddLineBP(dpP0, dpP1)

        ' 1 - 3/4 = 1/4, so the lower arc uses P0, (1/4, dLength - 2) and (-1/2, dLength - 2).
        dpP1.X = 1 - 3 / 4
        dpP1.Y = dLength - 2
        dpP0.X = (1 / 2) - 1
        dpP0.Y = dLength - 2

        AddArcBP(P0, dpP1, dpP0)

        ' The grainline is vertical at x = 1.5, from dLength - 1/4 down to dLength - 1.25.
        dpP0.X = 2 - 1 / 2
        dpP0.Y = dLength - (1 / 4)
        dpP1.X = 2 - 1 / 2
        dpP1.Y = dLength - (2 - ((1 / 4) + (1 / 2)))
        DrawGrainline(dpP0, dpP1)

        'text
        dpP0.X = (3 / 2) - 6 / 2
        dpP0.Y = dLength - (1 / 2)
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        DrawText(dpP0, lyUCollar)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, False)
        End If

    End Sub

    ''' <summary>
    ''' Draws a straight gathered collar 2.5 times the neck length and twice the collar width tall.
    ''' It carries a centre-front label and both a straight and a 45° bias grainline at the back
    ''' neck position.
    ''' </summary>
    Friend Sub GatheredCollar()

        'Date created    : 9/22/03

        Dim dLength As Double

        'Set layer and color defaults

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        Select Case udtStyle.FNeckline
            Case 3, 16, 29
                ' For necklines 3, 16 and 29 only half the front neck counts. Back 3 and front 4
                ' give 5 here, or 7 otherwise, before the 2.5 gathering factor.
                dLength = gdBNeckLength + (gdFNeckLength / 2)
            Case Else
                dLength = gdBNeckLength + gdFNeckLength
        End Select

        ' The length is scaled for gathering; 7 becomes 17.5.
        dLength = dLength * 2.5

        DrawCollarCB(udtSetting.CollarWidth * 2.0#)

        'left line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'left vertical line
        dpP0.X = dLength
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = udtSetting.CollarWidth * 2
        AddLineBP(dpP0, dpP1)

        'draw diamond and plus marking at the top
        DrawDiamondMarking(dpP0)

        ' The centre-front label sits on the front end, 3/4 below the top edge.
        dpP0.X = dLength
        dpP0.Y = 3 / 4
        DrawCFText(dpP0)

        'top neck
        dpP1.X = dLength
        dpP1.Y = udtSetting.CollarWidth * 2
        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth * 2
        AddLineBP(dpP0, dpP1)

        'draw back centerline grainline
        dpP0.X = gdBNeckLength
        dpP0.Y = 0.5
        dpP1.X = gdBNeckLength
        dpP1.Y = udtSetting.CollarWidth * 2 - 0.5
        DrawGrainline(dpP0, dpP1)

        'draw 45 center back grainline
        dpP0.X = gdBNeckLength
        dpP0.Y = 0.5
        dpP1.X = gdBNeckLength
        dpP1.Y = udtSetting.CollarWidth * 2 - 0.5
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        'text
        dpP0.X = gdBNeckLength + 3
        dpP0.Y = udtSetting.CollarWidth - 1
        gsPieceName = udtStyleText.CollarStyle & " Collar"

        If udtStyle.BClosure = 0 Then
            giBodySideXData = 209
        End If

        DrawText(dpP0, lyUCollar)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, True)
        End If

    End Sub

    ''' <summary>
    ''' Draws a stand-and-fall collar. The fall is above y = 0 and the stand below, each CollarWidth
    ''' tall. The front extension comes from the closure style and the button width. FExtension and
    ''' StandWidth are module-level values set here.
    ''' </summary>
    Friend Sub StandFallCollar()

        'Date created    : 08/26/03

        Dim dLength As Double
        Dim dLA As Double
        Dim dExt As Double

        ' dLA becomes 1/4 below a 3/4 button width and 1/2 from 3/4 up.
        dLA = 0

        If udtSetting.ButtonWidth < 3 / 4 Then
            dLA = 1 / 4
        End If

        If udtSetting.ButtonWidth >= 3 / 4 Then
            dLA = 1 / 2
        End If

        'Set layer and color defaults

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        'Set FExtension

        Select Case udtStyle.UClosure
            ' For UClosure 3, 5 and 8 the extension is half the button width plus dLA; a button
            ' width of 1 gives 0.5 + 0.5 = 1. UClosure 4 adds BustPoint - 1 to that. Any other
            ' value gives no extension.
            Case 3, 5, 8
                FExtension = (udtSetting.ButtonWidth / 2) + dLA
            Case 4
                FExtension = udtMeas.BustPoint - 1 + ((udtSetting.ButtonWidth / 2) + dLA)
            Case Else
                FExtension = 0
        End Select

        Select Case udtStyle.FNeckline
            Case 3, 16, 29
                ' For necklines 3, 16 and 29 only half the front neck is used and no extension is
                ' added, so dExt stays 0.
                dLength = gdBNeckLength + (gdFNeckLength / 2)

            Case Else
                dLength = gdBNeckLength + gdFNeckLength + FExtension
                dExt = FExtension

        End Select

        StandWidth = udtSetting.CollarWidth

        DrawCollarCB(udtSetting.CollarWidth)

        'Horzontal line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength - 1 / 2
        dpP1.Y = 0

        'draw catenary marking on the horizontal line
        DrawMarkings(dpP0, dpP1)

        'Diagonal

        dpP0.X = dLength - 1 / 2
        dpP0.Y = 0
        dpP1.X = dLength + udtSetting.CollarSpread
        dpP1.Y = udtSetting.CollarWidth

        AddLineBP(dpP0, dpP1)

        dpP1.X = dLength + udtSetting.CollarSpread
        dpP1.Y = udtSetting.CollarWidth

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth

        AddLineBP(dpP0, dpP1)

        'Bottom line
        dpP0.X = 0
        dpP0.Y = -StandWidth

        dpP1.X = dLength
        dpP1.Y = -StandWidth

        ' The stand's lower edge runs the full dLength. The next line climbs back to (dLength -
        ' 1/2, 0), so the stand's front end leans in by 1/2.
        AddLineBP(dpP0, dpP1)

        dpP0.X = dLength
        dpP0.Y = -StandWidth

        dpP1.X = dLength - 1 / 2
        dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        'Draw dart markings
        'Dart leg locations
        'Locations are at the Neckbase and CB Neck

        dpP0.X = dLength - dExt
        dpP0.Y = -StandWidth

        DrawDiamondMarking(dpP0)

        'M

        dpP0.X = gdBNeckLength
        dpP0.Y = -StandWidth

        ' The notch marks the back neck length on the stand's lower edge.
        FilledRectangleMarking(dpP0)

        ' Seams are added before the label here, unlike the other routines.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, True)
        End If

        dpP0.X = 1
        dpP0.Y = -1

        gsPieceName = udtStyleText.CollarStyle & " Collar"

        If udtStyle.BClosure = 0 Then
            giBodySideXData = 209
        End If

        DrawText(dpP0, lyUCollar)

    End Sub

    ''' <summary>
    ''' Draws a ribbing band for the whole neck opening as one folded strip twice the collar width
    ''' tall. The fold is shown by markings at mid-height. Diamonds mark the midpoint, and notch
    ''' pairs are placed symmetrically about it.
    ''' </summary>
    Friend Sub RibbingCollar()

        'Date created    : 10/20/02

        Dim dLength As Double

        dLength = 0#

        'Set layer and color defaults

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        ' Twice the back and front neck lengths less 1; back 3 and front 4 give 13.
        dLength = gdBNeckLength * 2 + gdFNeckLength * 2 - 1

        'neckline
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtSetting.CollarWidth * 2
        AddLineBP(dpP0, dpP1)

        ' Last captures the left end line just drawn so it can be flagged not to be copied.
        Call gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = dLength
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = udtSetting.CollarWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP1.X = dLength
        dpP1.Y = udtSetting.CollarWidth * 2
        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP1.X = dLength
        dpP1.Y = udtSetting.CollarWidth

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth

        DrawMarkings(dpP0, dpP1)

        ' Diamonds mark the midpoint of both long edges; with dLength 13 this is x = 6.5.
        dpP0.X = dLength / 2
        dpP0.Y = 0
        dpP1.X = dLength / 2
        dpP1.Y = udtSetting.CollarWidth * 2

        DrawDiamondMarking(dpP0)
        DrawDiamondMarking(dpP1)

        'DF

        dpP0.X = gdBNeckLength - 0.5
        dpP0.Y = 0
        dpP1.X = gdBNeckLength - 0.5
        dpP1.Y = udtSetting.CollarWidth * 2

        FilledRectangleMarking(dpP0)
        FilledRectangleMarking(dpP1)

        'DF

        dpP0.X = gdBNeckLength - 0.5 + (gdFNeckLength * 2)
        dpP0.Y = 0
        dpP1.X = gdBNeckLength - 0.5 + (gdFNeckLength * 2)
        dpP1.Y = udtSetting.CollarWidth * 2

        FilledRectangleMarking(dpP0)
        FilledRectangleMarking(dpP1)

        'draw 45 center back grainline
        dpP0.X = gdBNeckLength
        dpP0.Y = 0.5
        dpP1.X = gdBNeckLength
        dpP1.Y = udtSetting.CollarWidth * 2 - 0.5

        ' Only the 45° bias grainline is drawn for this piece.
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        'text
        dpP0.X = gdBNeckLength + 3
        dpP0.Y = udtSetting.CollarWidth
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        DrawText(dpP0, lyUCollar)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, False)
        End If

    End Sub

    ''' <summary>
    ''' Draws a diamond-shaped inset centred on the centre-front height Cf. Its left and right
    ''' points are twice the neck point's x away, and its upper and lower points are the front neck
    ''' depth above and below Cf. The centre-front line across it is labelled as the fold line.
    ''' </summary>
    Friend Sub InsetCowlCollar()

        'Date created    : 05/16/08

        Dim dNeckDepth As Double
        Dim dHalfLength As Double
        Dim dBust As Double

        'Set layer and color defaults

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        'GetBustAdjustment

        BustCupAdjustment(dBust)

        'Draw CF guide line
        dNeckDepth = udtMeas.Cf - udtSetting.FNeckDepth

        ' Math.Abs keeps the half length positive whichever side the neck point lies on. A neck
        ' point at x = -3.5 gives 7.
        dHalfLength = Math.Abs(gdpFNeckPt.X * 2)
        dpP0.X = dHalfLength
        dpP0.Y = udtMeas.Cf
        dpP1.X = -(dHalfLength)
        dpP1.Y = udtMeas.Cf
        DrawCF(dpP0, dpP1)

        'Set direction
        bReturnVal = gActiveCAD.Last(glEHandle0)
        ' Last captures the centre-front line just drawn so it can be flagged not to be copied.
        SetDoNotCopyXData(glEHandle0)

        'draw to bust point
        dpP0.X = dHalfLength
        dpP0.Y = udtMeas.Cf
        dpP1.X = 0
        dpP1.Y = (udtMeas.Cf - udtSetting.FNeckDepth)
        ' This line and the next join the outer points to (0, Cf - FNeckDepth). The following pair
        ' join them to (0, Cf + FNeckDepth), closing the diamond.
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dNeckDepth
        dpP1.X = -(dHalfLength)
        dpP1.Y = udtMeas.Cf
        AddLineBP(dpP0, dpP1)

        'Draw from the cf at the center line
        dpP0.X = dHalfLength
        dpP0.Y = udtMeas.Cf
        dpP1.X = 0
        dpP1.Y = (udtMeas.Cf + udtSetting.FNeckDepth)
        AddLineBP(dpP0, dpP1)

        'Draw from center neckpoint to the bust
        dpP0.X = 0
        dpP0.Y = (udtMeas.Cf + udtSetting.FNeckDepth)
        dpP1.X = -(dHalfLength)
        dpP1.Y = udtMeas.Cf
        AddLineBP(dpP0, dpP1)

        dpP0.X = -1
        dpP0.Y = udtMeas.Cf - 1
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        ' The collar name is drawn first because gsPieceName is then replaced with "Foldline" for
        ' the fold label drawn at angle 0.
        DrawText(dpP0, lyUCollar)

        'Draw text label foldline
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf - (1 / 4)
        gsPieceName = "Foldline"
        DrawTextToAngle(dpP0, 0)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, False)
        End If

    End Sub

End Module
