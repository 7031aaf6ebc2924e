' Drafts the upper collar pattern piece for five collar shapes on the collar layer, reading
' measurements, settings and bodice neckline points from state declared outside these routines.
' Each routine runs in the same order: set layer and color, derive YOffset and BackNeck, measure
' the front and back neck-to-shoulder angles into dAngle, and swing back-neck reference points
' round ShldNeckPt by dAngle to place the centre-back points. Each then draws the neck edge,
' centre front, centre back and outer edge, followed by the grainline, label and optional seams.
' The working points dpP0, dpP1, P0 to P5 and LegLength are shared and reused, so each value holds
' only until its next assignment. One neck entity per piece is tagged with a copy count through
' the handle returned by Last.
Option Strict Off
Option Explicit On

Partial Module modCollars

    ''' <summary>
    ''' Draws the V-neck collar: the neck edge is a straight line from the shoulder-neck point to a
    ''' centre-front point that carries the bodice's front extension, and the front style edge is a
    ''' straight line at the collar width.
    ''' </summary>
    Friend Sub VNeckCollar()
        ' d is a zero adjustment added to dAngle; PeterPanCollar adds OverlapAngle in the same
        ' place.
        Dim d As Double
        d = 0.0#
        ' Layer and color are set before any entity is added, so every line, arc, marking and
        ' label below lands on the upper collar layer.
        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        GetExtensions(FExtension, BExtension)
        ' A shawl front neckline drops the front extension, so the centre-front leg measured below
        ' gets no extra length.
        If udtStyle.FNeckline = enumFLineOpts.SHAWL Then FExtension = 0

        ' Depth and Cb cancel out of YOffset: Ff - udtMeas.Cf is 2.75 and Fb - Cb is 1 +
        ' BNeckDepth, so YOffset is 1.75 - BNeckDepth, e.g. 1.0 for a BNeckDepth of 0.75, whatever
        ' the udtMeas values.
        Ff = udtMeas.Cf + 2.75
        Depth = udtMeas.Cf / 3 * 2
        Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - 0.625
        Fb = Cb + 1 + udtSetting.BNeckDepth

        YOffset = Ff - udtMeas.Cf - (Fb - Cb)
        ' Math.Abs takes the magnitude of the back neck X, so its sign does not change BackNeck.
        BackNeck = gdBodyWidth - Math.Abs(gdpBNeckPt.X)

        ShldNeckPt.X = gdpFNeckPt.X
        ' ShldNeckPt sits at the front neck X and CollarWidth + 2.75 high, since Ff - udtMeas.Cf
        ' is 2.75.
        ShldNeckPt.Y = udtSetting.CollarWidth + (Ff - udtMeas.Cf)
        '****************************************************************************
        'calculate angles for collar points
        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        P0.X = 0
        P0.Y = 0
        P1.X = 0
        P1.Y = 1
        ' P0 and P1 define the vertical line X = 0; FindInt intersects it with the line from dpP0
        ' to the front neck point to give CfNeckPt.
        FindInt(dpP0, gdpFNeckPt, P0, P1, CfNeckPt)
        ' LegLength keeps the distance from that intersection to the extended front point, so the
        ' extension is carried into the collar.
        LegLength = LINELENGTH(CfNeckPt, dpP0)
        dpP1.X = 0
        dpP1.Y = udtSetting.CollarWidth - udtSetting.FNeckDepth
        ' CfNeckPt is then replaced by a point LegLength from the collar's own centre-front
        ' reference, towards ShldNeckPt.
        Locate(dpP1, ShldNeckPt, LegLength, CfNeckPt)
        dpP0.X = gdpFNeckPt.X - 2
        dpP0.Y = gdpFNeckPt.Y
        ' FAngle is measured at the front neck point against a point 2 to its left, and BAngle at
        ' the back neck point against a point 2 to its right; only magnitudes are used, so the
        ' sign CalcAngle returns does not matter.
        FAngle = CalcAngle(gdpFNeckPt, dpP0, gdpFShldPt)
        dpP0.X = gdpBNeckPt.X + 2
        dpP0.Y = gdpBNeckPt.Y
        dpP1.X = gdpBNeckPt.X
        dpP1.Y = gdpBNeckPt.Y
        BAngle = CalcAngle(dpP1, gdpBShldPt, dpP0)
        ' dAngle is half a turn plus both neck-shoulder angles, e.g. FAngle 0.30 and BAngle 0.20
        ' radians give about 3.64.
        dAngle = DEG2RAD(180) + Math.Abs(FAngle) + Math.Abs(BAngle) + d

        AddLineBP(ShldNeckPt, CfNeckPt)
        ' Last must follow AddLineBP directly so glEHandle0 is the neck line's handle when
        ' SetNumCopiesXData tags it with 3.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        FilledRectangleMarking(ShldNeckPt)

        '********************************************************************
        Locate(CfNeckPt, ShldNeckPt, udtSetting.CollarWidth, P0)
        ' CfStylePt is CollarWidth from CfNeckPt, turned by gdRAngle from the direction towards
        ' P0, giving the front style corner.
        LinePt(CfNeckPt, P0, udtSetting.CollarWidth, gdRAngle, CfStylePt)

        AddLineBP(CfNeckPt, CfStylePt)

        dpP0.X = gdpFNeckPt.X - BackNeck
        dpP0.Y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP0)
        ' The back reference, BackNeck left of the front neck X, is measured from ShldNeckPt and
        ' passed with that same length and dAngle to give CbNeckPt.
        LinePt(ShldNeckPt, dpP0, LegLength, dAngle, CbNeckPt)

        dpP1.X = gdpFNeckPt.X - BackNeck + 0.5
        dpP1.Y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        ' A second reference 0.5 further right is swung the same way and serves as the middle
        ' point of the back neck arc.
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, dpP1)

        AddArcBP(CbNeckPt, dpP1, ShldNeckPt)

        LocatePtArc(ShldNeckPt, dpP1, CbNeckPt, 0.25, P0)
        ' P0 comes from the second LocatePtArc call; P2 is then carried CollarWidth from P0 to
        ' become the middle point of the outer back edge.
        LocatePtArc(CbNeckPt, dpP1, ShldNeckPt, 0.25, P0)
        LinePt(P0, CbNeckPt, 0.25, gdRAngle, P2)
        Locate(P0, P2, udtSetting.CollarWidth, P2)
        ' P2 is moved 0.1 left before it is used as the outer arc's middle point.
        P2.X = P2.X - 0.1

        dpP1.X = gdpFNeckPt.X - BackNeck
        dpP1.Y = 0 + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        ' CbStylePt is the back reference lowered by CollarWidth to YOffset and swung by dAngle;
        ' the centre-back line joins it to CbNeckPt.
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, CbStylePt)

        AddLineBP(CbNeckPt, CbStylePt)

        Locate(ShldNeckPt, CfNeckPt, udtSetting.CollarWidth, P3)
        ' P3 lies CollarWidth from ShldNeckPt, turned by -gdRAngle; the outer arc runs from it
        ' through P2 to CbStylePt, and a line joins it to CfStylePt.
        LinePt(ShldNeckPt, P3, udtSetting.CollarWidth, -gdRAngle, P3)
        AddArcBP(P3, P2, CbStylePt)
        AddLineBP(P3, CfStylePt)

        ' P4 and P5 start 0.5 in from each end of the centre-back line and are offset 0.5 with
        ' opposite gdRAngle signs, since their base directions point opposite ways; each then
        ' moves 0.25 towards the other.
        Locate(CbNeckPt, CbStylePt, 0.5, P4)
        Locate(CbStylePt, CbNeckPt, 0.5, P5)
        LinePt(CbNeckPt, P4, 0.5, gdRAngle, P4)
        LinePt(CbStylePt, P5, 0.5, -gdRAngle, P5)
        Locate(P4, P5, 0.25, P4)
        Locate(P5, P4, 0.25, P5)
        DrawGrainline(P4, P5)

        dpP0.X = P3.X + 1.5
        dpP0.Y = udtSetting.CollarWidth
        ' gsPieceName must be set before DrawText, which is given only a position and a layer.
        gsPieceName = udtStyleText.CollarStyle + " Collar"
        DrawText(dpP0, lyUCollar)
        ' Seam allowances are added only when SeamAll is positive.
        If udtSetting.SeamAll > 0 Then AddSeams(lyUCollar, colUCollar, True)

    End Sub

    ''' <summary>
    ''' Draws the square collar: one neck arc whose centre-front end is fitted to the bodice neck
    ''' length, with the front squared off by a vertical and a horizontal line at the collar width.
    ''' </summary>
    Friend Sub SquareCollar()
        Dim d As Double
        d = 0.0#
        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        Ff = udtMeas.Cf + 2.75
        Depth = udtMeas.Cf / 3 * 2
        Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - 0.625
        Fb = Cb + 1 + udtSetting.BNeckDepth

        YOffset = Ff - udtMeas.Cf - (Fb - Cb)
        BackNeck = gdBodyWidth - Math.Abs(gdpBNeckPt.X)

        ShldNeckPt.X = gdpFNeckPt.X
        ShldNeckPt.Y = udtSetting.CollarWidth + (Ff - udtMeas.Cf)
        '****************************************************************************
        'calculate angles for collar points
        dpP0.X = gdpFNeckPt.X - 2
        dpP0.Y = gdpFNeckPt.Y
        FAngle = CalcAngle(gdpFNeckPt, dpP0, gdpFShldPt)
        dpP0.X = gdpBNeckPt.X + 2
        dpP0.Y = gdpBNeckPt.Y
        dpP1.X = gdpBNeckPt.X
        dpP1.Y = gdpBNeckPt.Y
        BAngle = CalcAngle(dpP1, gdpBShldPt, dpP0)
        dAngle = DEG2RAD(180) + Math.Abs(FAngle) + Math.Abs(BAngle) + d

        CfNeckPt.X = 0
        CfNeckPt.Y = udtSetting.CollarWidth - udtSetting.FNeckDepth

        dpP0.X = gdpFNeckPt.X - BackNeck
        dpP0.Y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP0)
        LinePt(ShldNeckPt, dpP0, LegLength, dAngle, CbNeckPt)

        'draw the inside neck arc
        LocatePtArc(CbNeckPt, ShldNeckPt, CfNeckPt, gdFNeckLength + gdBNeckLength, CfNeckPt)
        AddArcBP(CbNeckPt, ShldNeckPt, CfNeckPt)
        ' Here the tagged entity is the neck arc.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        DrawDiamondMarking(CfNeckPt)

        ' dpP0 still holds the back reference set above and dpP1 still holds the back neck point
        ' copied earlier, so this call relies on those values.
        LocatePtArc(dpP0, dpP1, ShldNeckPt, 0.25, P0)
        LinePt(P0, dpP0, 0.25, -gdRAngle, P3)
        Locate(P0, P3, udtSetting.CollarWidth, P3)
        FilledRectangleMarking(ShldNeckPt)

        dpP1.X = CfNeckPt.X
        dpP1.Y = CfNeckPt.Y - udtSetting.CollarWidth
        ' The centre front edge drops CollarWidth straight down from CfNeckPt.
        AddLineBP(CfNeckPt, dpP1)

        dpP1.X = gdpFNeckPt.X - BackNeck + 0.5
        dpP1.Y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, dpP1)

        LocatePtArc(CbNeckPt, dpP1, ShldNeckPt, 0.25, P0)
        LinePt(P0, CbNeckPt, 0.25, gdRAngle, P2)
        Locate(P0, P2, udtSetting.CollarWidth, P2)

        LocatePtArc(ShldNeckPt, dpP1, CbNeckPt, 0.25, P0)
        LinePt(ShldNeckPt, P0, 0.25, gdRAngle, P0)
        ' P0 ends CollarWidth out from ShldNeckPt, giving the outer point above the shoulder.
        Locate(ShldNeckPt, P0, udtSetting.CollarWidth, P0)

        dpP1.X = gdpFNeckPt.X - BackNeck
        dpP1.Y = 0 + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, CbStylePt)

        AddLineBP(CbNeckPt, CbStylePt)
        AddArcBP(P0, P2, CbStylePt)

        dpP0.X = P0.X
        dpP0.Y = CfNeckPt.Y - udtSetting.CollarWidth
        ' From P0 a vertical line drops to the level of the centre-front bottom, and a horizontal
        ' line returns to it, forming the square front corner.
        AddLineBP(P0, dpP0)

        dpP1.X = CfNeckPt.X
        dpP1.Y = CfNeckPt.Y - udtSetting.CollarWidth
        AddLineBP(dpP0, dpP1)

        Locate(CbNeckPt, CbStylePt, 0.5, P4)
        Locate(CbStylePt, CbNeckPt, 0.5, P5)
        LinePt(CbNeckPt, P4, 0.5, gdRAngle, P4)
        LinePt(CbStylePt, P5, 0.5, -gdRAngle, P5)
        Locate(P4, P5, 0.25, P4)
        Locate(P5, P4, 0.25, P5)
        DrawGrainline(P4, P5)

        dpP0.X = P0.X + 0.5
        dpP0.Y = udtSetting.CollarWidth
        gsPieceName = udtStyleText.CollarStyle + " Collar"
        DrawText(dpP0, lyUCollar)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUCollar, colUCollar, True)

    End Sub

    ''' <summary>
    ''' Draws the flat collar: the same fitted neck arc as the square collar ends at point b, and a
    ''' slanted centre-front line plus one outer arc complete the piece.
    ''' </summary>
    Friend Sub FlatCollar()
        Dim d As Double, b As Point2d
        d = 0.0#
        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        Ff = udtMeas.Cf + 2.75
        Depth = udtMeas.Cf / 3 * 2
        Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - 0.625
        Fb = Cb + 1 + udtSetting.BNeckDepth

        YOffset = Ff - udtMeas.Cf - (Fb - Cb)
        BackNeck = gdBodyWidth - Math.Abs(gdpBNeckPt.X)

        ShldNeckPt.X = gdpFNeckPt.X
        ShldNeckPt.Y = udtSetting.CollarWidth + (Ff - udtMeas.Cf)
        '****************************************************************************
        'calculate angles for collar points
        dpP0.X = gdpFNeckPt.X - 2
        dpP0.Y = gdpFNeckPt.Y
        FAngle = CalcAngle(gdpFNeckPt, dpP0, gdpFShldPt)
        dpP0.X = gdpBNeckPt.X + 2
        dpP0.Y = gdpBNeckPt.Y
        dpP1.X = gdpBNeckPt.X
        dpP1.Y = gdpBNeckPt.Y
        BAngle = CalcAngle(dpP1, gdpBShldPt, dpP0)
        dAngle = DEG2RAD(180) + Math.Abs(FAngle) + Math.Abs(BAngle) + d

        b.X = 0
        b.Y = udtSetting.CollarWidth - udtSetting.FNeckDepth

        dpP0.X = gdpFNeckPt.X - BackNeck
        dpP0.Y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP0)
        LinePt(ShldNeckPt, dpP0, LegLength, dAngle, CbNeckPt)

        'draw the inside neck arc
        LocatePtArc(CbNeckPt, ShldNeckPt, b, gdFNeckLength + gdBNeckLength, b)
        AddArcBP(CbNeckPt, ShldNeckPt, b)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        FilledRectangleMarking(ShldNeckPt)

        dpP1.X = b.X - 1
        ' CollarWidth cancels, so the front bottom point is one left of b at Y = -FNeckDepth, e.g.
        ' Y = -1 for a FNeckDepth of 1.
        dpP1.Y = udtSetting.CollarWidth - udtSetting.FNeckDepth - udtSetting.CollarWidth
        AddLineBP(b, dpP1)
        DrawDiamondMarking(b)

        dpP1.X = gdpFNeckPt.X - BackNeck + 0.5
        dpP1.Y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, dpP1)

        LocatePtArc(ShldNeckPt, dpP1, CbNeckPt, 0.25, P0)
        LinePt(ShldNeckPt, P0, 0.25, gdRAngle, P0)
        Locate(ShldNeckPt, P0, udtSetting.CollarWidth, P0)
        dpP1.X = gdpFNeckPt.X - BackNeck
        dpP1.Y = YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, CbStylePt)
        AddLineBP(CbNeckPt, CbStylePt)

        dpP1.X = b.X - 1
        ' dpP1 was overwritten above, so the front bottom point is rebuilt before the outer arc
        ' runs from it through P0 to CbStylePt.
        dpP1.Y = udtSetting.CollarWidth - udtSetting.FNeckDepth - udtSetting.CollarWidth
        AddArcBP(dpP1, P0, CbStylePt)

        Locate(CbNeckPt, CbStylePt, 0.5, P4)
        Locate(CbStylePt, CbNeckPt, 0.5, P5)
        LinePt(CbNeckPt, P4, 0.5, gdRAngle, P4)
        LinePt(CbStylePt, P5, 0.5, -gdRAngle, P5)
        Locate(P4, P5, 0.25, P4)
        Locate(P5, P4, 0.25, P5)
        DrawGrainline(P4, P5)

        dpP0.X = P0.X + 1.5
        dpP0.Y = udtSetting.CollarWidth
        gsPieceName = udtStyleText.CollarStyle + " Collar"
        DrawText(dpP0, lyUCollar)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUCollar, colUCollar, True)

    End Sub

    ''' <summary>
    ''' Draws the bell collar: two arcs through fixed offsets from the front neck point form the
    ''' front neck edge, and three arcs form the outer edge.
    ''' </summary>
    Friend Sub BellCollar()
        Dim d As Double
        d = 0.0#
        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        Ff = udtMeas.Cf + 2.75
        Depth = udtMeas.Cf / 3 * 2
        Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - 0.625
        Fb = Cb + 1 + udtSetting.BNeckDepth

        YOffset = Ff - udtMeas.Cf - (Fb - Cb)
        BackNeck = gdBodyWidth - Math.Abs(gdpBNeckPt.X)

        ShldNeckPt.X = gdpFNeckPt.X
        ShldNeckPt.Y = udtSetting.CollarWidth + (Ff - udtMeas.Cf)
        '****************************************************************************
        'calculate angles for collar points
        dpP0.X = gdpFNeckPt.X - 2
        dpP0.Y = gdpFNeckPt.Y
        FAngle = CalcAngle(gdpFNeckPt, dpP0, gdpFShldPt)
        dpP0.X = gdpBNeckPt.X + 2
        dpP0.Y = gdpBNeckPt.Y
        dpP1.X = gdpBNeckPt.X
        dpP1.Y = gdpBNeckPt.Y
        BAngle = CalcAngle(dpP1, gdpBShldPt, dpP0)
        dAngle = DEG2RAD(180) + Math.Abs(FAngle) + Math.Abs(BAngle) + d

        'draw the bell collar
        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth - udtSetting.FNeckDepth
        dpP1.X = -0.25
        dpP1.Y = udtSetting.CollarWidth - udtSetting.FNeckDepth

        dpP2.X = gdpFNeckPt.X + 0.6875
        dpP2.Y = udtSetting.CollarWidth + 0.8125 - udtSetting.FNeckDepth
        ' The first front arc starts at X = 0 and passes 0.25 to its left; its end starts the
        ' second arc to ShldNeckPt, and this first arc is the tagged entity.
        AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        dpP0.X = gdpFNeckPt.X + 0.6875
        dpP0.Y = udtSetting.CollarWidth + 0.8125 - udtSetting.FNeckDepth
        dpP1.X = gdpFNeckPt.X + 0.25 - 0.1
        dpP1.Y = udtSetting.CollarWidth + 1.75 - udtSetting.FNeckDepth
        AddArcBP(dpP0, dpP1, ShldNeckPt)
        FilledRectangleMarking(ShldNeckPt)

        dpP0.X = gdpFNeckPt.X - BackNeck
        dpP0.Y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP0)
        LinePt(ShldNeckPt, dpP0, LegLength, dAngle, CbNeckPt)

        dpP1.X = gdpFNeckPt.X - BackNeck + 0.5
        dpP1.Y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, dpP1)

        AddArcBP(CbNeckPt, dpP1, ShldNeckPt)
        LocatePtArc(CbNeckPt, dpP1, ShldNeckPt, 0.25, P0)
        LinePt(P0, CbNeckPt, 0.25, gdRAngle, P2)
        Locate(P0, P2, udtSetting.CollarWidth, P2)

        dpP1.X = gdpFNeckPt.X - BackNeck
        dpP1.Y = YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, CbStylePt)
        AddLineBP(CbNeckPt, CbStylePt)

        ' P1 is CollarWidth left of ShldNeckPt on the same level; the outer back arc from
        ' CbStylePt through P2 ends there.
        P1.X = ShldNeckPt.X - udtSetting.CollarWidth
        P1.Y = ShldNeckPt.Y
        AddArcBP(CbStylePt, P2, P1)

        dpP0.X = P1.X - 2
        dpP0.Y = udtSetting.CollarWidth - 3
        dpP1.X = P1.X - 0.5
        dpP1.Y = P1.Y - 0.25
        AddArcBP(dpP0, dpP1, P1)

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth - udtSetting.FNeckDepth
        dpP1.X = -0.25
        dpP1.Y = udtSetting.CollarWidth - 0.5
        dpP2.X = P1.X - 2
        dpP2.Y = udtSetting.CollarWidth - 3
        ' The last two arcs share the point 2 left of P1 and 3 below CollarWidth, so the outer
        ' edge runs continuously from P1 to the start of the front neck edge.
        AddArcBP(dpP0, dpP1, dpP2)

        Locate(CbNeckPt, CbStylePt, 0.5, P4)
        Locate(CbStylePt, CbNeckPt, 0.5, P5)
        LinePt(CbNeckPt, P4, 0.5, gdRAngle, P4)
        LinePt(CbStylePt, P5, 0.5, -gdRAngle, P5)
        Locate(P4, P5, 0.25, P4)
        Locate(P5, P4, 0.25, P5)
        DrawGrainline(P4, P5)

        dpP0.X = P1.X + 1.5
        dpP0.Y = udtSetting.CollarWidth
        gsPieceName = udtStyleText.CollarStyle + " Collar"
        DrawText(dpP0, lyUCollar)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUCollar, colUCollar, True)

    End Sub

    ''' <summary>
    ''' Draws the Peter Pan collar: a neck arc fitted as in FlatCollar, a back swung further by
    ''' OverlapAngle, and an outer edge rounded at the front by a second arc back to b.
    ''' </summary>
    Friend Sub PeterPanCollar()
        Dim b As Point2d
        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        Ff = udtMeas.Cf + 2.75
        Depth = udtMeas.Cf / 3 * 2
        Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - 0.625
        Fb = Cb + 1 + udtSetting.BNeckDepth

        YOffset = Ff - udtMeas.Cf - (Fb - Cb)
        BackNeck = gdBodyWidth - Math.Abs(gdpBNeckPt.X)

        ShldNeckPt.X = gdpFNeckPt.X
        ShldNeckPt.Y = udtSetting.CollarWidth + (Ff - udtMeas.Cf)
        '****************************************************************************
        'calculate angles for collar points
        dpP0.X = gdpFNeckPt.X - 2
        dpP0.Y = gdpFNeckPt.Y
        FAngle = CalcAngle(gdpFNeckPt, dpP0, gdpFShldPt)
        dpP0.X = gdpBNeckPt.X + 2
        dpP0.Y = gdpBNeckPt.Y
        dpP1.X = gdpBNeckPt.X
        dpP1.Y = gdpBNeckPt.Y
        BAngle = CalcAngle(dpP1, gdpBShldPt, dpP0)
        ' OverlapAngle takes the place of the zero d used by the other shapes, so the back points
        ' swing further round ShldNeckPt.
        dAngle = DEG2RAD(180) + Math.Abs(FAngle) + Math.Abs(BAngle) + OverlapAngle

        b.X = 0
        b.Y = udtSetting.CollarWidth - udtSetting.FNeckDepth

        dpP0.X = gdpFNeckPt.X - BackNeck
        dpP0.Y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP0)
        LinePt(ShldNeckPt, dpP0, LegLength, dAngle, CbNeckPt)

        'draw the inside neck arc
        LocatePtArc(CbNeckPt, ShldNeckPt, b, gdFNeckLength + gdBNeckLength, b)
        AddArcBP(CbNeckPt, ShldNeckPt, b)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        DrawDiamondMarking(b)

        dpP0.X = gdpFNeckPt.X + 0.6875
        dpP0.Y = udtSetting.CollarWidth + 0.8125 - udtSetting.FNeckDepth
        dpP1.X = gdpFNeckPt.X + 0.25 - 0.1
        dpP1.Y = udtSetting.CollarWidth + 1.75 - udtSetting.FNeckDepth
        ' These fixed offsets match BellCollar's front neck points; P3 lies CollarWidth from a
        ' point 0.25 along that arc and becomes the front end of the outer edge.
        LocatePtArc(dpP0, dpP1, ShldNeckPt, 0.25, P0)
        LinePt(P0, dpP0, 0.25, -gdRAngle, P3)

        Locate(P0, P3, udtSetting.CollarWidth, P3)
        FilledRectangleMarking(ShldNeckPt)

        dpP1.X = gdpFNeckPt.X - BackNeck + 0.5
        dpP1.Y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, dpP1)

        LocatePtArc(CbNeckPt, dpP1, ShldNeckPt, 0.25, P0)
        LinePt(P0, CbNeckPt, 0.25, gdRAngle, P2)
        Locate(P0, P2, udtSetting.CollarWidth, P2)

        LocatePtArc(ShldNeckPt, dpP1, CbNeckPt, 0.25, P0)
        LinePt(ShldNeckPt, P0, 0.25, gdRAngle, P0)
        Locate(ShldNeckPt, P0, udtSetting.CollarWidth, P0)

        dpP1.X = gdpFNeckPt.X - BackNeck
        dpP1.Y = YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, CbStylePt)
        AddLineBP(CbNeckPt, CbStylePt)

        ' The outer edge runs from CbStylePt through P0, the point above the shoulder set just
        ' before, to P3.
        AddArcBP(CbStylePt, P0, P3)

        ' P2 is taken with -0.25, unlike the positive distances elsewhere, and is the middle point
        ' of the arc from P3 back to b that closes the rounded front.
        LocatePtArc(P3, P0, CbStylePt, -0.25, P2)
        AddArcBP(P3, P2, b)

        Locate(CbNeckPt, CbStylePt, 0.5, P4)
        Locate(CbStylePt, CbNeckPt, 0.5, P5)
        LinePt(CbNeckPt, P4, 0.5, gdRAngle, P4)
        LinePt(CbStylePt, P5, 0.5, -gdRAngle, P5)

        Locate(P4, P5, 0.25, P4)
        Locate(P5, P4, 0.25, P5)
        DrawGrainline(P4, P5)

        dpP0.X = P0.X + 1.5
        dpP0.Y = udtSetting.CollarWidth
        gsPieceName = udtStyleText.CollarStyle + " Collar"
        DrawText(dpP0, lyUCollar)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUCollar, colUCollar, True)

    End Sub

End Module
