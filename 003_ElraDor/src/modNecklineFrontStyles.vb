' Builds front neckline outlines, with one Friend Sub per style. Each routine takes the side-neck
' point, a finishing length, and a layer and colour. Each routine that uses the centre-front neck
' point first refreshes it through GetCfNeckPoint. It then derives its shape points from that
' point, the side-neck point and the udtSetting/udtMeas values, and emits the outline as straight
' segments (AddLineBP) and three-point arcs (AddArcBP). Working points are module-level fields
' shared by every routine, so each call overwrites what the previous one left. Many routines
' negate X when giFBodySide is 1 and publish results in gdFNeckLength, gdpCfWaistPt or gdpFNeckPt.
' The Pointed, NotchedSquare and PointedSweetheart styles read gdpFNeckPt, so they depend on some
' earlier code having set it.
Option Explicit On
Module modNecklineFrontStyles

    ''' <summary>
    ''' Scratch points shared by all routines. Several routines assign dpP1 more than once within a
    ''' single call, so each AddArcBP that uses it must run before the next reassignment.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d

    ''' <summary>
    ''' Shared working points. Oval, Star, Tunic, TunicKeyhole, NotchedVee and PointedSweetheart
    ''' declare locals with some of these names, and those locals hide the fields inside those
    ''' routines.
    ''' </summary>
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d

    ''' <summary>
    ''' Private to the module and never assigned in it, so it keeps Double's default of zero. Every
    ''' "BustAdj * 2" term below therefore adds nothing, and DrawTriangleNeckButtonExtension always
    ''' receives 0.
    ''' </summary>
    Dim BustAdj As Double

    ''' <summary>
    ''' Top and bottom of the centre-front opening in the styles that cut below the neck point. They
    ''' are overwritten by each routine that uses them.
    ''' </summary>
    Dim CenterTop As Point2d
    Dim CenterBottom As Point2d

    Dim FNeckPt As Point2d

    Dim FExtension As Double
    Dim BExtension As Double

    ''' <summary>
    ''' Temporary length reused for unrelated measurements. Petal assigns it twice in one call, and
    ''' the second value is the one used afterwards.
    ''' </summary>
    Dim LegLength As Double
    ''' <summary>
    ''' Refreshed by GetCfNeckPoint near the start of each routine that uses it, so a value left
    ''' over from another style is never used.
    ''' </summary>
    Dim CfNeckPt As Point2d
    Dim CfWaistPt As Point2d

    Friend Sub DrawFrontBellNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Call GetCfNeckPoint(CfNeckPt)
        ' The peak sits 0.5 in from the side-neck X (less FNeckWidth) and 2 above the CF neck
        ' height. Example: FNeckPt.X = -3, FNeckWidth = 0, CfNeckPt.Y = 14, FNeckHeight = 0 gives
        ' P0 = (-2.5, 16).
        P0.X = FNeckPt.X + 0.5 - udtSetting.FNeckWidth
        P0.Y = CfNeckPt.Y + 2 + udtSetting.FNeckHeight

        ' The first arc's middle point is 0.125 further along X than P0 and 1 higher.
        dpP1.X = FNeckPt.X + 0.625 - udtSetting.FNeckWidth
        dpP1.Y = P0.Y + 1

        Call AddArcBP(FNeckPt, dpP1, P0)

        ' dpP1 is reassigned here after the first arc has used it. The second arc runs from dpP0
        ' (0.5 off CF, 1 above the neck point) up to the peak P0.
        dpP0.X = CfNeckPt.X - 0.5
        dpP0.Y = CfNeckPt.Y + 1
        dpP1.X = CfNeckPt.X - 1
        dpP1.Y = dpP0.Y


        Call AddArcBP(dpP0, dpP1, P0)

        ' The last arc joins the CF neck point to dpP0 through a point 0.25 off CF at neck height.
        ' The three arcs therefore chain FNeckPt → P0 → dpP0 → CfNeckPt.
        dpP1.X = CfNeckPt.X - 0.25
        dpP1.Y = CfNeckPt.Y

        Call AddArcBP(CfNeckPt, dpP1, dpP0)

    End Sub

    Friend Sub DrawFrontDiagonalKeyholeNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Call GetCfNeckPoint(CfNeckPt)
        ' The keyhole reference line is built at X = 0, 0.5 below udtMeas.Cf, with a second point
        ' 0.5 toward negative X. It is not built at CfNeckPt.
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf - 0.5

        dpP1.X = dpP0.X - 0.5
        dpP1.Y = dpP0.Y
        ' Two points are taken from the arc defined by dpP0, dpP1 and FNeckPt, using parameters
        ' 0.5 and 0.75. P0 becomes the junction of the two drawn arcs, and P1 becomes the middle
        ' point of the outer one.
        Call LocatePtArc(dpP0, dpP1, FNeckPt, 0.5, P0)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, 0.75, P1)

        Call AddArcBP(FNeckPt, P1, P0)
        ' The inner arc's middle point sits 0.25 below and 0.25 toward negative X from P0.
        dpP1.X = P0.X - 0.25
        dpP1.Y = P0.Y - 0.25

        Call AddArcBP(CfNeckPt, dpP1, P0)

    End Sub

    Friend Sub DrawFrontDoublePointedNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Call GetCfNeckPoint(CfNeckPt)
        Call GetExtensions(FExtension, BExtension)
        ' The upper notch is 1 unit further along negative X than the side-neck point (plus
        ' FNeckWidth) and at CF neck height plus FNeckHeight. Example: FNeckPt.X = -3 with zero
        ' settings gives CenterTop.X = -4.
        CenterTop.X = FNeckPt.X - 1 - udtSetting.FNeckWidth
        CenterTop.Y = CfNeckPt.Y + udtSetting.FNeckHeight

        ' Second point, 0.5 off CF at CenterTop's height, where the zigzag turns back down.
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CenterTop.Y

        ' The lower notch is 1 unit back toward CF from CenterTop and drops by half of FNeckDepth.
        ' Example: FNeckDepth = 4 places it 2 below CenterTop.
        CenterBottom.X = CenterTop.X + 1
        CenterBottom.Y = CenterTop.Y - udtSetting.FNeckDepth / 2
        ' The published waist point sits on the CF line at the lower notch's height, so later code
        ' reads the bottom of the zigzag from gdpCfWaistPt.
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterBottom.Y
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y

        ' Four straight segments: side-neck to upper notch, back to the turn point, down to the
        ' lower notch, and across to CF.
        Call AddLineBP(FNeckPt, CenterTop)
        Call AddLineBP(dpP1, CenterTop)
        Call AddLineBP(dpP1, CenterBottom)
        Call AddLineBP(CfWaistPt, CenterBottom)

    End Sub

    Friend Sub DrawFrontHeartNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Dim HeartPt As New Point2d
        Dim HeartHandle As Double = 3

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Call GetCfNeckPoint(CfNeckPt)

        ' Fixed offsets: the heart top is 3 below the CF neck point and its bottom is 6 further
        ' down. Example: CfNeckPt.Y = 14 gives CenterTop.Y = 11, CfWaistPt.Y = 5, and HeartPt.Y =
        ' 8 (the midpoint).
        CenterTop.X = CfNeckPt.X
        CenterTop.Y = CfNeckPt.Y - 3      'CF
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - 6
        Call LocateMid(CenterTop, CfWaistPt, HeartPt)
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y

        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        ' The neck curve goes from the CF neck point to the side-neck point through a point 0.5
        ' off CF at neck height. Its arc length is published in gdFNeckLength.
        Call AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)

        ' UClosure 0 or 6 gets a plain CF line. Any other value goes through DrawCF, and only
        ' those values also get the button extension at the end, because the two tests are exact
        ' complements.
        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
            Call AddLineBP(CfNeckPt, CenterTop)
        Else
            Call DrawCF(CfNeckPt, CenterTop)
        End If

        ' The lobe arc runs from CenterTop through a point 0.25 off CF and 0.25 above CenterTop to
        ' P2. P2 is HeartHandle (3) off CF at HeartPt's height. A straight line then closes the
        ' shape back to CfWaistPt.
        P1.X = CfNeckPt.X - 0.25
        P1.Y = CenterTop.Y + 0.25
        P2.X = CfNeckPt.X - HeartHandle
        P2.Y = HeartPt.Y
        Call AddArcBP(CenterTop, P1, P2)
        Call AddLineBP(CfWaistPt, P2)

        Call CircleMarking(CenterTop)
        Call CircleMarking(CfWaistPt)
        Call CircleMarking(CfNeckPt)

        If udtStyle.UClosure <> 0 And udtStyle.UClosure <> 6 Then
            Call DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End If

    End Sub

    Friend Sub DrawFrontInvertedTriangleNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Dim TrianglePoint As New Point2d
        Dim CfWaistMid As New Point2d
        Dim dHandle As Double = 3
        Dim PointHandle As Double = 0
        Dim CfNeckDepth As New Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Call GetCfNeckPoint(CfNeckPt)
        Call GetExtensions(FExtension, BExtension)

        CenterTop.X = CfNeckPt.X
        ' The top is measured from udtMeas.Cf rather than from CfNeckPt.Y, and is lowered by
        ' ButtonWidth + 1. Example: Cf = 16, ButtonWidth = 0.5 gives CenterTop.Y = 14.
        CenterTop.Y = udtMeas.Cf - 0.5 + BustAdj * 2 - (udtSetting.ButtonWidth + 1) 'CF nudged for neck buttons
        CfWaistPt.X = CfNeckPt.X
        ' FNeckDepth sets the triangle's height. Its apex P1 is dHandle (3) off CF at CenterTop's
        ' height.
        CfWaistPt.Y = CenterTop.Y - udtSetting.FNeckDepth

        P1.X = CfNeckPt.X - dHandle
        P1.Y = CenterTop.Y
        CfNeckDepth.X = CfNeckPt.X - 0.5
        CfNeckDepth.Y = CfNeckPt.Y
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y

        ' For giFBodySide 1 the X values of the side-neck point, the apex and the curve's middle
        ' point are negated. The points on the CF line are left unchanged.
        Select Case giFBodySide
            Case 1  'Left side of Armscye is being drawn at front
                FNeckPt.X = -FNeckPt.X
                P1.X = -P1.X
                CfNeckDepth.X = -CfNeckDepth.X
        End Select
        Call AddArcBP(CfNeckPt, CfNeckDepth, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, CfNeckDepth, FNeckPt)
        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
            Call AddLineBP(CfNeckPt, CenterTop)       'Line from top neckline to waist which forms guidling edge line of shape
        Else
            Call DrawCF(CfNeckPt, CenterTop)
        End If

        ' Two straight sides, CenterTop → apex and CfWaistPt → apex, form the inverted triangle
        ' below the CF line.
        Call AddLineBP(CenterTop, P1)
        Call AddLineBP(CfWaistPt, P1)


        Call CircleMarking(CenterTop)
        Call CircleMarking(CfNeckPt)
        Call CircleMarking(CfWaistPt)

        If udtStyle.UClosure <> 0 And udtStyle.UClosure <> 6 Then
            Call DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End If

    End Sub

    Friend Sub DrawFrontNotchedVeeNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Dim P3 As New Point2d
        Dim P4 As New Point2d
        Dim P5 As New Point2d
        Dim P6 As New Point2d
        Dim VeeDepth As Double
        Dim VeeWidth As Double
        Dim P7 As New Point2d

        ' VeeDepth sets how far apart the notch opens along the neck line. VeeWidth sets how far
        ' the tip P6 sits from the neck line's midpoint P0.
        VeeDepth = 1 + udtSetting.FNeckHeight
        VeeWidth = 2 + udtSetting.FNeckWidth

        Call GetExtensions(FExtension, BExtension)
        Call GetCfNeckPoint(CfNeckPt)
        Call LocateMid(FNeckPt, CfNeckPt, P0)
        ' P6 is first placed VeeWidth from P0 toward CfNeckPt. LinePt then recomputes it from P0
        ' at angle -gdRAngle with the same length, writing over P6.
        Call Locate(P0, CfNeckPt, VeeWidth, P6)
        Call LinePt(P0, P6, VeeWidth, -gdRAngle, P6)
        ' The notch opening is centred on P0 with VeeDepth/2 on each side. Example: FNeckHeight =
        ' 0 puts P3 and P4 0.5 either side, giving an opening 1 wide.
        Call Locate(P0, FNeckPt, VeeDepth / 2, P3)
        Call Locate(P0, CfNeckPt, VeeDepth / 2, P4)
        ' Point 0.5 off CF at neck height, so the CF end finishes with a short level segment.
        P7.X = CfNeckPt.X - 0.5
        P7.Y = CfNeckPt.Y

        Select Case giFBodySide
            Case 1  'Left side of Armscye is being drawn at front
                FNeckPt.X = -FNeckPt.X
                P3.X = -P3.X
                P4.X = -P4.X
                P6.X = -P6.X
                P7.X = -P7.X
        End Select

        Call AddLineBP(FNeckPt, P3)
        Call AddLineBP(P3, P6)
        Call AddLineBP(P4, P6)
        Call AddLineBP(P4, P7)
        Call AddLineBP(P7, CfNeckPt)
        ' The stored neck length is the straight chord from CF to the side-neck point, not the
        ' length of the notched path. gdpFNeckPt receives the point after any mirroring.
        gdFNeckLength = LINELENGTH(CfNeckPt, FNeckPt)
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y

    End Sub

    Friend Sub DrawFrontOvalNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Dim OvalDepth As Double = udtSetting.FNeckDepth
        Dim P0 As New Point2d
        Dim P1 As New Point2d
        Dim P2 As New Point2d
        Dim MidOvalRt As New Point2d
        Dim MidOvalRtCurve As New Point2d
        Dim MidOvalLt As New Point2d

        Call GetExtensions(FExtension, BExtension)
        Call GetCfNeckPoint(CfNeckPt)
        P0.X = CfNeckPt.X
        ' The oval top is lowered by ButtonWidth + 1 from the CF neck point. Its bottom P1 is
        ' OvalDepth further down, and its widest point P2 is OvalDepth off CF at half depth.
        P0.Y = CfNeckPt.Y - (udtSetting.ButtonWidth + 1)      'CF nudged for neck buttons
        P1.X = CfNeckPt.X
        P1.Y = P0.Y - OvalDepth
        P2.X = CfNeckPt.X - OvalDepth
        P2.Y = P0.Y - OvalDepth / 2

        ' CfWaistPt is the oval bottom, and it is published through gdpCfWaistPt.
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = P1.Y
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y

        MidOvalRt.X = CfNeckPt.X - 0.5
        MidOvalRt.Y = CfNeckPt.Y
        MidOvalLt.X = P0.X - 0.5
        MidOvalLt.Y = P0.Y
        MidOvalRtCurve.X = P1.X - 0.5
        MidOvalRtCurve.Y = P1.Y

        Select Case giFBodySide
            Case 1  'Left side of Armscye is being drawn at front
                FNeckPt.X = -FNeckPt.X
                MidOvalRt.X = -MidOvalRt.X
                MidOvalLt.X = -MidOvalLt.X
                MidOvalRtCurve.X = -MidOvalRtCurve.X
                P2.X = -P2.X
        End Select


        'From top neck line to CF NK
        Call AddArcBP(CfNeckPt, MidOvalRt, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, MidOvalRt, FNeckPt)

        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
            Call AddLineBP(CfNeckPt, P0)
        Else
            Call DrawCF(CfNeckPt, P0)
        End If

        ' Two arcs, top and bottom, meet at P2. Each passes through a point 0.5 off its CF end at
        ' that end's height.
        Call AddArcBP(P0, MidOvalLt, P2)
        Call AddArcBP(P1, MidOvalRtCurve, P2)

        Call CircleMarking(P0)
        Call CircleMarking(CfNeckPt)
        Call CircleMarking(CfWaistPt)

        If udtStyle.UClosure <> 0 And udtStyle.UClosure <> 6 Then
            Call DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End If


    End Sub

    Friend Sub DrawFrontOpenSquareNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        ' The opening is 4 + FNeckWidth wide in total, so each side wall sits half of that off CF.
        ' Example: FNeckWidth = 0 gives walls 2 off CF.
        Dim CfNeckWidth As Double = 4 + udtSetting.FNeckWidth
        Dim P0 As New Point2d
        Dim MidNeckRadius As New Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Call GetCfNeckPoint(CfNeckPt)
        Call GetExtensions(FExtension, BExtension)
        CenterTop.X = CfNeckPt.X
        ' Lowered by ButtonWidth + 1 from the CF neck point. The BustAdj term contributes zero.
        CenterTop.Y = CfNeckPt.Y + BustAdj * 2 - (udtSetting.ButtonWidth + 1)      'CF nudged for neck buttons
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - udtSetting.FNeckDepth
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        Call LocateMid(CenterTop, CfWaistPt, P0)
        P1.X = CfNeckPt.X - CfNeckWidth / 2
        P1.Y = CenterTop.Y
        P2.X = CfNeckPt.X - CfNeckWidth / 2
        P2.Y = CfWaistPt.Y

        MidNeckRadius.X = CfNeckPt.X - 0.5
        MidNeckRadius.Y = CfNeckPt.Y
        Select Case giFBodySide
            Case 1  'Left side of Armscye is being drawn at front
                FNeckPt.X = -FNeckPt.X
                MidNeckRadius.X = -MidNeckRadius.X
                P1.X = -P1.X
                P2.X = -P2.X
        End Select

        'From top neck line to CF NK
        Call AddArcBP(CfNeckPt, MidNeckRadius, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, MidNeckRadius, FNeckPt)

        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
            Call AddLineBP(CfNeckPt, CenterTop)
        Else
            Call DrawCF(CfNeckPt, CenterTop)
        End If

        ' Three straight sides (top, outer wall, bottom) make the open square between CenterTop
        ' and CfWaistPt.
        Call AddLineBP(CenterTop, P1)
        Call AddLineBP(P1, P2)
        Call AddLineBP(CfWaistPt, P2)

        Call CircleMarking(CenterTop)
        Call CircleMarking(CfNeckPt)
        Call CircleMarking(CfWaistPt)

        If udtStyle.UClosure <> 0 And udtStyle.UClosure <> 6 Then
            Call DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End If

    End Sub

    Friend Sub DrawFrontPetalNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Dim ArcPt As New Point2d
        Dim Leaf As New Point2d
        Dim CFLeaf As New Point2d
        Dim PetalHandle As Double

        PetalHandle = 3
        ' For ULength 0, 1 or 4 the finishing length is zeroed. This changes where the waist leaf
        ' lands below.
        Select Case udtStyle.ULength
            Case 0, 1, 4
                FrontFinLength = 0  'define cf neck point without consideration for finishing length.
        End Select

        Call GetExtensions(FExtension, BExtension)
        Call GetCfNeckPoint(CfNeckPt)
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        ' This arc length is overwritten further down before LegLength is read.
        LegLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)

        ' Two points on the neck arc at parameters 1 and 1.25. Leaf starts the shortened neck
        ' curve, and P1 is its middle point. The length of that shortened curve becomes
        ' gdFNeckLength.
        Call LocatePtArc(CfNeckPt, dpP1, FNeckPt, 1, Leaf)
        Call LocatePtArc(CfNeckPt, dpP1, FNeckPt, 1.25, P1)
        gdFNeckLength = LENGTHOFARC(Leaf, P1, FNeckPt)

        CfWaistPt.X = CfNeckPt.X
        ' CfWaistPt ends up halfway between the CF neck point and the height FrontFinLength.
        ' Example: CfNeckPt.Y = 14, FrontFinLength = 0 gives CfWaistPt.Y = 7.
        CfWaistPt.Y = FrontFinLength
        Call LocateMid(CfNeckPt, CfWaistPt, CfWaistPt)

        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y

        ' With the example above, the CF span is 7, so ArcPt lies 1.75 below the neck point (Y =
        ' 12.25). CFLeaf sits 0.25 off CF at that height.
        LegLength = LINELENGTH(CfNeckPt, CfWaistPt)
        Call Locate(CfNeckPt, CfWaistPt, LegLength / 4, ArcPt)
        CFLeaf.X = CfNeckPt.X - 0.25
        CFLeaf.Y = ArcPt.Y

        'Neck Leaf
        Call LocateMid(Leaf, CFLeaf, P0)
        ' The leaf tip P2 is built from the midpoint of Leaf and CFLeaf. It is first placed
        ' PetalHandle toward Leaf, then recomputed by LinePt at angle gdRAngle.
        Call Locate(P0, Leaf, PetalHandle, P2)
        Call LinePt(P0, P2, PetalHandle, gdRAngle, P2)
        Call AddArcBP(Leaf, P1, FNeckPt)

        'Waist Leaf
        dpP1.X = CfWaistPt.X - 0.25
        dpP1.Y = CfWaistPt.Y + 0.25
        Call AddArcBP(CfWaistPt, dpP1, CFLeaf)

        'Neck Leaf Handles
        dpP1.X = Leaf.X - 1
        dpP1.Y = Leaf.Y - 0.25
        Call AddArcBP(Leaf, dpP1, P2)
        dpP1.X = CFLeaf.X - 1
        dpP1.Y = CFLeaf.Y - 0.25
        Call AddArcBP(CFLeaf, dpP1, P2)

    End Sub

    Friend Sub DrawFrontPointedNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Dim CfNeckSquare As New Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Call GetCfNeckPoint(CfNeckPt)
        Call GetExtensions(FExtension, BExtension)
        ' The point's X comes from the global gdpFNeckPt rather than the FNeckPt argument, so that
        ' global must already hold a side-neck point. It sits 1 + FNeckHeight above the CF neck
        ' height.
        CfNeckSquare.X = gdpFNeckPt.X - 0.5 + udtSetting.FNeckWidth
        CfNeckSquare.Y = CfNeckPt.Y + 1 + udtSetting.FNeckHeight

        Select Case giFBodySide
            Case 1  'Left side of Armscye is being drawn at front
                FNeckPt.X = -FNeckPt.X
                CfNeckSquare.X = -CfNeckSquare.X
        End Select

        Call AddLineBP(FNeckPt, CfNeckSquare)
        Call AddLineBP(CfNeckPt, CfNeckSquare)

    End Sub

    Friend Sub DrawFrontPointedUpNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        ' The point sits PointWidth along positive X from the side-neck point and PointHeight
        ' below CF neck height. Example: FNeckPt.X = -3, CfNeckPt.Y = 14 with zero settings gives
        ' PT = (-2, 12).
        Dim PointHeight As Double = 2 + udtSetting.FNeckHeight
        Dim PointWidth As Double = 1 + udtSetting.FNeckWidth
        Dim PT As New Point2d

        Call GetCfNeckPoint(CfNeckPt)
        PT.X = FNeckPt.X + PointWidth
        PT.Y = CfNeckPt.Y - PointHeight

        Select Case giFBodySide
            Case 1  'Left side of Armscye is being drawn at front
                FNeckPt.X = -FNeckPt.X
                PT.X = -PT.X
        End Select

        Call AddLineBP(FNeckPt, PT)
        Call AddLineBP(PT, CfNeckPt)
        ' The stored length is the CF-to-side-neck chord, not the two-segment path. gdpFNeckPt
        ' receives the point after any mirroring.
        gdFNeckLength = LINELENGTH(CfNeckPt, FNeckPt)
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y

    End Sub

    Friend Sub DrawFrontNotchedSquareNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Dim PT1 As New Point2d
        Dim PT2 As New Point2d
        Dim SquareWidth As Double = 2 + udtSetting.FNeckWidth
        Dim SquareHeight As Double = 3 + udtSetting.FNeckHeight

        Call GetCfNeckPoint(CfNeckPt)
        ' PT1 starts from the global gdpFNeckPt and is then moved by Locate, using FNeckPt and
        ' SquareHeight, with PT1 as both input and output.
        PT1.X = gdpFNeckPt.X + 1 + udtSetting.FNeckWidth
        PT1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Call Locate(PT1, FNeckPt, SquareHeight, PT1)
        dpP0.X = CfNeckPt.X
        dpP0.Y = PT1.Y
        ' LegLength is PT1's horizontal distance from CF, because dpP0 shares PT1's Y. PT2 sits
        ' halfway back toward CF. Example: CfNeckPt.X = 0, PT1.X = -3 gives PT2.X = -1.5.
        LegLength = LINELENGTH(dpP0, PT1)
        PT2.X = CfNeckPt.X - LegLength / 2
        PT2.Y = PT1.Y

        Select Case giFBodySide
            Case 1  'Left side of Armscye is being drawn at front
                FNeckPt.X = -FNeckPt.X
                PT1.X = -PT1.X
                PT2.X = -PT2.X
        End Select

        Call AddLineBP(FNeckPt, PT1)
        ' Only the first segment, FNeckPt to PT1, is stored as the neck length.
        gdFNeckLength = LINELENGTH(FNeckPt, PT1)
        Call AddLineBP(PT1, PT2)
        Call AddLineBP(CfNeckPt, PT2)
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y

    End Sub

    Friend Sub DrawFrontPointedSweetheartNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Dim CFNK As New Point2d
        Dim SweetheartPt As New Point2d
        Dim P2 As New Point2d
        Dim P3 As New Point2d
        Dim SweetheartPtHandle As Double = 1.5

        Call GetCfNeckPoint(CFNK)
        ' The point's X comes from the global gdpFNeckPt. Its height is udtMeas.Cf less
        ' FNeckDepth, raised by 2 + FNeckHeight.
        SweetheartPt.X = gdpFNeckPt.X + 0.5 + udtSetting.FNeckWidth
        SweetheartPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + 2 + udtSetting.FNeckHeight

        ' P3 is the midpoint of the shoulder line and P2 is the midpoint of P3 and SweetheartPt.
        ' P2 is then pushed 1.5 along X and 0.5 up to form the inner point.
        Call LocateMid(SweetheartPt, FNeckPt, P3)
        Call LocateMid(P3, SweetheartPt, P2)
        P2.X = P2.X + SweetheartPtHandle
        P2.Y = P2.Y + 0.5
        P1.X = SweetheartPt.X + 0.25
        P1.Y = SweetheartPt.Y

        Select Case giFBodySide
            Case 1  'Left side of Armscye is being drawn at front
                FNeckPt.X = -FNeckPt.X
                SweetheartPt.X = -SweetheartPt.X
                P3.X = -P3.X
                P2.X = -P2.X
                ' Recomputing P1 from the negated SweetheartPt gives the same value as negating P1
                ' itself: -(s + 0.25) = -s - 0.25.
                P1.X = SweetheartPt.X - 0.25
        End Select

        Call AddLineBP(FNeckPt, P3)
        Call AddLineBP(P3, P2)
        Call AddLineBP(P2, SweetheartPt)
        ' The final arc joins SweetheartPt to the CF neck point obtained in the local CFNK. The
        ' module's CfNeckPt is not used in this routine.
        Call AddArcBP(SweetheartPt, P1, CFNK)
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y

    End Sub

    Friend Sub DrawFrontRoundedSquareNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Dim RSquareCenter As New Point2d
        Dim RSquareWidth As Double = 4 + udtSetting.FNeckWidth

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                FrontFinLength = 0 'define cf neck point without consideration for finishing length.
        End Select

        Call GetCfNeckPoint(CfNeckPt)
        Call GetExtensions(FExtension, BExtension)
        CenterTop.X = CfNeckPt.X
        ' Same construction as the open square. The corners are rounded with 1-unit arcs instead
        ' of sharp turns.
        CenterTop.Y = CfNeckPt.Y + BustAdj * 2 - (udtSetting.ButtonWidth + 1)      'CF nudged for neck buttons
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - udtSetting.FNeckDepth
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        Call LocateMid(CenterTop, CfWaistPt, RSquareCenter)
        P1.X = CfNeckPt.X - RSquareWidth / 2
        P1.Y = CenterTop.Y
        P2.X = CfNeckPt.X - RSquareWidth / 2
        P2.Y = CfWaistPt.Y

        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y

        Call AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)

        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
            Call AddLineBP(CfNeckPt, CenterTop)
        Else
            Call DrawCF(CfNeckPt, CenterTop)
        End If

        'CenterTop -> Right Corner
        'lower line out to corners
        dpP0.X = P1.X + 1
        dpP0.Y = P1.Y
        P3.X = P1.X    'corner point
        P3.Y = P1.Y - 1
        Call AddLineBP(CenterTop, dpP0)
        dpP1.X = P3.X
        dpP1.Y = P3.Y + 0.25
        Call AddArcBP(dpP0, dpP1, P3)

        'Right Corner -> FNK/Waist
        'lower line out to corners
        dpP0.X = P2.X + 1
        dpP0.Y = P2.Y
        dpP2.X = P2.X
        dpP2.Y = P2.Y + 1 'corner point
        dpP1.X = dpP0.X - 0.25
        dpP1.Y = dpP0.Y
        Call AddArcBP(dpP0, dpP1, dpP2)
        Call AddLineBP(P3, dpP2)
        Call AddLineBP(CfWaistPt, dpP0)
        Call CircleMarking(CenterTop)
        Call CircleMarking(CfNeckPt)
        Call CircleMarking(CfWaistPt)

        If udtStyle.UClosure <> 0 And udtStyle.UClosure <> 6 Then
            Call DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End If

    End Sub

    Friend Sub DrawFrontScallopedNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Dim Scallop2 As New Point2d
        Dim Scallop1 As New Point2d
        Dim ScallopRad As Double = 0.25

        Call GetCfNeckPoint(CfNeckPt)
        ' The chord from CF to the side-neck point is split into thirds at Scallop1 and Scallop2.
        ' Each third gets one arc.
        LegLength = LINELENGTH(CfNeckPt, FNeckPt)
        Call Locate(CfNeckPt, FNeckPt, LegLength / 3, Scallop1)
        Call Locate(FNeckPt, CfNeckPt, LegLength / 3, Scallop2)

        ' Each arc's middle point starts ScallopRad (0.25) along its segment and is then
        ' recomputed by LinePt at angle -gdRAngle from the segment's start point.
        Call Locate(CfNeckPt, Scallop1, ScallopRad, P0)
        Call Locate(Scallop1, Scallop2, ScallopRad, P1)
        Call Locate(Scallop2, FNeckPt, ScallopRad, P2)

        Call LinePt(P0, CfNeckPt, ScallopRad, -gdRAngle, P0)
        Call LinePt(P1, Scallop1, ScallopRad, -gdRAngle, P1)
        Call LinePt(P2, Scallop2, ScallopRad, -gdRAngle, P2)

        Select Case giFBodySide
            Case 1  'Left side of Armscye is being drawn at front
                FNeckPt.X = -FNeckPt.X
                Scallop2.X = -Scallop2.X
                Scallop1.X = -Scallop1.X
                P0.X = -P0.X
                P1.X = -P1.X
                P2.X = -P2.X
        End Select

        Call AddArcBP(CfNeckPt, P0, Scallop1)
        Call AddArcBP(Scallop1, P1, Scallop2)
        Call AddArcBP(FNeckPt, P2, Scallop2)

    End Sub

    Friend Sub DrawFrontStarNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Dim P1 As New Point2d
        Dim P2 As New Point2d
        Dim StarRayLength As Double = 2 + udtSetting.FNeckHeight
        Dim StarRayWidth As Double = 2 + udtSetting.FNeckWidth
        Dim MidNeckRadius As New Point2d

        Call GetExtensions(FExtension, BExtension)
        'Regular Neck Line
        Call GetCfNeckPoint(CfNeckPt)
        ' Same construction as the notched vee: P0 is the midpoint, the ray tip is StarRayWidth
        ' away, and the ray's base spans StarRayLength centred on P0.
        Call LocateMid(FNeckPt, CfNeckPt, P0)
        Call Locate(P0, CfNeckPt, StarRayWidth, MidNeckRadius)
        Call LinePt(P0, MidNeckRadius, StarRayWidth, -gdRAngle, MidNeckRadius)

        Call Locate(P0, FNeckPt, StarRayLength / 2, P1)
        Call Locate(P0, CfNeckPt, StarRayLength / 2, P2)

        Select Case giFBodySide
            Case 1  'Left side of Armscye is being drawn at front
                FNeckPt.X = -FNeckPt.X
                P1.X = -P1.X
                P2.X = -P2.X
                MidNeckRadius.X = -MidNeckRadius.X
        End Select

        ' Unlike the notched vee, this routine leaves gdFNeckLength and gdpFNeckPt unchanged.
        Call AddLineBP(P1, MidNeckRadius)
        Call AddLineBP(MidNeckRadius, P2)
        Call AddLineBP(FNeckPt, P1)
        Call AddLineBP(CfNeckPt, P2)

    End Sub

    Friend Sub DrawFrontTeardropNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Dim TeardropPoint As New Point2d
        Dim PointHandle As Double = 2
        Dim MidNeckRadius As New Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                FrontFinLength = 0  'define cf neck point without consideration for finishing length.
        End Select

        Call GetCfNeckPoint(CfNeckPt)
        Call GetExtensions(FExtension, BExtension)

        CenterTop.X = CfNeckPt.X
        CenterTop.Y = CfNeckPt.Y + BustAdj * 2 - (udtSetting.ButtonWidth + 1)       'CF nudged for neck buttons
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - udtSetting.FNeckDepth
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y

        MidNeckRadius.X = CfNeckPt.X - 0.5
        MidNeckRadius.Y = CfNeckPt.Y
        ' The teardrop bulge P2 sits PointHandle (2) off CF at the height halfway between
        ' CenterTop and CfWaistPt.
        Call LocateMid(CenterTop, CfWaistPt, TeardropPoint)
        P2.X = CfNeckPt.X - PointHandle
        P2.Y = TeardropPoint.Y
        P1.X = CfWaistPt.X - 0.25
        P1.Y = CfWaistPt.Y

        Select Case giFBodySide
            Case 1  'Left side of Armscye is being drawn at front
                FNeckPt.X = -FNeckPt.X
                MidNeckRadius.X = -MidNeckRadius.X
                P1.X = -P1.X
                P2.X = -P2.X
        End Select

        Call AddArcBP(CfNeckPt, MidNeckRadius, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, MidNeckRadius, FNeckPt)

        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
            Call AddLineBP(CfNeckPt, CenterTop)
        Else
            Call DrawCF(CfNeckPt, CenterTop)
        End If

        ' A straight line goes down from CenterTop to the bulge. The curve back to CF passes
        ' through a point 0.25 off CfWaistPt at its height.
        Call AddLineBP(CenterTop, P2)
        Call AddArcBP(CfWaistPt, P1, P2)

        Call CircleMarking(CenterTop)
        Call CircleMarking(CfNeckPt)
        Call CircleMarking(CfWaistPt)

        If udtStyle.UClosure <> 0 And udtStyle.UClosure <> 6 Then
            Call DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End If

    End Sub

    Friend Sub DrawFrontTunicNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Dim P1 As New Point2d
        Dim P2 As New Point2d
        Dim Seam As Double = 0.5

        Call GetCfNeckPoint(CfNeckPt)
        ' The slit top P1 sits 0.5 in from CF (plus FNeckWidth) at udtMeas.Cf - 0.5 + FNeckHeight.
        ' P2 is on the same vertical, 0.5 above the CF neck point. Example: Cf = 16 with zero
        ' settings gives P1.Y = 15.5.
        P1.X = CfNeckPt.X - Seam + udtSetting.FNeckWidth
        P1.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight
        P2.X = P1.X
        P2.Y = CfNeckPt.Y + Seam

        Select Case giFBodySide
            Case 1  'Left side of Armscye is being drawn at front
                FNeckPt.X = -FNeckPt.X
                Select Case udtStyleText.UStyle
                    Case "Raglan"
                        dpP1.X = P1.X + 0.25
                        dpP1.Y = P1.Y
                    Case Else
                        dpP1.X = FNeckPt.X
                        dpP1.Y = FNeckPt.Y - 0.25
                End Select
                P1.X = -P1.X
                P2.X = -P2.X
        End Select
        ' This Select runs after any mirroring, so dpP1 is set from the final P1 and FNeckPt in
        ' both cases. Raglan places it 0.25 off P1 horizontally; other styles place it 0.25 below
        ' the side-neck point.
        Select Case udtStyleText.UStyle
            Case "Raglan"
                dpP1.X = P1.X - 0.25
                dpP1.Y = P1.Y
            Case Else
                dpP1.X = FNeckPt.X
                dpP1.Y = FNeckPt.Y - 0.25
        End Select

        Call AddArcBP(P1, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(P1, dpP1, FNeckPt)
        Call DrawMarkings(P1, P2)
        Call DrawMarkings(P2, CfNeckPt)
        ' dpP0 is the CF point at P1's height. The line P1 → dpP0 closes the top, and the markings
        ' outline the slit down to CF.
        dpP0.X = CfNeckPt.X
        dpP0.Y = P1.Y
        Call AddLineBP(P1, dpP0)
        Call DrawMarkings(CfNeckPt, dpP0)

        ' A positive SeamAll adds a marking from dpP0 up by that amount. Example: P1.Y = 15.5,
        ' SeamAll = 0.625 gives an end point at 16.125.
        If udtSetting.SeamAll > 0 Then
            dpP1.X = CfNeckPt.X
            dpP1.Y = P1.Y + udtSetting.SeamAll 'drawing stitching only
            Call DrawMarkings(dpP0, dpP1)
        End If

    End Sub

    Friend Sub DrawFrontTunicKeyholeNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Dim P1 As New Point2d
        Dim P2 As New Point2d
        Dim Seam As Double = 0.5

        Call GetCfNeckPoint(CfNeckPt)
        P1.X = CfNeckPt.X - Seam + udtSetting.FNeckWidth
        P1.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight
        P2.X = P1.X
        ' Unlike the plain tunic, P2 is only 0.25 above the CF neck point and is used as the
        ' middle point of an arc from P1 down to CF.
        P2.Y = CfNeckPt.Y + 0.25

        ' Both branches set dpP1 to a point 0.25 below the side-neck point. In case 1 this is done
        ' after FNeckPt has been mirrored.
        Select Case giFBodySide
            Case 1  'Left side of Armscye is being drawn at front
                FNeckPt.X = -FNeckPt.X
                dpP1.X = FNeckPt.X
                dpP1.Y = FNeckPt.Y - 0.25
                P1.X = -P1.X
                P2.X = -P2.X
            Case Else
                dpP1.X = FNeckPt.X
                dpP1.Y = FNeckPt.Y - 0.25
        End Select

        Call AddArcBP(P1, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(P1, dpP1, FNeckPt)
        Call AddArcBP(P1, P2, CfNeckPt)

    End Sub

End Module
