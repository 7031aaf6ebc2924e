' Draws the lower-leg pieces of several pant styles onto the active CAD drawing: a chevron-hem
' back leg, three-tier front and back legs with squared or slanted tier seams, stirrup straps and
' a rolled cuff. Each routine derives knee-level and tier points from the hip, grain, hem, Ss and
' Inseam values passed in. It then emits geometry through AddLineBP, AddArcBP and DrawText,
' switching layer and colour on gActiveCAD before each lining or tier piece. The routines share
' module-level scratch values (dpP0, dpP1, P0, P1, P2, LegLength, MidHem, MidKnee), so none of
' them holds a value across calls. The tiered and puzzle routines store hem lengths in gdFHemline
' and gdBHemline, which the chevron routine adds into gdRuffleLength, so that sum reflects
' whichever of them ran last.
Option Strict Off
Option Explicit On

Partial Module modPantLengths

    ''' <summary>
    ''' Draws the back lower leg for the chevron style. When the finished length reaches past the
    ''' knee, PantLegStyle 1, 3 or 5 picks straight, flared or curved lower legs, each with a
    ''' pointed centre-back hem and lining lines; any other style value draws nothing in that
    ''' branch. Shorter lengths get only a side line to Ss and a crotch curve ending at Inseam. In
    ''' style 3 the ByRef Ss and Inseam are moved and the caller sees the new points.
    ''' </summary>
    Friend Sub DrawChevronPantsBackSSInseam(ByRef BSideHip As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d,
            ByRef BCrotchExt As Double, ByRef BCrotchPt As modStructures.Point2d, ByRef BGrain As Double,
            ByRef BHem As Double, ByRef Ss As modStructures.Point2d, ByRef Inseam As modStructures.Point2d)

        Dim SsK As Double
        Dim BKneeRight As modStructures.Point2d, BKneeLeft As modStructures.Point2d
        Dim Hem As modStructures.Point2d

        ' Knee level is the module-level FSideWaist.Y minus KneeDepth plus SsDrop; both knee
        ' points share this Y, and since it is the waist minus a depth, lower Y values lie further
        ' down the leg.
        SsK = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        'Locate pts.
        BKneeRight.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
        BKneeRight.Y = SsK
        BKneeLeft.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
        BKneeLeft.Y = SsK

        ' The styled lower leg is drawn only when the finished length exceeds the knee-to-crotch
        ' distance; otherwise the Else branch draws a plain leg ending at Ss and Inseam.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            Select Case udtStyle.PantLegStyle
                Case 1
                    'Pt 0 = BSideHip
                    dpP0.X = BSideHip.X
                    ' The side seam starts 1 + HipShape below the side hip point; every branch and
                    ' routine in this module uses the same start.
                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    Call AddLineBP(dpP0, BKneeRight)
                    'Pt 1 = Pt 4
                    dpP1.X = BKneeLeft.X
                    ' A control point a quarter inch above the left knee bends the crotch curve
                    ' through the arc.
                    dpP1.Y = BKneeLeft.Y + gdQuarterInch

                    Call AddArcBP(BKneeLeft, dpP1, BCrotchPt)  'Pt 5

                    If udtStyle.PantGusset Then
                        'locate gusset
                        LocatePtArc(BCrotchPt, dpP1, BKneeLeft, gdGussetLength / 2, P0)
                        Call FilledCircleMarking(P0)
                        Call CircleMarking(BCrotchPt)
                    End If

                    'center back
                    Call LocateMid(BKneeRight, BKneeLeft, Hem)
                    Hem.Y = Hem.Y - gdFourInches

                    Call AddLineBP(BKneeRight, Hem)
                    Call AddLineBP(BKneeLeft, Hem)

                    'add lining marks
                    Call gActiveCAD.SetLayer(-1, lyLSBack)
                    Call gActiveCAD.SetColor(-1, colLSBack)
                    Call AddLineBP(BKneeRight, Hem)
                    Call AddLineBP(BKneeLeft, Hem)
                    Call AddLineBP(BKneeRight, Ss)
                    Call AddLineBP(Inseam, BKneeLeft)

                    ' The grainline runs at the back grain X from one inch below the chevron point
                    ' to two inches past Ss.Y.
                    dpP0.X = BSideHip.X - BGrain
                    dpP0.Y = Hem.Y - gdOneInch
                    dpP1.X = BSideHip.X - BGrain
                    dpP1.Y = Ss.Y + gdTwoInches
                    Call DrawGrainline(dpP0, dpP1)

                Case 3
                    'pt 0 = BSideHip
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    Call AddLineBP(dpP0, BKneeRight)
                    dpP1.X = BKneeLeft.X
                    dpP1.Y = BKneeLeft.Y + gdQuarterInch

                    ' Same curve as style 1, but the arc is given from the crotch point to the
                    ' knee.
                    Call AddArcBP(BCrotchPt, dpP1, BKneeLeft)  'Pt 5

                    If udtStyle.PantGusset Then
                        'locate gusset
                        LocatePtArc(BCrotchPt, dpP1, BKneeLeft, gdGussetLength / 2, P0)
                        Call FilledCircleMarking(P0)
                        Call CircleMarking(BCrotchPt)
                    End If

                    'center back
                    Call LocateMid(BKneeRight, BKneeLeft, Hem)
                    Hem.Y = Hem.Y - gdFourInches

                    Call AddLineBP(BKneeRight, Hem)
                    Call AddLineBP(BKneeLeft, Hem)

                    'add lining marks
                    Call gActiveCAD.SetLayer(-1, lyLSBack)
                    Call gActiveCAD.SetColor(-1, colLSBack)
                    Call AddLineBP(BKneeRight, Hem)
                    Call AddLineBP(BKneeLeft, Hem)

                    ' Flare: each lower leg is swung about its knee by the angle INCHtoRAD derives
                    ' from half of PantFlare, with LegLength keeping its length. Ss is ByRef, so
                    ' the caller's point moves, and the grainline below uses the moved Ss.Y.
                    dAngle = INCHtoRAD(BKneeRight, Ss, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(BKneeRight, Ss)
                    Call LinePt(BKneeRight, Ss, LegLength, dAngle, Ss)
                    Call AddLineBP(BKneeRight, Ss)

                    dAngle = INCHtoRAD(BKneeLeft, Inseam, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(BKneeLeft, Inseam)
                    ' The negated angle swings the inseam the opposite way from the side seam, so
                    ' both edges of the hem spread apart.
                    Call LinePt(BKneeLeft, Inseam, LegLength, -dAngle, Inseam)
                    Call AddLineBP(BKneeLeft, Inseam)

                    'FAB_grain
                    dpP0.X = BSideHip.X - BGrain
                    dpP0.Y = Hem.Y - gdOneInch
                    dpP1.X = BSideHip.X - BGrain
                    dpP1.Y = Ss.Y + gdTwoInches
                    Call DrawGrainline(dpP0, dpP1)
                Case 5
                    'pt 0 = BSideHip
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    Call AddLineBP(dpP0, BKneeRight)

                    dpP1.X = BKneeLeft.X
                    dpP1.Y = BKneeLeft.Y + gdQuarterInch

                    Call AddArcBP(BKneeLeft, dpP1, BCrotchPt)  'Pt 5

                    If udtStyle.PantGusset Then
                        'locate gusset
                        LocatePtArc(BCrotchPt, dpP1, BKneeLeft, gdGussetLength / 2, P0)
                        Call FilledCircleMarking(P0)
                        Call CircleMarking(BCrotchPt)
                    End If

                    'center back
                    Call LocateMid(BKneeRight, BKneeLeft, Hem)
                    Hem.Y = Hem.Y - gdFourInches

                    Call AddLineBP(BKneeRight, Hem)
                    Call AddLineBP(BKneeLeft, Hem)

                    'add lining marks
                    Call gActiveCAD.SetLayer(-1, lyLSBack)
                    Call gActiveCAD.SetColor(-1, colLSBack)
                    Call AddLineBP(BKneeRight, Hem)
                    Call AddLineBP(BKneeLeft, Hem)


                    ' Style 5 curves the lower legs: each arc runs from a knee through a control
                    ' point a quarter inch above its hem end.
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + gdQuarterInch
                    Call AddArcBP(BKneeRight, dpP1, Ss)

                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + gdQuarterInch
                    Call AddArcBP(BKneeLeft, dpP1, Inseam)


                    dpP0.X = BSideHip.X - BGrain
                    dpP0.Y = Hem.Y - gdOneInch
                    dpP1.X = BSideHip.X - BGrain
                    dpP1.Y = Ss.Y + gdTwoInches
                    Call DrawGrainline(dpP0, dpP1)

            End Select

        Else
            ' Short leg: a straight side seam from the hip start to Ss and a crotch curve from
            ' Inseam, bent by a control point a quarter inch above Inseam.
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
            Call AddLineBP(dpP0, Ss)

            dpP1.X = Inseam.X
            dpP1.Y = Inseam.Y + gdQuarterInch
            Call AddArcBP(Inseam, dpP1, BCrotchPt)

            If udtStyle.PantGusset Then
                LocatePtArc(BCrotchPt, dpP1, Inseam, gdGussetLength / 2, P0)
                Call FilledCircleMarking(P0)
                Call CircleMarking(BCrotchPt)
            End If

        End If


        ' The ruffle length is the sum of the front and back hem lengths that the tiered or puzzle
        ' routines last stored.
        gdRuffleLength = gdFHemline + gdBHemline

    End Sub


    ''' <summary>
    ''' Replaces the front lower leg with three stacked rectangular tiers that each grow wider. Knee
    ''' level is the midpoint Y of FCrotchPt and Inseam, and midpoints between the knees and the hem
    ''' points set the tier seams. Left-side points all take FHip.X and right-side points
    ''' FKneeCrotch.X, so each tier starts as a rectangle. Ss.X and Inseam.X are written back to the
    ''' caller, and gdFHemline is set.
    ''' </summary>
    Friend Sub DrawTieredPantsFrontSSInseam(ByRef FSideHip As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d,
            ByRef FCrotchExt As Double, ByRef FCrotchPt As modStructures.Point2d, ByRef FGrain As Double,
            ByRef FHem As Double, ByRef Ss As modStructures.Point2d, ByRef Inseam As modStructures.Point2d)

        Dim SsK As Double
        Dim FKneeLeft As modStructures.Point2d, FKneeRight As modStructures.Point2d
        Dim FHip As modStructures.Point2d
        Dim FSsx As modStructures.Point2d, FKneeCrotch As modStructures.Point2d
        Dim FInseam As modStructures.Point2d

        ' Knee level comes from halfway between the crotch point and Inseam, not from the
        ' KneeDepth setting.
        Call LocateMid(FCrotchPt, Inseam, dpP0)
        SsK = dpP0.Y

        ' Front knees are symmetric about FSideHip.X + FGrain; the grain is added here and
        ' subtracted on the back.
        FKneeLeft.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
        FKneeLeft.Y = SsK
        FKneeRight.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
        FKneeRight.Y = SsK

        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
        ' Tier 1 top seam: FKneeCrotch lies halfway from the crotch to the right knee, and FHip
        ' halfway from the side-hip start to the left knee, then takes FKneeCrotch.Y so the seam
        ' is level.
        Call LocateMid(FCrotchPt, FKneeRight, FKneeCrotch)
        Call LocateMid(dpP0, FKneeLeft, FHip)
        FHip.Y = FKneeCrotch.Y
        ' The tier 2/3 seam runs from FSsx, halfway from the left knee to Ss, to FInseam, halfway
        ' from the right knee to Inseam, and is levelled on FInseam.Y.
        Call LocateMid(FKneeRight, Inseam, FInseam)
        Call LocateMid(FKneeLeft, Ss, FSsx)
        FSsx.Y = FInseam.Y
        ' Squaring: every left edge takes FHip.X and every right edge FKneeCrotch.X, so all tiers
        ' begin as wide as the tier 1 top seam.
        FKneeLeft.X = FHip.X
        FSsx.X = FHip.X
        Ss.X = FHip.X
        FKneeRight.X = FKneeCrotch.X
        FInseam.X = FKneeCrotch.X
        Inseam.X = FKneeCrotch.X

        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
        ' Shell above the tiers: side seam to FHip, crotch curve down to FKneeCrotch, and the
        ' level tier seam. The arc must be drawn before FKneeCrotch is moved below.
        Call AddLineBP(dpP0, FHip)
        dpP1.X = FKneeCrotch.X
        dpP1.Y = FKneeCrotch.Y + gdQuarterInch
        Call AddArcBP(FCrotchPt, dpP1, FKneeCrotch)
        Call AddLineBP(FHip, FKneeCrotch)

        Call gActiveCAD.SetLayer(-1, lyLSFront)
        Call gActiveCAD.SetColor(-1, colLSFront)
        ' LegLength is the tier 1 top width, since both ends share a Y. The right edge is pushed
        ' out by 1.5 times that width: with a width of 10, tier 1 becomes 25 wide.
        LegLength = LINELENGTH(FHip, FKneeCrotch)
        FKneeCrotch.X = FKneeCrotch.X + LegLength * 1.5
        FKneeRight.X = FKneeCrotch.X
        Call AddLineBP(FHip, FKneeCrotch)
        Call AddLineBP(FHip, FKneeLeft)
        Call AddLineBP(FKneeCrotch, FKneeRight)
        Call AddLineBP(FKneeLeft, FKneeRight)

        ' Each label sits gdtwo right of its tier's top-left corner and one inch down.
        dpP0.X = FHip.X + gdtwo
        dpP0.Y = FHip.Y - gdOneInch
        gsPieceName = "Tier 1"
        Call DrawText(dpP0, lyLSFront)


        'tier 2
        Call gActiveCAD.SetLayer(-1, lyLSSFront)
        Call gActiveCAD.SetColor(-1, colLSSFront)
        ' Tier 2's right edge moves a further 1.5 widths beyond tier 1's new edge while the left
        ' edge stays at FHip.X; with width 10, tier 2 is 40 wide.
        FKneeRight.X = FKneeRight.X + LegLength * 1.5
        FInseam.X = FKneeRight.X
        Call AddLineBP(FKneeLeft, FKneeRight)
        Call AddLineBP(FKneeLeft, FSsx)
        Call AddLineBP(FKneeRight, FInseam)
        Call AddLineBP(FSsx, FInseam)

        dpP0.X = FKneeLeft.X + gdtwo
        dpP0.Y = FKneeLeft.Y - gdOneInch
        gsPieceName = "Tier 2"
        Call DrawText(dpP0, lyLSSFront)

        'tier 3
        Call gActiveCAD.SetLayer(-1, lyLCFront)
        Call gActiveCAD.SetColor(-1, colLCFront)
        ' Tier 3 grows another 1.5 widths, to 55 for width 10. Inseam.X is ByRef, so the caller
        ' sees the widened hem point.
        FInseam.X = FInseam.X + LegLength * 1.5
        Inseam.X = FInseam.X
        Call AddLineBP(FSsx, FInseam)
        Call AddLineBP(FSsx, Ss)
        Call AddLineBP(FInseam, Inseam)
        Call AddLineBP(Ss, Inseam)

        ' gdFHemline is the bottom edge of tier 3; the chevron routine reads it for
        ' gdRuffleLength.
        gdFHemline = LINELENGTH(Ss, Inseam)

        dpP0.X = FSsx.X + gdtwo
        dpP0.Y = FSsx.Y - gdOneInch
        gsPieceName = "Tier 3"
        Call DrawText(dpP0, lyLCFront)
    End Sub


    ''' <summary>
    ''' Back counterpart of the tiered front: knees are centred on BSideHip.X - BGrain, the crotch
    ''' side is on the left, and each tier extends leftward by 1.5 times the tier 1 top width. Ss.X,
    ''' Inseam.X and gdBHemline are written for the caller.
    ''' </summary>
    Friend Sub DrawTieredPantsBackSSInseam(ByRef BSideHip As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d,
                ByRef BCrotchExt As Double, ByRef BCrotchPt As modStructures.Point2d, ByRef BGrain As Double,
                ByRef BHem As Double, ByRef Ss As modStructures.Point2d, ByRef Inseam As modStructures.Point2d)

        Dim SsK As Double
        Dim BKneeRight As modStructures.Point2d, BKneeLeft As modStructures.Point2d
        Dim BHip As modStructures.Point2d
        Dim BSsx As modStructures.Point2d
        Dim BKneeCrotch As modStructures.Point2d
        Dim BKneeInseam As modStructures.Point2d

        Call LocateMid(BCrotchPt, Inseam, dpP0)
        SsK = dpP0.Y
        'Locate pts.

        BKneeRight.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
        BKneeRight.Y = SsK
        BKneeLeft.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
        BKneeLeft.Y = SsK

        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        ' BKneeCrotch pairs the crotch with the left knee and BHip pairs the hip with the right
        ' knee, the reverse of the front, because the back crotch lies on the left.
        Call LocateMid(BCrotchPt, BKneeLeft, BKneeCrotch)
        Call LocateMid(dpP0, BKneeRight, BHip)
        BHip.Y = BKneeCrotch.Y
        Call LocateMid(BKneeLeft, Inseam, BKneeInseam)
        Call LocateMid(BKneeRight, Ss, BSsx)
        BSsx.Y = BKneeInseam.Y
        ' Right edges take BHip.X and left edges BKneeCrotch.X, squaring each tier.
        BKneeRight.X = BHip.X
        BSsx.X = BHip.X
        Ss.X = BHip.X
        BKneeLeft.X = BKneeCrotch.X
        BKneeInseam.X = BKneeCrotch.X
        Inseam.X = BKneeCrotch.X

        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        Call AddLineBP(dpP0, BHip)
        dpP1.X = BKneeCrotch.X
        dpP1.Y = BKneeCrotch.Y + gdQuarterInch
        ' A control point a quarter inch above BKneeCrotch bends the crotch arc, which must be
        ' drawn before BKneeCrotch moves.
        Call AddArcBP(BKneeCrotch, dpP1, BCrotchPt)
        Call AddLineBP(BHip, BKneeCrotch)


        'Tier 1
        Call gActiveCAD.SetLayer(-1, lyLSBack)
        Call gActiveCAD.SetColor(-1, colLSBack)
        LegLength = LINELENGTH(BHip, BKneeCrotch)
        ' Subtracting grows the tier leftward; a top width of 10 gives tier widths 25, 40 and 55
        ' as on the front.
        BKneeCrotch.X = BKneeCrotch.X - LegLength * 1.5
        BKneeLeft.X = BKneeCrotch.X
        Call AddLineBP(BHip, BKneeCrotch)
        Call AddLineBP(BHip, BKneeRight)
        Call AddLineBP(BKneeCrotch, BKneeLeft)
        Call AddLineBP(BKneeRight, BKneeLeft)

        ' Labels go five inches left of the fixed right edge, inside the tier.
        dpP0.X = BHip.X - gdOneInch * 5
        dpP0.Y = BHip.Y - gdOneInch
        gsPieceName = "Tier 1"
        Call DrawText(dpP0, lyLSBack)

        ' tier 2
        Call gActiveCAD.SetLayer(-1, lyLSSBack)
        Call gActiveCAD.SetColor(-1, colLSSBack)
        BKneeLeft.X = BKneeLeft.X - LegLength * 1.5
        BKneeInseam.X = BKneeLeft.X
        Call AddLineBP(BKneeRight, BKneeLeft)
        Call AddLineBP(BKneeRight, BSsx)
        Call AddLineBP(BKneeLeft, BKneeInseam)
        Call AddLineBP(BSsx, BKneeInseam)

        dpP0.X = BKneeRight.X - gdOneInch * 5
        dpP0.Y = BKneeRight.Y - gdOneInch
        gsPieceName = "Tier 2"
        Call DrawText(dpP0, lyLSSBack)

        'tier 3
        Call gActiveCAD.SetLayer(-1, lyLCBack)
        Call gActiveCAD.SetColor(-1, colLCBack)
        BKneeInseam.X = BKneeInseam.X - LegLength * 1.5
        Inseam.X = BKneeInseam.X
        Call AddLineBP(BSsx, BKneeInseam)
        Call AddLineBP(BSsx, Ss)
        Call AddLineBP(Inseam, BKneeInseam)
        Call AddLineBP(Ss, Inseam)

        ' gdBHemline is the tier 3 bottom edge; the chevron routine reads it for gdRuffleLength.
        gdBHemline = LINELENGTH(Ss, Inseam)
        dpP0.X = BSsx.X - gdOneInch * 5
        dpP0.Y = BSsx.Y - gdOneInch
        gsPieceName = "Tier 3"
        Call DrawText(dpP0, lyLCBack)

    End Sub


    ''' <summary>
    ''' Uses the same tier points as the tiered front, but keeps their natural widths and tilts the
    ''' tier seams instead of squaring X. Each seam end is moved two or three inches up or down. Ss
    ''' and Inseam are left unchanged; gdFHemline is set, and hemline style 3 adds a godet marking.
    ''' </summary>
    Friend Sub DrawPuzzlePantsFrontSSInseam(ByRef FSideHip As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d,
                ByRef FCrotchExt As Double, ByRef FCrotchPt As modStructures.Point2d, ByRef FGrain As Double, ByRef FHem As Double,
                ByRef Ss As modStructures.Point2d, ByRef Inseam As modStructures.Point2d)

        Dim SsK As Double
        Dim FKneeLeft As modStructures.Point2d, FKneeRight As modStructures.Point2d
        Dim FHip As modStructures.Point2d
        Dim FSsx As modStructures.Point2d, FKneeCrotch As modStructures.Point2d
        Dim FInseam As modStructures.Point2d

        Call LocateMid(FCrotchPt, Inseam, dpP0)
        SsK = dpP0.Y

        FKneeLeft.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
        FKneeLeft.Y = SsK
        FKneeRight.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
        FKneeRight.Y = SsK
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
        Call LocateMid(FCrotchPt, FKneeRight, FKneeCrotch)
        Call LocateMid(dpP0, FKneeLeft, FHip)
        FHip.Y = FKneeCrotch.Y
        Call LocateMid(FKneeRight, Inseam, FInseam)
        Call LocateMid(FKneeLeft, Ss, FSsx)
        FSsx.Y = FInseam.Y

        ' The offsets come after the levelling, so each seam tilts from a shared base. The top
        ' seam rises 3 inches at FHip only. The tier 1/2 seam runs from -2 at the left knee to +2
        ' at the right, a 4-inch tilt. The tier 2/3 seam runs from +3 to -3, a 6-inch tilt.
        FHip.Y = FHip.Y + gdThreeInches
        FKneeRight.Y = FKneeRight.Y + gdTwoInches

        FKneeLeft.Y = FKneeLeft.Y - gdTwoInches
        FSsx.Y = FSsx.Y + gdThreeInches
        FInseam.Y = FInseam.Y - gdThreeInches

        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
        Call AddLineBP(dpP0, FHip)

        dpP1.X = FKneeCrotch.X
        dpP1.Y = FKneeCrotch.Y + gdQuarterInch
        ' The crotch arc ends at the unshifted FKneeCrotch, which is also the right end of the
        ' tier 1 top seam.
        Call AddArcBP(FCrotchPt, dpP1, FKneeCrotch)
        Call AddLineBP(FHip, FKneeCrotch)
        Call gActiveCAD.SetLayer(-1, lyLSFront)
        Call gActiveCAD.SetColor(-1, colLSFront)
        LegLength = LINELENGTH(FHip, FKneeCrotch)
        Call AddLineBP(FHip, FKneeCrotch)
        Call AddLineBP(FHip, FKneeLeft)
        Call AddLineBP(FKneeCrotch, FKneeRight)
        Call AddLineBP(FKneeLeft, FKneeRight)
        ' The label sits four inches below the raised FHip so it clears the slanted seam.
        dpP0.X = FHip.X + gdTwo
        dpP0.Y = FHip.Y - gdFourInches
        gsPieceName = "Tier 1"
        Call DrawText(dpP0, lyLSFront)

        Call gActiveCAD.SetLayer(-1, lyLSSFront)
        Call gActiveCAD.SetColor(-1, colLSSFront)
        Call AddLineBP(FKneeLeft, FKneeRight)
        Call AddLineBP(FKneeLeft, FSsx)
        Call AddLineBP(FKneeRight, FInseam)
        Call AddLineBP(FSsx, FInseam)

        dpP0.X = FKneeLeft.X + gdTwo
        dpP0.Y = FKneeLeft.Y - gdOneInch
        gsPieceName = "Tier 2"
        Call DrawText(dpP0, lyLSSFront)

        Call gActiveCAD.SetLayer(-1, lyLCFront)
        Call gActiveCAD.SetColor(-1, colLCFront)
        Call AddLineBP(FSsx, FInseam)
        Call AddLineBP(FSsx, Ss)
        Call AddLineBP(FInseam, Inseam)
        Call AddLineBP(Ss, Inseam)

        gdFHemline = LINELENGTH(Ss, Inseam)

        ' Hemline style 3 adds a godet marking. P0 is the hem midpoint and dpP1 an apex
        ' GodetHeight above it. A centre line and two lines from SeamAll either side of P0 meet at
        ' the apex, which gets a filled circle. dpP1 must keep the apex while dpP0 is reused for
        ' both base points.
        If udtStyle.PantsHemline = 3 Then
            Call LocateMid(Ss, Inseam, P0)
            dpP1.X = P0.X
            dpP1.Y = P0.Y + udtSetting.GodetHeight

            Call DrawPleatCenter(dpP1, P0)
            dpP0.X = P0.X + udtSetting.SeamAll
            dpP0.Y = P0.Y
            Call DrawPleatCenter(dpP0, dpP1)
            dpP0.X = P0.X - udtSetting.SeamAll
            dpP0.Y = P0.Y
            Call DrawPleatCenter(dpP0, dpP1)
            Call FilledCircleMarking(dpP1)

        End If

        dpP0.X = FSsx.X + gdTwo
        dpP0.Y = FSsx.Y - gdFourInches
        gsPieceName = "Tier 3"
        Call DrawText(dpP0, lyLCFront)

    End Sub


    ''' <summary>
    ''' Back counterpart of the puzzle front: the same slanted tier seams, with the knee offsets
    ''' swapped so the tilt mirrors the front, and labels placed left of the right-side points.
    ''' Stores gdBHemline.
    ''' </summary>
    Friend Sub DrawPuzzlePantsBackSSInseam(ByRef BSideHip As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d,
                ByRef BCrotchExt As Double, ByRef BCrotchPt As modStructures.Point2d, ByRef BGrain As Double, ByRef BHem As Double,
                ByRef Ss As modStructures.Point2d, ByRef Inseam As modStructures.Point2d)

        Dim SsK As Double
        Dim BKneeRight As modStructures.Point2d, BKneeLeft As modStructures.Point2d
        Dim BHip As modStructures.Point2d
        Dim BSsx As modStructures.Point2d
        Dim BKneeCrotch As modStructures.Point2d
        Dim BKneeInseam As modStructures.Point2d

        Call LocateMid(BCrotchPt, Inseam, dpP0)
        SsK = dpP0.Y
        'Locate pts.

        BKneeRight.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
        BKneeRight.Y = SsK
        BKneeLeft.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
        BKneeLeft.Y = SsK

        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)

        'locate midway points
        Call LocateMid(BCrotchPt, BKneeLeft, BKneeCrotch)
        Call LocateMid(dpP0, BKneeRight, BHip)
        BHip.Y = BKneeCrotch.Y
        Call LocateMid(BKneeLeft, Inseam, BKneeInseam)
        Call LocateMid(BKneeRight, Ss, BSsx)
        BSsx.Y = BKneeInseam.Y

        ' The right knee drops 2 and the left rises 2, the reverse of the front; the top and
        ' bottom seam offsets match the front.
        BHip.Y = BHip.Y + gdThreeInches
        BKneeLeft.Y = BKneeLeft.Y + gdTwoInches

        BKneeRight.Y = BKneeRight.Y - gdTwoInches
        BSsx.Y = BSsx.Y + gdThreeInches
        BKneeInseam.Y = BKneeInseam.Y - gdThreeInches

        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        Call AddLineBP(dpP0, BHip)

        dpP1.X = BKneeCrotch.X
        dpP1.Y = BKneeCrotch.Y + gdQuarterInch
        ' The arc runs from the unshifted BKneeCrotch to the crotch point through a control point
        ' a quarter inch up.
        Call AddArcBP(BKneeCrotch, dpP1, BCrotchPt)
        Call AddLineBP(BHip, BKneeCrotch)

        'tier 1

        Call gActiveCAD.SetLayer(-1, lyLSBack)
        Call gActiveCAD.SetColor(-1, colLSBack)
        LegLength = LINELENGTH(BHip, BKneeCrotch)
        Call AddLineBP(BHip, BKneeCrotch)
        Call AddLineBP(BHip, BKneeRight)
        Call AddLineBP(BKneeCrotch, BKneeLeft)
        Call AddLineBP(BKneeRight, BKneeLeft)

        dpP0.X = BHip.X - gdOneInch * 5
        dpP0.Y = BHip.Y - gdFourInches
        gsPieceName = "Tier 1"
        Call DrawText(dpP0, lyLSBack)

        'tier 2
        Call gActiveCAD.SetLayer(-1, lyLSSBack)
        Call gActiveCAD.SetColor(-1, colLSSBack)
        Call AddLineBP(BKneeRight, BKneeLeft)
        Call AddLineBP(BKneeRight, BSsx)
        Call AddLineBP(BKneeLeft, BKneeInseam)
        Call AddLineBP(BSsx, BKneeInseam)

        dpP0.X = BKneeRight.X - gdOneInch * 5
        dpP0.Y = BKneeRight.Y - gdTwoInches
        gsPieceName = "Tier 2"
        Call DrawText(dpP0, lyLSSBack)

        'tier 3

        Call gActiveCAD.SetLayer(-1, lyLCBack)
        Call gActiveCAD.SetColor(-1, colLCBack)
        Call AddLineBP(BSsx, BKneeInseam)
        Call AddLineBP(BSsx, Ss)
        Call AddLineBP(Inseam, BKneeInseam)
        Call AddLineBP(Ss, Inseam)

        ' The godet marking below is built the same way as on the front, from the midpoint of this
        ' hem.
        gdBHemline = LINELENGTH(Ss, Inseam)

        If udtStyle.PantsHemline = 3 Then

            Call LocateMid(Ss, Inseam, P0)
            dpP1.X = P0.X
            dpP1.Y = P0.Y + udtSetting.GodetHeight

            Call DrawPleatCenter(dpP1, P0)
            dpP0.X = P0.X + udtSetting.SeamAll
            dpP0.Y = P0.Y
            Call DrawPleatCenter(dpP0, dpP1)
            dpP0.X = P0.X - udtSetting.SeamAll
            dpP0.Y = P0.Y
            Call DrawPleatCenter(dpP0, dpP1)
            Call FilledCircleMarking(dpP1)

        End If

        dpP0.X = BSsx.X - gdOneInch * 4
        dpP0.Y = BSsx.Y - gdFourInches
        gsPieceName = "Tier 3"
        Call DrawText(dpP0, lyLCBack)

    End Sub


    ''' <summary>
    ''' Draws a stirrup strap below the front hem. Tabs extend past Ss and Inseam and end in
    ''' one-inch turns, joined by an arc through a point five-eighths inch up from the hem centre
    ''' toward the knee. The points are ByVal, so the caller's values are untouched, but the
    ''' module-level MidHem and MidKnee are overwritten.
    ''' </summary>
    Friend Sub StirrupsFront(ByVal Ss As modStructures.Point2d, ByVal Inseam As modStructures.Point2d, ByVal FKneeInseam As modStructures.Point2d, ByVal FKneeSs As modStructures.Point2d)
        Dim StirrupcL As modStructures.Point2d, StirrupcSR As modStructures.Point2d, StirrupcSL As modStructures.Point2d, StirrupcIR As modStructures.Point2d, StirrupcIL As modStructures.Point2d

        Call LocateMid(Inseam, Ss, MidHem)
        Call LocateMid(FKneeInseam, FKneeSs, MidKnee)

        ' StirrupcL is the arc's middle point, gdFiveEightsInch from the hem midpoint along the
        ' line to the knee midpoint.
        Call Locate(MidHem, MidKnee, gdFiveEightsInch, StirrupcL)

        ' The negative distance places StirrupcIL gdtwo from Inseam on the side away from the
        ' knee, extending the inseam past the hem.
        Call Locate(Inseam, FKneeInseam, -gdtwo, StirrupcIL)
        ' StirrupcIR starts one inch from StirrupcIL toward Inseam, then LinePt swings it about
        ' StirrupcIL by gdRAngle at the same one-inch length to form the tab end.
        Call Locate(StirrupcIL, Inseam, gdOneInch, StirrupcIR)
        Call LinePt(StirrupcIL, StirrupcIR, gdOneInch, gdRAngle, StirrupcIR)
        Call AddLineBP(Inseam, StirrupcIL)
        Call AddLineBP(StirrupcIL, StirrupcIR)

        Call Locate(Ss, FKneeSs, -gdtwo, StirrupcSL)
        Call Locate(StirrupcSL, Ss, gdOneInch, StirrupcSR)
        ' The side tab uses the negated angle, so it turns the opposite way from the inseam tab.
        Call LinePt(StirrupcSL, StirrupcSR, gdOneInch, -gdRAngle, StirrupcSR)
        Call AddLineBP(Ss, StirrupcSL)
        Call AddLineBP(StirrupcSL, StirrupcSR)

        Call AddArcBP(StirrupcIR, StirrupcL, StirrupcSR)


    End Sub


    ''' <summary>
    ''' Back strap built the same way as the front, with the gdRAngle signs swapped between the
    ''' inseam and side tabs to match the mirrored back piece.
    ''' </summary>
    Friend Sub StirrupsBack(ByVal Ss As modStructures.Point2d, ByVal Inseam As modStructures.Point2d, ByVal BKneeInseam As modStructures.Point2d, ByVal BKneeSs As modStructures.Point2d)
        Dim StirrupcL As modStructures.Point2d, StirrupcSR As modStructures.Point2d, StirrupcSL As modStructures.Point2d, StirrupcIR As modStructures.Point2d, StirrupcIL As modStructures.Point2d

        Call LocateMid(Inseam, Ss, MidHem)
        Call LocateMid(BKneeInseam, BKneeSs, MidKnee)

        Call Locate(MidHem, MidKnee, gdFiveEightsInch, StirrupcL)

        Call Locate(Inseam, BKneeInseam, -gdtwo, StirrupcIL)
        Call Locate(StirrupcIL, Inseam, gdOneInch, StirrupcIR)
        Call LinePt(StirrupcIL, StirrupcIR, gdOneInch, -gdRAngle, StirrupcIR)
        Call AddLineBP(Inseam, StirrupcIL)
        Call AddLineBP(StirrupcIL, StirrupcIR)

        Call Locate(Ss, BKneeSs, -gdtwo, StirrupcSL)
        Call Locate(StirrupcSL, Ss, gdOneInch, StirrupcSR)
        Call LinePt(StirrupcSL, StirrupcSR, gdOneInch, gdRAngle, StirrupcSR)
        Call AddLineBP(Ss, StirrupcSL)
        Call AddLineBP(StirrupcSL, StirrupcSR)

        Call AddArcBP(StirrupcIR, StirrupcL, StirrupcSR)

    End Sub


    ''' <summary>
    ''' Draws a turned-back cuff across the bottom of a leg or sleeve. On each side the point Width
    ''' up the seam is reflected about the bottom corner to find the fold point. Bands then hang
    ''' Width below the fold, and non-Hiking styles add a second band another Width lower. Any
    ''' exception goes to GeneralError with this method's name.
    ''' </summary>
    Friend Sub RolledCuff(ByRef LeftTop As modStructures.Point2d, ByRef LeftBot As modStructures.Point2d, ByRef RightTop As modStructures.Point2d, ByRef RightBot As modStructures.Point2d)


        'PURPOSE: SET CUFF WIDTH BASED ON SLEEVE OR PANS.
        'FOR THE ARMS,    P0 IS A POINT USED IN THE MIDDLE OF THE CUFF
        'P1 IS THE TOP LEFT POINT OF THE CUFF
        'P2 IS THE TOP RIGHT POINT OF THE CUFF


        Try
            Dim Width As Double

            ' Pants use PantCuffWidth; every other garment type uses SleeveCuffWidth.
            If giGarmentType = gtPants Then
                Width = udtSetting.PantCuffWidth
            Else
                Width = udtSetting.SleeveCuffWidth
            End If

            ' P0 is Width up the seam from LeftBot, and dpP1 is Width left of P0 at LeftBot's Y.
            ' Swinging P0 by twice the angle CalcAngle returns for these points gives P1, the fold
            ' point, still Width from LeftBot.
            Call Locate(LeftBot, LeftTop, Width, P0)
            dpP1.X = P0.X - Width
            dpP1.Y = LeftBot.Y
            DartAngle = CalcAngle(LeftBot, P0, dpP1)
            Call LinePt(LeftBot, P0, Width, DartAngle * 2, P1)
            Call AddLineBP(LeftBot, P1)
            ' The first band edge runs from LeftBot.X at Width below the fold up to P1.
            dpP0.X = LeftBot.X
            dpP0.Y = P1.Y - Width
            Call AddLineBP(dpP0, P1)

            ' Non-Hiking styles add a diagonal from that edge down to 2 * Width below P1, starting
            ' the second band.
            If udtStyleText.LStyle <> "Hiking" Then
                dpP0.X = LeftBot.X
                dpP0.Y = P1.Y - Width
                dpP1.X = P1.X
                dpP1.Y = P1.Y - Width * 2
                Call AddLineBP(dpP0, dpP1)
            End If

            Call Locate(RightBot, RightTop, Width, P0)
            dpP1.X = P0.X - Width
            dpP1.Y = RightBot.Y
            DartAngle = CalcAngle(RightBot, P0, dpP1)
            Call LinePt(RightBot, P0, Width, DartAngle * 2, P2)
            ' P2 takes P1's Y so the fold line between the two sides is level, even when the seams
            ' differ.
            P2.Y = P1.Y
            Call AddLineBP(RightBot, P2)
            dpP0.X = RightBot.X
            dpP0.Y = P2.Y - Width
            Call AddLineBP(dpP0, P2)

            ' The fold line is drawn in hemline style.
            Call DrawHemline(P1, P2)

            dpP0.X = LeftBot.X
            dpP0.Y = P1.Y - Width
            dpP1.X = RightBot.X
            dpP1.Y = P2.Y - Width

            ' The lower band edge is a plain line for Hiking and a hemline otherwise.
            If udtStyleText.LStyle = "Hiking" Then
                Call AddLineBP(dpP0, dpP1)
            Else
                Call DrawHemline(dpP0, dpP1)
            End If


            ' Second band for non-Hiking styles: the right diagonal and the bottom edge at 2 *
            ' Width below the fold.
            If udtStyleText.LStyle <> "Hiking" Then
                dpP0.X = RightBot.X
                dpP0.Y = P2.Y - Width
                dpP1.X = P2.X
                dpP1.Y = P2.Y - Width * 2
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = P1.X
                dpP0.Y = P1.Y - Width * 2
                dpP1.X = P2.X
                dpP1.Y = P2.Y - Width * 2
                Call AddLineBP(dpP0, dpP1)
            End If
        Catch ex As Exception
            ' The current method's name is taken by reflection so GeneralError can report where
            ' the failure happened.
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ProcName, ex)
        End Try


    End Sub


End Module
