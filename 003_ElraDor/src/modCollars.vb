' Drafts collar pattern pieces (binding, convertible, shirt, dress shirt, stand and mandarin) into
' the active CAD drawing, using neck lengths and style and setting values held in shared globals.
' Each routine places centre back at X = 0 with the neck edge starting along Y = 0, and works out
' a neck length along X from gdBNeckLength and gdFNeckLength. It then draws the outline with
' AddLineBP and AddArcBP, adds markings, seam allowance when SeamAll > 0, and a piece-name label.
' The module-level points and lengths are shared scratch state that each routine overwrites. The
' one value carried between routines is dStyleLineLength, which CollarStand sets and the
' convertible, shirt and dress shirt collars read, so a stand drawn first lets those collars fit
' their neck edge to it.
Partial Module modCollars
    Dim dpP0, dpP1, dpP2 As Point2d
    Dim bReturnVal As Boolean = False
    Dim dExtension As Double = 0.0
    Dim StandWidth As Double = 0.0
    Dim BackNeck As Double = 0.0
    Dim CbStylePt, CbNeckPt, CfNeckPt, CfStylePt As Point2d
    Dim ShldNeckPt, ShldStylePt As Point2d
    Dim Depth, Ff, Cb, Fb As Double
    ''' <summary>
    ''' Stays 0 until CollarStand stores the length of its top edge here. A value of 0 tells the
    ''' other collar routines to skip fitting their neck edge to the stand.
    ''' </summary>
    Dim dStyleLineLength As Double = 0.0
    Dim LegLength As Double = 0.0
    Dim dAngle As Double = 0.0
    Dim P0, P1, P2, P3, P4, P5 As Point2d
    Dim FAngle, BAngle, OverlapAngle As Double
    Dim YOffset As Double = 0.0

    ''' <summary>
    ''' FExtension and BExtension are the front and back closure extensions, filled either by
    ''' GetExtensions or from the button width in each routine.
    ''' </summary>
    Dim FShldNeck, BShldNeck As Point2d
    Dim FExtension, BExtension As Double

    Friend Sub BindingCollar()
        Dim dLength, Width As Double

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        GetExtensions(FExtension, BExtension)
        ' Example with front neck 4, back neck 3 and no extensions: a one-shoulder style gives 7,
        ' two closures give 7 + 0 + 0 - 1 = 6, and otherwise (7) * 2 - 1 = 13.
        Select Case udtStyleText.UStyle
            Case "Kaftan One Shoulder", "Sari Blouse One Shoulder"
                dLength = gdFNeckLength + gdBNeckLength
            Case Else
                If udtStyle.UClosure > 0 And udtStyle.BClosure > 0 Then
                    dLength = gdFNeckLength + gdBNeckLength + FExtension + BExtension - 1.0
                Else
                    dLength = (gdFNeckLength + gdBNeckLength + (FExtension + BExtension)) * 2.0 - 1.0
                End If
        End Select


        ' The binding is a plain rectangle from (0, 0) to (dLength, Width), drawn one edge at a
        ' time.
        Width = udtSetting.CollarWidth

        'Draw Collar
        'Left Edge
        dpP0.X = 0.0
        dpP0.Y = 0.0
        dpP1.X = 0.0
        dpP1.Y = Width
        AddLineBP(dpP0, dpP1)
        ' Only the handle of the left edge is captured here, so SetDoNotCopyXData applies to that
        ' one line and not to the other three edges.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        'Top Edge
        dpP0.X = 0.0
        dpP0.Y = Width
        dpP1.X = dLength
        dpP1.Y = Width
        AddLineBP(dpP0, dpP1)

        'Bottom Edge
        dpP0.X = 0.0
        dpP0.Y = 0.0
        dpP1.X = dLength
        dpP1.Y = 0.0
        AddLineBP(dpP0, dpP1)

        'Right Edge
        dpP0.X = dLength
        dpP0.Y = 0.0
        dpP1.X = dLength
        dpP1.Y = Width
        AddLineBP(dpP0, dpP1)

        ' Markings run along the horizontal centre line at half the width.
        dpP0.X = 0.0
        dpP0.Y = Width / 2.0
        dpP1.X = dLength
        dpP1.Y = Width / 2.0
        DrawMarkings(dpP0, dpP1)
        ' The bias grainline crosses the strip at X = back neck length and is drawn at -gd45Angle.
        dpP0.X = gdBNeckLength
        dpP0.Y = 0.0
        dpP1.X = gdBNeckLength
        dpP1.Y = Width

        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyUCollar, colUCollar, True)

        dpP0.X = gdBNeckLength + 1.0
        dpP0.Y = udtSetting.CollarWidth - 0.5

        gsPieceName = udtStyleText.CollarStyle & " Collar"
        ' Unlike the other routines, this one sets the XData value 209 whatever the back closure
        ' is.
        giBodySideXData = 209
        DrawText(dpP0, lyUCollar)

    End Sub

    Friend Sub ConvertibleCollar()

        Dim dLength As Double = 0.0
        Dim CfFoldPt As Point2d

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        ' Closure 8 example: ButtonWidth 0.5 gives 0.25 + 0.25 = 0.5, and ButtonWidth 1.0 gives
        ' 0.5 + 0.5 = 1.0. dExtension is module-level, so it keeps its last value between calls.
        Select Case udtStyle.UClosure
            Case 5
                GetExtensions(FExtension, BExtension)

            Case 8
                If udtSetting.ButtonWidth < 0.75 Then dExtension = 0.25
                If udtSetting.ButtonWidth >= 0.75 Then dExtension = 0.5
                FExtension = udtSetting.ButtonWidth / 2 + dExtension
            Case Else
                FExtension = 0.0
        End Select

        ' With a collar band, no front extension is added to the collar itself.
        If udtStyle.CollarBand Then FExtension = 0.0

        ' Necklines 3, 16 and 29 use half the front neck length. Example: back 3 and front 4 give
        ' 5 instead of 7.
        Select Case udtStyle.FNeckline
            Case 3, 16, 29
                dLength = gdBNeckLength + gdFNeckLength / 2.0
            Case Else
                dLength = gdBNeckLength + gdFNeckLength
        End Select
        DrawCollarCB(udtSetting.CollarWidth)

        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0.0

        dpP0.X = 0.0
        dpP0.Y = 0.0
        AddLineBP(dpP0, ShldNeckPt)

        ' The centre-front neck point is raised 0.5 above the baseline, and the fold point sits a
        ' further FExtension to its right.
        CfNeckPt.X = dLength
        CfNeckPt.Y = 0.5

        CfFoldPt.X = dLength + FExtension
        CfFoldPt.Y = 0.5

        ' dpP1, 0.25 past the shoulder on the baseline, is the middle point that shapes the neck
        ' arc running from the shoulder to the fold point.
        dpP1.X = gdBNeckLength + 0.25
        dpP1.Y = 0.0
        ' When a band is used and a stand has already been drawn, the fold point is moved along
        ' this arc to the stand's top-edge length so the two seams match.
        If udtStyle.CollarBand And dStyleLineLength > 0.0 Then
            LocatePtArc(ShldNeckPt, dpP1, CfFoldPt, dStyleLineLength, CfFoldPt)
        End If
        AddArcBP(ShldNeckPt, dpP1, CfFoldPt)

        ' With an extension, the neck point is found on the arc at dLength, which leaves the
        ' extension between it and the fold point.
        If FExtension > 0.0 Then LocatePtArc(ShldNeckPt, dpP1, CfFoldPt, dLength, CfNeckPt)
        dpP0.X = 0.0
        dpP0.Y = 0.0
        Locate(CfNeckPt, dpP0, udtSetting.SeamAll, P0)


        ' Collar tip example: spread 1, point 0.5 and width 3 put the tip at X = dLength + 0.5, Y
        ' = 3.25.
        dpP1.X = dLength + udtSetting.CollarSpread / 2.0
        dpP1.Y = udtSetting.CollarWidth + udtSetting.CollarPoint / 2.0
        AddLineBP(CfFoldPt, dpP1)

        Select Case udtStyle.CollarStyleLine
            Case 1
                dpP0.X = gdBNeckLength
                dpP0.Y = udtSetting.CollarWidth
                dpP1.X = 0.0
                dpP1.Y = udtSetting.CollarWidth
                AddLineBP(dpP0, dpP1)

                dpP0.X = dLength + udtSetting.CollarSpread / 2.0
                dpP0.Y = udtSetting.CollarWidth + udtSetting.CollarPoint / 2.0
                dpP1.X = gdBNeckLength
                dpP1.Y = udtSetting.CollarWidth
                AddLineBP(dpP0, dpP1)
            Case 2
                dpP0.X = gdBNeckLength
                dpP0.Y = udtSetting.CollarWidth
                dpP1.X = 0.0
                dpP1.Y = udtSetting.CollarWidth
                AddLineBP(dpP0, dpP1)

                dpP0.X = dLength + udtSetting.CollarSpread / 2.0
                dpP0.Y = udtSetting.CollarWidth + udtSetting.CollarPoint / 2.0
                dpP1.X = gdBNeckLength + 0.25
                dpP1.Y = udtSetting.CollarWidth
                dpP2.X = gdBNeckLength
                dpP2.Y = udtSetting.CollarWidth
                AddArcBP(dpP0, dpP1, dpP2)


            Case 3
                dpP0.X = dLength + udtSetting.CollarSpread / 2.0
                dpP0.Y = udtSetting.CollarWidth + udtSetting.CollarPoint / 2.0
                dpP1.X = 0.25
                dpP1.Y = udtSetting.CollarWidth
                dpP2.X = 0.0
                dpP2.Y = udtSetting.CollarWidth
                ' LegLength is the arc from the tip through (0.25, width) to centre back. P0 and
                ' P1 split it into thirds, and each scallop arc bows 0.25 between them.
                LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
                LocatePtArc(dpP2, dpP1, dpP0, LegLength / 3.0, P0)
                LocatePtArc(dpP2, dpP1, dpP0, LegLength / 3.0 * 2.0, P1)

                dpP0.X = 0.0
                dpP0.Y = udtSetting.CollarWidth
                dpP1.X = 0.25
                dpP1.Y = udtSetting.CollarWidth + 0.25
                dpP2.X = P0.X
                dpP2.Y = P0.Y - 0.25
                AddArcBP(dpP0, dpP1, dpP2)

                dpP0.X = P0.X
                dpP0.Y = P0.Y - 0.25
                dpP1.X = P0.X + 0.25
                dpP1.Y = P0.Y
                dpP2.X = P1.X
                dpP2.Y = P1.Y - 0.25
                AddArcBP(dpP0, dpP1, dpP2)

                dpP0.X = P1.X
                dpP0.Y = P1.Y - 0.25
                dpP1.X = P1.X + 0.25
                dpP1.Y = P1.Y
                dpP2.X = dLength + udtSetting.CollarSpread / 2.0
                dpP2.Y = udtSetting.CollarWidth + udtSetting.CollarPoint / 2.0
                AddArcBP(dpP0, dpP1, dpP2)

        End Select
        ' The diamond notch goes at the fold point only when there is no band.
        If udtStyle.CollarBand = False Then
            DrawDiamondMarking(CfFoldPt)
        End If

        dpP0.X = gdBNeckLength
        dpP0.Y = 0.0

        FilledRectangleMarking(dpP0)
        If udtSetting.SeamAll > 0.0 Then AddSeams(lyUCollar, colUCollar, True)

        dpP0.X = gdBNeckLength + 1.0
        dpP0.Y = udtSetting.CollarWidth - 0.5

        gsPieceName = udtStyleText.CollarStyle & " Collar"
        ' When the back has a closure, giBodySideXData keeps whatever value it already held.
        If udtStyle.BClosure = 0 Then
            giBodySideXData = 209

        End If
        DrawText(dpP0, lyUCollar)

    End Sub

    Friend Sub ShirtCollar()

        Dim dLength As Double = 0.0
        Dim CfFoldPt As Point2d

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        Select Case udtStyle.UClosure
            Case 5
                GetExtensions(FExtension, BExtension)

            Case 8
                If udtSetting.ButtonWidth < 0.75 Then dExtension = 0.25
                If udtSetting.ButtonWidth >= 0.75 Then dExtension = 0.5
                FExtension = udtSetting.ButtonWidth / 2 + dExtension
            Case Else
                FExtension = 0.0
        End Select

        If udtStyle.CollarBand Then FExtension = 0.0

        Select Case udtStyle.FNeckline
            Case 3, 16, 29
                dLength = gdBNeckLength + gdFNeckLength / 2.0
            Case Else
                dLength = gdBNeckLength + gdFNeckLength
        End Select


        ' The centre-front point starts on the baseline only to give a direction. It is replaced
        ' once the fold point has been found.
        CfNeckPt.X = dLength
        CfNeckPt.Y = 0.0

        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0.0

        ' The outline is CollarWidth + 1 tall, and a marking line at Y = 1 separates that lower
        ' 1-unit strip.
        DrawCollarCB(udtSetting.CollarWidth + 1.0)

        dpP0.X = 0.0
        dpP0.Y = 0.0
        AddLineBP(dpP0, ShldNeckPt)

        'Draw Grain Arrow
        dpP0.X = 0.0
        dpP0.Y = 1.0

        dpP1.X = ShldNeckPt.X
        dpP1.Y = 1.0

        DrawMarkings(dpP0, dpP1)

        dAngle = INCHtoRAD(ShldNeckPt, CfNeckPt, 1.0)

        ' The fold point is placed dLength from the shoulder on a line turned by -dAngle, which
        ' lifts the front end off the baseline before the arc is fitted.
        LinePt(ShldNeckPt, CfNeckPt, dLength, -dAngle, CfFoldPt)

        dpP1.X = ShldNeckPt.X + 0.25
        dpP1.Y = ShldNeckPt.Y

        ' The fold point is then moved onto the shoulder arc at the front neck length (half of it
        ' for necklines 3, 16 and 29), so the curved edge matches the bodice front neck.
        Select Case udtStyle.FNeckline
            Case 3, 16, 29
                LocatePtArc(ShldNeckPt, dpP1, CfFoldPt, gdFNeckLength / 2.0, CfFoldPt)
            Case Else
                LocatePtArc(ShldNeckPt, dpP1, CfFoldPt, gdFNeckLength, CfFoldPt)
        End Select
        ' CfNeckPt is fixed before any band adjustment, so the diamond marks the neck match even
        ' if the fold point then moves to the stand length.
        CfNeckPt.X = CfFoldPt.X
        CfNeckPt.Y = CfFoldPt.Y

        If udtStyle.CollarBand Then
            If dStyleLineLength > 0.0 Then
                LocatePtArc(ShldNeckPt, dpP1, CfFoldPt, dStyleLineLength, CfFoldPt)
            End If
        End If
        AddArcBP(ShldNeckPt, dpP1, CfFoldPt)
        If udtStyle.CollarBand = False Then
            DrawDiamondMarking(CfNeckPt)
        End If

        ' A negative distance places P2 FExtension past the fold point along the neck arc, and the
        ' extension is drawn as a straight line.
        Select Case udtStyle.UClosure
            Case 5, 8
                LocatePtArc(CfFoldPt, dpP1, ShldNeckPt, -FExtension, P2)

                AddLineBP(CfFoldPt, P2)
        End Select

        ' P0 is found 3/8 along the arc from the fold and then set 3/8 off at a right angle. It is
        ' the corner used by the curved style markings and by the front edge.
        LocatePtArc(CfFoldPt, dpP1, ShldNeckPt, 3.0 / 8.0, P0)
        LinePt(CfFoldPt, P0, 3.0 / 8.0, -gdRAngle, P0)
        dpP0.X = ShldNeckPt.X
        dpP0.Y = 1.0
        dpP1.X = ShldNeckPt.X + 0.25
        dpP1.Y = 1.0
        DrawArcMarkings(dpP0, dpP1, P0)        'Draws the curved style markings.
        ' P1, the collar point, is CollarPoint away from P0, turned a right angle in the same way.
        LocatePtArc(P0, dpP1, dpP0, udtSetting.CollarPoint, P1)
        LinePt(P0, P1, udtSetting.CollarPoint, -gdRAngle, P1)
        ' With an extension the front edge is a straight line from P2 to the tip. Otherwise it is
        ' an arc through the fold point and P0.
        Select Case udtStyle.UClosure
            Case 5, 8
                AddLineBP(P2, P1)
            Case Else
                AddArcBP(CfFoldPt, P0, P1)
        End Select


        ' The top edge arcs from centre back at height CollarWidth + 1 to the collar point.
        dpP0.X = 0.0
        dpP0.Y = udtSetting.CollarWidth + 1.0
        dpP1.X = 0.25
        dpP1.Y = udtSetting.CollarWidth + 1.0
        AddArcBP(dpP0, dpP1, P1)

        FilledRectangleMarking(ShldNeckPt)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyUCollar, colUCollar, True)

        dpP0.X = 1.0
        dpP0.Y = udtSetting.CollarWidth - 0.5

        gsPieceName = udtStyleText.CollarStyle & " Collar"
        If udtStyle.BClosure = 0 Then
            giBodySideXData = 209

        End If
        DrawText(dpP0, lyUCollar)

    End Sub

    Friend Sub DressShirtCollar()

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        ' This collar always uses the full front and back neck lengths, whatever the neckline.
        CfNeckPt.X = gdBNeckLength + gdFNeckLength
        CfNeckPt.Y = 0.0

        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0.0

        DrawCollarCB(udtSetting.CollarWidth)

        dpP0.X = 0.0
        dpP0.Y = 0.0
        AddLineBP(dpP0, ShldNeckPt)


        dAngle = INCHtoRAD(ShldNeckPt, CfNeckPt, 1.0)
        ' The neck point lands 1/8 short of the front neck length from the shoulder. Example:
        ' front neck 4 gives 3.875.
        LinePt(ShldNeckPt, CfNeckPt, gdFNeckLength - 1.0 / 8.0, -dAngle, CfNeckPt)

        dpP1.X = ShldNeckPt.X + 0.25
        dpP1.Y = ShldNeckPt.Y
        ' This check does not depend on CollarBand: any stand length already recorded overrides
        ' the neck point.
        If dStyleLineLength > 0.0 Then
            LocatePtArc(ShldNeckPt, dpP1, CfNeckPt, dStyleLineLength, CfNeckPt)
        End If

        AddArcBP(ShldNeckPt, dpP1, CfNeckPt)

        P1.X = CfNeckPt.X + udtSetting.CollarSpread / 2.0
        P1.Y = udtSetting.CollarWidth

        ' The style point is CollarPoint + 1.5 from the neck point toward P1. Example: CollarPoint
        ' 1 gives 2.5.
        Locate(CfNeckPt, P1, udtSetting.CollarPoint + 1.5, CfStylePt)

        dpP0.X = 0.0
        dpP0.Y = udtSetting.CollarWidth
        ' The top edge is straight from centre back to above the shoulder, then arcs to the style
        ' point.
        dpP1.X = ShldNeckPt.X
        dpP1.Y = ShldNeckPt.Y + udtSetting.CollarWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = ShldNeckPt.X + 0.25
        dpP0.Y = ShldNeckPt.Y + udtSetting.CollarWidth
        AddArcBP(dpP1, dpP0, CfStylePt)
        AddLineBP(CfNeckPt, CfStylePt)

        FilledCircleMarking(ShldNeckPt)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyUCollar, colUCollar, True)

        dpP0.X = 1.0
        dpP0.Y = udtSetting.CollarWidth - 0.5

        gsPieceName = udtStyleText.CollarStyle & " Collar"
        If udtStyle.BClosure = 0 Then
            giBodySideXData = 209

        End If
        DrawText(dpP0, lyUCollar)

    End Sub

    Friend Sub CollarStand()
        Dim Extension As Double = 0.0

        ' The extra allowance past half the button width is 0.25 for buttons under 0.75 and 0.5
        ' otherwise.
        If udtSetting.ButtonWidth < 0.75 Then Extension = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then Extension = 0.5
        gActiveCAD.SetLayer(-1, lyLCollar)
        gActiveCAD.SetColor(-1, colLCollar)


        ' Closure 4 adds BustPoint - 1 to the usual extension. Example: BustPoint 3 with
        ' ButtonWidth 0.5 gives 2 + 0.25 + 0.25 = 2.5.
        Select Case udtStyle.UClosure
            Case 3, 5, 8
                FExtension = udtSetting.ButtonWidth / 2.0 + Extension
            Case 4
                FExtension = (udtMeas.BustPoint - 1.0) + (udtSetting.ButtonWidth / 2.0 + Extension)
            Case 2
                FExtension = 0.0
            Case Else
                FExtension = 0.0

        End Select

        ' The front extension is never left at 0: it falls back to 0.5.
        If FExtension = 0.0 Then FExtension = 0.5

        StandWidth = udtSetting.CollarBandWidth

        ' The centre-front neck is raised by CollarBandHeight, which curves the band's neck edge
        ' upward.
        CfNeckPt.X = gdBNeckLength + gdFNeckLength
        CfNeckPt.Y = udtSetting.CollarBandHeight

        CbNeckPt.X = 0.0
        CbNeckPt.Y = 0.0

        CbStylePt.X = 0.0
        CbStylePt.Y = StandWidth

        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0.0

        ShldStylePt.X = gdBNeckLength
        ShldStylePt.Y = StandWidth

        ' P0, at 67% of the total neck length on the baseline, sets the direction used to place
        ' the centre-front style point StandWidth away from the neck.
        P0.X = (gdBNeckLength + gdFNeckLength) * 0.67
        P0.Y = 0.0
        Locate(CfNeckPt, P0, StandWidth, CfStylePt)
        'Done to prevent from crashing in ShapeScale()
        LinePt(CfNeckPt, CfStylePt, StandWidth, -gdRAngle, CfStylePt)

        DrawCollarCB(StandWidth)

        AddLineBP(CbNeckPt, ShldNeckPt)

        DrawCF(CfNeckPt, CfStylePt)
        DrawDiamondMarking(CfNeckPt)
        dpP0.X = CfNeckPt.X - 1.0 / 4.0
        dpP0.Y = StandWidth / 2.0
        DrawCFText(dpP0)

        AddLineBP(CbStylePt, ShldStylePt)

        dpP1.X = ShldStylePt.X + 0.25
        dpP1.Y = ShldStylePt.Y
        ' With no band height both edges are straight, and otherwise they are arcs. The top edge
        ' length goes into dStyleLineLength for the collar routines that follow.
        If udtSetting.CollarBandHeight = 0.0 Then
            AddLineBP(ShldStylePt, CfStylePt)
            dStyleLineLength = LINELENGTH(ShldStylePt, CfStylePt)
        Else
            AddArcBP(ShldStylePt, dpP1, CfStylePt)
            dStyleLineLength = LENGTHOFARC(ShldStylePt, dpP1, CfStylePt)
        End If


        ' P0 is the extension corner, FExtension from the centre-front neck and at a right angle
        ' to the centre-front line.
        If FExtension > 0.0 Then
            Locate(CfNeckPt, CfStylePt, FExtension, P0)
            LinePt(CfNeckPt, P0, FExtension, -gdRAngle, P0)
        Else
            P0.X = CfNeckPt.X
            P0.Y = CfNeckPt.Y
        End If

        ' Closures 4, 5 and 8 round the extension end through a point just outside the style
        ' corner. Other closures bow it through a point 0.25 above P0.
        Select Case udtStyle.UClosure
            Case 4, 5, 8
                Locate(P0, CfNeckPt, 1.0 / 4.0, P1)
                LinePt(P0, P1, 1.0 / 4.0, -gdRAngle, P1)
                P1.X = CfStylePt.X + 0.25
                P1.Y = CfStylePt.Y + 0.05
                AddArcBP(P0, P1, CfStylePt)

            Case Else
                Locate(P0, CfNeckPt, 1.0 / 4.0, P1)
                LinePt(P0, P1, 1.0 / 4.0, -gdRAngle, P1)
                P1.X = P0.X
                P1.Y = P0.Y + 0.25
                AddArcBP(P0, P1, CfStylePt)

        End Select

        ' The neck edge runs from the shoulder to the extension corner, passing through the raised
        ' centre-front point when there is a band height.
        If udtSetting.CollarBandHeight = 0.0 Then
            AddLineBP(ShldNeckPt, P0)
        Else
            AddArcBP(ShldNeckPt, CfNeckPt, P0)
        End If


        FilledRectangleMarking(ShldNeckPt)

        ' Style 5 uses this stand as the collar itself, so the shoulder circle mark is left off
        ' and the label takes the collar style name.
        If udtStyle.CollarStyle <> 5 Then FilledCircleMarking(ShldStylePt)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLCollar, colLCollar, True)

        dpP0.X = 1.0
        dpP0.Y = StandWidth - 1.0 / 4.0
        If udtStyle.CollarStyle = 5 Then
            gsPieceName = udtStyleText.CollarStyle & " Collar"
        Else
            gsPieceName = "Collar Stand"
        End If

        If udtStyle.BClosure = 0 Then
            giBodySideXData = 209

        End If
        DrawText(dpP0, lyLCollar)


        ' The collar layer and the point (0, -4) go to SeparatePieces after the piece is complete.
        dpP0.X = 0.0
        dpP0.Y = -4.0

        SeparatePieces(lyLCollar, dpP0)

    End Sub

    Friend Sub MandarinCollar()
        Dim dLength As Double

        gActiveCAD.SetLayer(-1, lyLCollar)
        gActiveCAD.SetColor(-1, colLCollar)

        Select Case udtStyle.FNeckline
            Case 3, 16, 29
                dLength = gdBNeckLength + gdFNeckLength / 2.0
            Case Else
                dLength = gdBNeckLength + gdFNeckLength
        End Select

        StandWidth = udtSetting.CollarWidth

        ' The centre-front neck is raised 0.5, and the style point is built the same way as the
        ' stand's, but from CollarWidth and dLength.
        CfNeckPt.X = dLength
        CfNeckPt.Y = 1.0 / 2.0

        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0.0

        P0.X = dLength * 0.67
        P0.Y = 0.0

        Locate(CfNeckPt, P0, udtSetting.CollarWidth, CfStylePt)
        LinePt(CfNeckPt, CfStylePt, udtSetting.CollarWidth, -gdRAngle, CfStylePt)

        DrawCollarCB(StandWidth)


        dpP0.X = 0.0
        dpP0.Y = 0.0
        dpP1.X = gdBNeckLength
        dpP1.Y = 0.0
        AddLineBP(dpP0, dpP1)

        dpP0.X = ShldNeckPt.X + 0.25
        dpP0.Y = ShldNeckPt.Y
        AddArcBP(ShldNeckPt, dpP0, CfNeckPt)

        DrawDiamondMarking(CfNeckPt)

        AddLineBP(CfNeckPt, CfStylePt)

        ' The centre-front text is added only for neckline 1.
        Select Case udtStyle.FNeckline
            Case 1
                dpP0.X = CfNeckPt.X - 1.0 / 4.0
                dpP0.Y = StandWidth / 2.0
                DrawCFText(dpP0)
        End Select

        dpP0.X = gdBNeckLength
        dpP0.Y = StandWidth
        dpP1.X = gdBNeckLength + 0.25
        dpP1.Y = StandWidth
        AddArcBP(dpP0, dpP1, CfStylePt)

        ' P1 lies a third of the width down the centre-front line from the style point. P0 lies
        ' 1.25 back along the top arc.
        Locate(CfStylePt, CfNeckPt, StandWidth / 3.0, P1)


        dpP0.X = gdBNeckLength
        dpP0.Y = StandWidth
        dpP1.X = gdBNeckLength + 0.25
        dpP1.Y = StandWidth


        LocatePtArc(CfStylePt, dpP1, dpP0, 1.25, P0)

        ' CfStylePt is moved 1.5 along the arc only after the top edge has been drawn, so the
        ' outline keeps the original corner and only the markings use the moved point.
        LocatePtArc(CfStylePt, dpP1, dpP0, 1.5, CfStylePt)

        DrawArcMarkings(P1, P0, CfStylePt)

        ' The top edge from centre back to the shoulder is straight, and the curve starts at the
        ' shoulder.
        dpP0.X = 0.0
        dpP0.Y = StandWidth
        dpP1.X = gdBNeckLength
        dpP1.Y = StandWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = gdBNeckLength
        dpP0.Y = 0.0

        FilledRectangleMarking(dpP0)
        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLCollar, colLCollar, True)

        dpP0.X = 1.0
        dpP0.Y = StandWidth - 1.0 / 4.0

        gsPieceName = udtStyleText.CollarStyle & " Collar"
        If udtStyle.BClosure = 0 Then
            giBodySideXData = 209

        End If
        DrawText(dpP0, lyLCollar)


        dpP0.X = 0.0
        dpP0.Y = -4.0

        ' As with the stand, the finished mandarin collar layer is passed to SeparatePieces with
        ' the point (0, -4).
        SeparatePieces(lyLCollar, dpP0)

    End Sub
End Module
