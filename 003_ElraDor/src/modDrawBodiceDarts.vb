''' <summary>
''' Computes and draws the front bodice dart for the chosen style and body side, working from
''' pattern points handed in by the caller. The Calc routines recompute armscye, arm, shoulder and,
''' for cowls, neck points with LinePt about DartPoint using SideDartAngle. The Draw routines then
''' shorten the dart point by udtSetting.UFDartLength and emit legs, lines, arcs and markings. Many
''' parameters are ByRef, so callers see the moved points. DrawAsymmetricFrontDarts must handle the
''' right side before the left, because the left pass reuses offsets that the right pass stores.
''' </summary>
Module modDrawBodiceDarts
    ''' <summary>
    ''' Scratch distance shared by every routine in the module. Each use reassigns it just before
    ''' the call that reads it, so nothing relies on its value between calls.
    ''' </summary>
    Private LegLength As Double = 0
    'to draw Front  dart markings
    Friend Sub DrawFrontUpperDarts(ByVal NeckPt As Point2d, ByVal DartPoint As Point2d,
     ByVal SideTop As Point2d, ByVal SideBottom As Point2d, ByVal ShoulderLeft As Point2d,
     ByVal ShoulderRight As Point2d, ByVal ArmscyeTop As Point2d, ByVal ArmscyeBottom As Point2d,
     ByVal SideDartCenter As Point2d, ByVal DartPt As Point2d, ByVal ArmDepth As Point2d)
        Dim MidPt As Point2d

        ' Styles not listed here draw nothing, NoDart included. DartPt is ByVal, so the end point
        ' worked out below stays local and the caller's point is unchanged.
        Select Case udtStyle.FDarts
            Case enumDart.NoDart
            Case enumDart.wSideDart
                ' Aims the dart at the middle of the side opening, placing DartPt UFDartLength
                ' from DartPoint along the line toward MidPt.
                LocateMid(SideTop, SideBottom, MidPt)
                Locate(DartPoint, MidPt, udtSetting.UFDartLength, DartPt)
                ' Only this case uses SideDartCenter.
                TrueSideDartEnd(SideDartCenter, DartPt, SideTop, SideBottom)
                DrawDartLeg(DartPt, SideTop)
                DrawDartLeg(DartPt, SideBottom)
            Case enumDart.wcSideDart
                LocateMid(SideTop, SideBottom, MidPt)
                Locate(DartPoint, MidPt, udtSetting.UFDartLength, DartPt)
                ' The French dart draws straight lines without truing the dart end.
                AddLineBP(DartPt, SideTop)
                AddLineBP(DartPt, SideBottom)
            Case enumDart.wShoulderDart
                ' Shoulder and armscye darts take their end point from TrueDartEnd instead of the
                ' side-midpoint rule.
                TrueDartEnd(ShoulderRight, ShoulderLeft, NeckPt, DartPoint, DartPt)
                DrawDartLeg(DartPt, ShoulderRight)
                DrawDartLeg(DartPt, ShoulderLeft)
            Case enumDart.wArmscyeDart
                TrueDartEnd(ArmscyeTop, ArmscyeBottom, ArmDepth, DartPoint, DartPt)
                DrawDartLeg(ArmscyeTop, DartPt)
                DrawDartLeg(ArmscyeBottom, DartPt)
        End Select

    End Sub

    'draws an asymmetric dart at the side seams
    Friend Sub DrawAsymmetricFrontDarts(ByRef XOffset As Double, ByRef yOffset As Double,
    ByRef SideDartAngle As Double, ByRef LDartPoint As Point2d, ByRef RDartPoint As Point2d,
    ByRef ArmDepth As Point2d, ByRef SideWaist As Point2d,
    ByRef SideTop As Point2d, ByRef SideBottom As Point2d,
    ByRef ArmscyeTop As Point2d, ByRef ArmscyeBottom As Point2d, ByRef DartPt As Point2d)
        Dim MidPt As Point2d
        Dim SideAngle As Double
        Dim OffsetPt, ArcP1, RotatedBottom As Point2d

        With udtSetting

            ' The right pass writes XOffset and yOffset into the caller's variables, and the left
            ' pass reads them, so the right side must run first with the same variables.
            Select Case giFBodySide
                Case enumBodySide.RBodySide
                    'locates the corresponding intersection of the waist mid point if right side above left side
                    LocateMid(SideTop, SideBottom, MidPt)
                    SideAngle = CalcAngle(SideBottom, DartPt, SideWaist)
                    LegLength = LINELENGTH(SideBottom, RDartPoint)
                    ' Both LinePt calls write to RotatedBottom. The second, about LDartPoint with
                    ' the negated angle, therefore starts from the first result.
                    LinePt(RDartPoint, SideBottom, LegLength, SideDartAngle, RotatedBottom)
                    LegLength = LINELENGTH(RotatedBottom, LDartPoint)
                    LinePt(LDartPoint, RotatedBottom, LegLength, -SideDartAngle, RotatedBottom)
                    ' Math.Abs makes both offsets non-negative, so DartPt always moves toward
                    ' smaller X and Y. Example: RotatedBottom (10.2, 5.9) and SideBottom (10.0,
                    ' 6.3) give offsets 0.2 and 0.4, which move DartPt from (8, 7) to (7.8, 6.6).
                    XOffset = Math.Abs(RotatedBottom.X - SideBottom.X)
                    yOffset = Math.Abs(RotatedBottom.Y - SideBottom.Y)
                    DartPt.X = DartPt.X - XOffset
                    DartPt.Y = DartPt.Y - yOffset
                    LegLength = LINELENGTH(DartPt, SideBottom)
                    ' 3.14159265358979 is pi, so OffsetPt uses the supplement of SideAngle, which
                    ' was taken before DartPt shifted. FindInt then overwrites MidPt with the
                    ' crossing that the shortened dart aims at.
                    LinePt(SideBottom, DartPt, LegLength, 3.14159265358979 - SideAngle, OffsetPt)
                    FindInt(DartPt, MidPt, SideBottom, OffsetPt, MidPt)
                    ' DartPt is ByRef, so the caller receives the shortened dart point.
                    Locate(DartPt, MidPt, udtSetting.UFDartLength, DartPt)
                    'draws the arcs
                    ArcP1.X = SideTop.X + 0.25
                    ArcP1.Y = SideTop.Y + 0.04
                    AddArcBP(DartPt, ArcP1, SideTop)
                    ArcP1.X = DartPt.X - 0.25
                    ArcP1.Y = DartPt.Y - 0.12
                    AddArcBP(DartPt, ArcP1, RotatedBottom)
                Case enumBodySide.LBodySide
                    ' Moves the caller's ArmscyeBottom in place, so running this case twice shifts
                    ' it twice.
                    ArmscyeBottom.X = ArmscyeBottom.X - XOffset
                    ArmscyeBottom.Y = ArmscyeBottom.Y - yOffset
                    LocateMid(ArmscyeTop, ArmscyeBottom, MidPt)
                    SideAngle = CalcAngle(ArmscyeBottom, DartPt, ArmDepth)
                    LegLength = LINELENGTH(DartPt, ArmscyeBottom)
                    ' Uses the same supplement-angle intersection as the right side, with the
                    ' armscye ends in place of the side ends.
                    LinePt(ArmscyeBottom, DartPt, LegLength, 3.14159265358979 - SideAngle, OffsetPt)
                    FindInt(DartPt, MidPt, ArmscyeBottom, OffsetPt, MidPt)
                    Locate(DartPt, MidPt, udtSetting.UFDartLength, DartPt)
                    'draw the arcs
                    ArcP1.X = ArmscyeTop.X - 0.25
                    ArcP1.Y = ArmscyeTop.Y - 0.05
                    AddArcBP(ArmscyeTop, ArcP1, DartPt)
                    ArcP1.X = DartPt.X + 0.25
                    ArcP1.Y = DartPt.Y + 0.02
                    AddArcBP(ArmscyeBottom, ArcP1, DartPt)
            End Select
        End With
    End Sub

    'draws the intersecting front darts
    Friend Sub DrawIntersectingFrontDarts(ByRef SideTop As Point2d, ByRef SideBottom As Point2d,
        ByRef LSideWaist As Point2d, ByRef RSideWaist As Point2d, ByRef LDartPoint As Point2d,
        ByRef RDartPoint As Point2d, ByRef SideDartAngle As Double)

        Dim SideAngle As Double
        Dim p0, p3, p1, p2 As Point2d
        Dim LDartLegLength, RlegLength As Double
        Dim OffsetPt, WaistMid As Point2d

        ' The right side builds and draws both crossing darts. The left side only moves RSideWaist
        ' and draws nothing.
        Select Case giFBodySide
            Case enumBodySide.RBodySide
                ' SideBottom and LSideWaist are overwritten by their LinePt results about
                ' RDartPoint, and the caller sees the new points.
                LegLength = LINELENGTH(RDartPoint, SideBottom)
                LinePt(RDartPoint, SideBottom, LegLength, SideDartAngle, SideBottom)
                LegLength = LINELENGTH(RDartPoint, LSideWaist)
                LinePt(RDartPoint, LSideWaist, LegLength, SideDartAngle, LSideWaist)
                SideAngle = CalcAngle(SideBottom, RDartPoint, LSideWaist)
                'locates the midpoint of the waist
                LocateMid(SideTop, SideBottom, WaistMid)
                'locates tentative offset length
                LegLength = LINELENGTH(RDartPoint, SideBottom)
                ' Again uses pi minus SideAngle. RDartPoint is then shortened toward the FindInt
                ' crossing and updated in place for the caller.
                LinePt(SideBottom, RDartPoint, LegLength, 3.14159265358979 - SideAngle, OffsetPt)
                FindInt(RDartPoint, WaistMid, SideBottom, OffsetPt, WaistMid)
                Locate(RDartPoint, WaistMid, udtSetting.UFDartLength, RDartPoint)

                ' For the first dart, p0 is the middle of the SideBottom to RDartPoint leg. p3,
                ' 0.5 to its left, is the arc's middle point, and p1 and p2 start 1 unit from p0
                ' toward each end.
                LocateMid(SideBottom, RDartPoint, p0)
                p3.X = p0.X - 0.5
                p3.Y = p0.Y
                Locate(p0, RDartPoint, 1, p1)
                Locate(p0, SideBottom, 1, p2)
                p1.X = p1.X - 0.5
                p2.X = p2.X - 0.5
                ' The distances are measured after the markers shift 0.5 left. They are then
                ' reused to place the second dart's markers.
                RlegLength = LINELENGTH(p1, RDartPoint)
                LDartLegLength = LINELENGTH(p2, SideBottom)
                FilledRectangleMarking(p1)
                FilledRectangleMarking(p2)
                AddArcBP(SideBottom, p3, RDartPoint)
                ' SideTop is ByRef, so the caller's point moves 0.5 left.
                SideTop.X = SideTop.X - 0.5
                LocateMid(SideTop, RDartPoint, p0)
                ' The distances cross over: the one measured at SideBottom is laid off from
                ' SideTop. Example: ends 2.0 and 2.2 from their markers put p2 2.0 from SideTop
                ' and p1 2.2 from RDartPoint.
                Locate(SideTop, RDartPoint, LDartLegLength, p2)
                Locate(RDartPoint, SideTop, RlegLength, p1)
                p1.Y = p1.Y - 0.25
                p2.Y = p2.Y - 0.25
                FilledRectangleMarking(p1)
                FilledRectangleMarking(p2)
                AddLineBP(SideTop, p2)
                AddLineBP(RDartPoint, p1)
                p0.Y = p0.Y - 0.5
                AddArcBP(p2, p0, p1)

            Case enumBodySide.LBodySide
                LegLength = LINELENGTH(RDartPoint, RSideWaist)
                LinePt(RDartPoint, RSideWaist, LegLength, SideDartAngle, RSideWaist)
        End Select

    End Sub

    ''used to calculate dart locations on the front predesigned curves
    Friend Sub CalcUpperFrontDarts(ByVal NeckPt As Point2d, ByRef ShoulderPt As Point2d,
    ByVal DartPoint As Point2d, ByRef UarmMid As Point2d, ByRef LArmMid As Point2d,
    ByRef ArmDepth As Point2d, ByVal SideDartAngle As Double,
    ByRef ShoulderRight As Point2d, ByRef ShoulderLeft As Point2d,
    ByRef ArmscyeTop As Point2d, ByRef ArmscyeBottom As Point2d)

        ' ShoulderRight sits ShoulderDartPos past the shoulder midpoint on the shoulder line as
        ' passed, since it is found before ShoulderPt moves. Example: a 5.0 shoulder with
        ' ShoulderDartPos 0.5 places it 3.0 from NeckPt.
        LegLength = LINELENGTH(NeckPt, ShoulderPt)
        LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
        Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

        ' Every style gets ArmscyeBottom from ArmscyeTop, and has LArmMid and ArmDepth replaced in
        ' place.
        LegLength = LINELENGTH(DartPoint, ArmscyeTop)
        LinePt(DartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
        LegLength = LINELENGTH(DartPoint, LArmMid)
        LinePt(DartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

        LegLength = LINELENGTH(DartPoint, ArmDepth)
        LinePt(DartPoint, ArmDepth, LegLength, SideDartAngle, ArmDepth)

        ' Styles not listed keep the two armscye ends apart and leave UarmMid and ShoulderPt as
        ' passed.
        Select Case udtStyle.FDarts
            Case enumDart.wShoulderdart
                ' The armscye ends collapse to one point, and UarmMid and ShoulderPt are moved by
                ' the same angle instead.
                ArmscyeTop.X = ArmscyeBottom.X
                ArmscyeTop.Y = ArmscyeBottom.Y
                LegLength = LINELENGTH(DartPoint, UarmMid)
                LinePt(DartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
                LegLength = LINELENGTH(DartPoint, ShoulderPt)
                LinePt(DartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
                LegLength = LINELENGTH(DartPoint, ShoulderRight)
                ' ShoulderLeft is ShoulderRight moved about DartPoint, giving the pair of shoulder
                ' ends that DrawFrontUpperDarts' shoulder case takes as dart legs.
                LinePt(DartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' Neckline and centre front darts rotate the shoulder but leave ShoulderLeft as passed.
            Case enumDart.wShoulderDartPleat, enumDart.wFrontShoulderDartPleat, enumDart.wFrontArmscyeShoulderDart
                ArmscyeTop.X = ArmscyeBottom.X
                ArmscyeTop.Y = ArmscyeBottom.Y
                LegLength = LINELENGTH(DartPoint, UarmMid)
                LinePt(DartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
                LegLength = LINELENGTH(DartPoint, ShoulderPt)
                LinePt(DartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
        End Select
    End Sub

    'used to calculate dart locations on the front predesigned curves for cowl necklines
    Friend Sub CalcCowlUpperFrontDarts(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d,
    ByRef DartPoint As Point2d, ByRef UarmMid As Point2d, ByRef LArmMid As Point2d,
    ByRef ArmDepth As Point2d, ByRef SideDartAngle As Double,
    ByRef ArmscyeTop As Point2d, ByRef ArmscyeBottom As Point2d)

        ' Applies the same moves as CalcUpperFrontDarts with no style check. The armscye ends stay
        ' apart, and no shoulder dart ends are made.
        LegLength = LINELENGTH(DartPoint, ArmscyeTop)
        LinePt(DartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
        LegLength = LINELENGTH(DartPoint, LArmMid)
        LinePt(DartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

        LegLength = LINELENGTH(DartPoint, ArmDepth)
        LinePt(DartPoint, ArmDepth, LegLength, SideDartAngle, ArmDepth)

        LegLength = LINELENGTH(DartPoint, UarmMid)
        LinePt(DartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
        LegLength = LINELENGTH(DartPoint, ShoulderPt)
        LinePt(DartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
        ' NeckPt is ByRef here, so the caller's neck point is moved as well.
        LegLength = LINELENGTH(DartPoint, NeckPt)
        LinePt(DartPoint, NeckPt, LegLength, SideDartAngle, NeckPt)
    End Sub
End Module
