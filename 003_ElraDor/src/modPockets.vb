''' <summary>
''' Draws the front pocket pieces of a garment pattern: a pocket facing or slash-pocket bag, then a
''' style-specific pocket bag, and for slash pockets a separate welt. Each entry routine starts by
''' calling CalcPockets, which fills the module-level body points from the garment-type dimension
''' routine. It then calls CalcPocketWaistline to derive the pocket waist, centre and hem points,
''' and adds lines, arcs, markings, seams and a label on its own layer. The facing routines pass
''' module fields ByRef into the style routines, so points such as RPocketWaist, RPocketBottom and
''' MidPocketHem flow from one routine into the next. For that reason TrouserPocket relies on
''' RPocketBottom set by PocketBag, and LinedPocketFacing on RPocketBottom and MidPocketHem set by
''' ControlPocketBag just before it.
''' </summary>
Module modPockets
    Private FFacingPt As modStructures.Point2d
    Private Distance As Double, FMidHip As modStructures.Point2d
    Private BMidHip As modStructures.Point2d, FMidCrotch As modStructures.Point2d, BMidCrotch As modStructures.Point2d
    ''' <summary>
    ''' These three are Public, so other modules can read the values the drawing routines leave in
    ''' them, for example LPocketWaist after a style routine has run.
    ''' </summary>
    Public SideAtHem As modStructures.Point2d, LPocketWaist As modStructures.Point2d, POpening As modStructures.Point2d
    ''' <summary>
    ''' MidPocketHem is written only in ControlPocketBag and becomes the middle point of the
    ''' bag-bottom arc that LinedPocketFacing draws.
    ''' </summary>
    Private MidPocketHem As modStructures.Point2d, CrotchPt As modStructures.Point2d
    Private BCrotchPt As modStructures.Point2d, FSideHip As modStructures.Point2d
    Private BSideHip As modStructures.Point2d, CfWaistPt As modStructures.Point2d
    Private CbWaistPt As modStructures.Point2d, BSideWaist As modStructures.Point2d, Cwd As Double
    Private PktAtSide As modStructures.Point2d, FWaist As Double, BWaist As Double, FGrain As Double
    Private BGrain As Double, FHem As Double
    Private BHem As Double, FCrotchExt As Double, BCrotchExt As Double, RDart1 As modStructures.Point2d
    Private LDart1 As modStructures.Point2d, DartPt1 As modStructures.Point2d, RDart2 As modStructures.Point2d
    Private LDart2 As modStructures.Point2d, DartPt2 As modStructures.Point2d
    Private RDart3 As modStructures.Point2d, LDart3 As modStructures.Point2d
    Private DartPt3 As modStructures.Point2d, CbWaist As modStructures.Point2d
    ''' <summary>
    ''' Scratch points. Each drawing step sets both coordinates again before use, because the calls
    ''' in between reuse them for other purposes.
    ''' </summary>
    Private dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, dpP2 As modStructures.Point2d
    Private Int1 As modStructures.Point2d, Int2 As modStructures.Point2d, Int3 As modStructures.Point2d
    ''' <summary>
    ''' P0 to P7 are also scratch points, reused for grainline ends, marking corners and offset
    ''' lines within each routine.
    ''' </summary>
    Private P0 As modStructures.Point2d, P1 As modStructures.Point2d, P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d, P4 As modStructures.Point2d, P5 As modStructures.Point2d
    Private P6 As modStructures.Point2d, P7 As modStructures.Point2d
    Private LegLength As Double
    ''' <summary>
    ''' RPocketBottom is set by PocketBag, ControlPocketBag, SlashPocket and the Western, Scoop,
    ''' Jeans and Pointed routines. TrouserPocket and LinedPocketFacing read it without setting it,
    ''' so they depend on their caller having run first.
    ''' </summary>
    Private RPocketBottom As modStructures.Point2d, RPocketWaist As modStructures.Point2d, MidPocketWaist As modStructures.Point2d
    Private SideHip As modStructures.Point2d, CfHem As modStructures.Point2d
    Private MidDart1 As modStructures.Point2d, MidDart2 As modStructures.Point2d
    Private FSideWaist As modStructures.Point2d, CenterWaist As modStructures.Point2d, OldPoint As modStructures.Point2d
    ''' <summary>
    ''' Length of the front side seam from waist to hip. It is set in CalcPocketWaistline and used
    ''' there only to place SideAtHem.
    ''' </summary>
    Private HipArcLength As Double

    ''' <summary>
    ''' Fills the side waist, centre front waist, side hip and front waist width by choosing a
    ''' dimension routine from giGarmentType. It also fills the back and pant-only module fields.
    ''' When the entry routines call it, the ByRef arguments alias module fields, so the results
    ''' land in module state. Any garment type not listed leaves every value as it was.
    ''' </summary>
    Friend Sub CalcPockets(ByRef FSideWaist As modStructures.Point2d, ByRef CfWaistPt As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FWaist As Double)
        Select Case giGarmentType
            Case Is = eGarmentType.DressSkirt
                GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist)
            Case Is = eGarmentType.Pants,
                eGarmentType.Shorts
                ' Only Pants and Shorts fill FMidHip here, and CalcPocketWaistline later uses
                ' FMidHip to place CfHem.
                GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            Case Is = eGarmentType.KnitSkirt
                ' GetKnitSkirtDimensions takes the waist points before the side points, unlike the
                ' dress-skirt routine, so the argument order differs between these calls.
                GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            Case Is = eGarmentType.DressPants,
                       eGarmentType.Capris,
                       eGarmentType.Bermuda
                ' DressPants, Capris and Bermuda reuse the dress-skirt dimensions rather than the
                ' pant ones.
                GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist)
        End Select
    End Sub

    ''' <summary>
    ''' Derives the points the pocket outlines hang from: SideAtHem on the side, RPocketWaist at the
    ''' centre front waist, MidPocketWaist on the waist and CfHem below the centre front.
    ''' CalcPockets must run first so that FSideWaist, FSideHip and FMidHip are current.
    ''' </summary>
    Friend Sub CalcPocketWaistline(ByRef CfWaistPt As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef RPocketWaist As modStructures.Point2d, ByRef MidPocketWaist As modStructures.Point2d, ByRef CfHem As modStructures.Point2d, ByRef SideAtHem As modStructures.Point2d)
        Cwd = udtSetting.FDartPosition
        ' The side seam is modelled as a three-point arc through a point 0.25 above the hip. The
        ' drawing routines build the same middle point, so the length measured here matches the
        ' curve they draw.
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        ' When the side is vertical, all three arc points would lie on one vertical line, so the
        ' straight length is used instead.
        If FSideWaist.X = FSideHip.X Then
            HipArcLength = LINELENGTH(FSideWaist, FSideHip)
        Else
            HipArcLength = LENGTHOFARC(FSideWaist, dpP1, FSideHip)
        End If

        ' Only a seam shorter than 7.375 moves SideAtHem; it then drops below the hip by the
        ' shortfall from 7.5. For example, a seam of 7.0 gives SideAtHem.Y = FSideHip.Y - 0.5. A
        ' seam of 7.375 or longer keeps SideAtHem at the hip.
        If HipArcLength >= 7.375 And HipArcLength <= 7.625 Then
            SideAtHem.X = FSideHip.X
            SideAtHem.Y = FSideHip.Y
        ElseIf HipArcLength > 7.625 Then
            SideAtHem.X = FSideHip.X
            SideAtHem.Y = FSideHip.Y
        ElseIf HipArcLength < 7.375 Then
            SideAtHem.X = FSideHip.X
            SideAtHem.Y = FSideHip.Y - Math.Abs(7.5 - HipArcLength)
        End If

        ' The Boyfriend style overrides the length rule and keeps SideAtHem at the hip.
        If udtStyleText.LStyle = "Boyfriend" Then
            SideAtHem.X = FSideHip.X
            SideAtHem.Y = FSideHip.Y
        End If

        ' RPocketWaist starts at the centre front waist; the callers then move it along the waist
        ' line.
        RPocketWaist.X = CfWaistPt.X
        RPocketWaist.Y = CfWaistPt.Y
        ' MidPocketWaist is taken halfway between the side waist and the centre front waist.
        ' Because this happens before any caller moves RPocketWaist, it stays at this point.
        Call LocateMid(FSideWaist, RPocketWaist, MidPocketWaist)
        ' CfHem is placed 6.5 along the line from RPocketWaist toward FMidHip.
        Call Locate(RPocketWaist, FMidHip, 6.5, CfHem)
    End Sub

    ''' <summary>
    ''' Draws the facing for a front-hip pocket, then hands off to the routine named by
    ''' udtStyleText.LPocket. It passes its module fields ByRef, so the style routine works on the
    ''' same RPocketWaist and MidPocketWaist. A pocket name not in the list draws only the facing.
    ''' </summary>
    Friend Sub PocketBag()
        gActiveCAD.SetLayer(-1, lyPocketBag)
        gActiveCAD.SetColor(-1, colPocketBag)
        CalcPockets(FSideWaist, CfWaistPt, FSideHip, FWaist)
        CalcPocketWaistline(CfWaistPt, FSideWaist, FSideHip, RPocketWaist, MidPocketWaist, CfHem, SideAtHem)
        Call Locate(FSideWaist, RPocketWaist, FWaist, RPocketWaist)
        ' The final RPocketWaist comes from this call: FWaist - 2 along the line from the side
        ' waist through MidPocketWaist. For example, FWaist = 7 puts it 5 from FSideWaist.
        Call Locate(FSideWaist, MidPocketWaist, FWaist - 2, RPocketWaist)
        ' The bag bottom sits straight below the final RPocketWaist, BagDepth below hip level.
        RPocketBottom.X = RPocketWaist.X
        RPocketBottom.Y = FSideHip.Y - udtSetting.BagDepth
        ' DressSkirt and Pants draw a plain waist line. Other garment types draw either a casing
        ' or a plain line depending on the waist finish, and a finish in neither list draws no
        ' waist edge here.
        Select Case giGarmentType
            Case Is = eGarmentType.DressSkirt,
                      eGarmentType.Pants
                Call AddLineBP(RPocketWaist, FSideWaist)
            Case Else
                Select Case udtStyle.LWaist
                    Case Is = eWaist.SelfFabricCasing,
                              eWaist.IndependentCasing,
                              eWaist.FlatShapedWB,
                              eWaist.CurvedShapedWB
                        DrawPocketCasing(RPocketWaist, FSideWaist, FSideHip)
                    Case Is = eWaist.CMGLWaistline,
                              eWaist.CMGLWaistband
                        Call AddLineBP(RPocketWaist, FSideWaist)
                End Select
        End Select

        ' An unfitted waist (eWaistFit.Tight) is checked before the Boyfriend style. Both draw a
        ' straight side seam and skip the curved one below.
        Select Case udtStyle.WaistFit
            Case Is = eWaistFit.Tight
                Call AddLineBP(FSideWaist, FSideHip)
                GoTo Skip
        End Select

        Select Case udtStyleText.LStyle
            Case Is = "Boyfriend"
                Call AddLineBP(FSideWaist, FSideHip)
                GoTo Skip
        End Select

        ' Unless the side is vertical, the side seam curves through a point 0.25 above the hip,
        ' matching the curve measured in CalcPocketWaistline.
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        If FSideWaist.X = FSideHip.X Then
            Call AddLineBP(FSideWaist, FSideHip)
        Else
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
        End If
Skip:
        ' Every path joins here for the same lower side. A filled rectangle mark goes at the hip,
        ' the side drops 1, then a line slants 0.375 outward to bag-bottom level, with a circle
        ' mark where the slant begins.
        Call FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call CircleMarking(dpP0)

        ' The centre edge runs from RPocketWaist down to 1 above the bottom. A three-point arc
        ' then rounds the corner to 1 left of RPocketBottom, and the bottom edge runs back to the
        ' end of the side slant.
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        Call AddLineBP(RPocketWaist, dpP0)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        dpP1.X = RPocketBottom.X
        dpP1.Y = RPocketBottom.Y + 0.75
        dpP2.X = RPocketBottom.X - 1
        dpP2.Y = RPocketBottom.Y
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = RPocketBottom.X - 1
        dpP0.Y = RPocketBottom.Y
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        Call AddLineBP(dpP1, dpP0)
        ' The grainline sits 2 toward lower X from the centre edge and spans from 1 below the
        ' waist to 1 above the bag bottom.
        P0.X = RPocketWaist.X - 2
        P0.Y = RPocketWaist.Y - 1
        P1.X = RPocketWaist.X - 2
        P1.Y = RPocketBottom.Y + 1
        Call DrawGrainline(P0, P1)

        ' Seam allowance is added only when SeamAll is positive; zero or a negative value leaves
        ' the outline without seams.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyPocketBag, colPocketBag, True)
        End If

        dpP0.X = FSideHip.X + 3
        dpP0.Y = CfWaistPt.Y - 3
        ' The label text travels through the global gsPieceName, which is set just before DrawText
        ' and is not passed to it.
        gsPieceName = "Pocket Facing"
        Call DrawText(dpP0, lyPocketBag)

        ' Each style routine draws on lyLPocket and reuses the RPocketWaist that this routine has
        ' already moved.
        Select Case udtStyleText.LPocket
            Case Is = "Trouser"
                Call TrouserPocket(FSideWaist, CfWaistPt, FSideHip, FWaist, RPocketWaist, MidPocketWaist)
            Case Is = "Scoop"
                Call ScoopPocket(FSideWaist, CfWaistPt, FSideHip, FWaist, RPocketWaist, MidPocketWaist)
            Case Is = "Western"
                Call WesternPocket(FSideWaist, CfWaistPt, FSideHip, FWaist, RPocketWaist, MidPocketWaist)
            Case Is = "Jeans"
                Call JeansPocket(FSideWaist, CfWaistPt, FSideHip, FWaist, RPocketWaist, MidPocketWaist)
            Case Is = "Pointed"
                Call PointPocket(FSideWaist, CfWaistPt, FSideHip, FWaist, RPocketWaist, MidPocketWaist)
        End Select
    End Sub

    ''' <summary>
    ''' Draws the facing for a lined pocket whose lower edge is a curve from the side to CfHem. It
    ''' then computes the bag bottom and MidPocketHem that LinedPocketFacing, called at the end,
    ''' needs to draw the matching bag.
    ''' </summary>
    Friend Sub ControlPocketBag()
        gActiveCAD.SetLayer(-1, lyPocketBag)
        gActiveCAD.SetColor(-1, colPocketBag)
        CalcPockets(FSideWaist, CfWaistPt, FSideHip, FWaist)
        CalcPocketWaistline(CfWaistPt, FSideWaist, FSideHip, RPocketWaist, MidPocketWaist, CfHem, SideAtHem)
        Call Locate(FSideWaist, RPocketWaist, FWaist, RPocketWaist)
        Call AddLineBP(CfHem, RPocketWaist)
        Call AddLineBP(FSideWaist, RPocketWaist)
        ' The grainline ends start 2 in from each end of the CfHem–RPocketWaist edge and are moved
        ' 2 by LinePt turned by gdRAngle, which puts the grainline beside that edge.
        Call Locate(RPocketWaist, CfHem, 2, P0)
        Call Locate(CfHem, RPocketWaist, 2, P1)
        Call LinePt(P0, RPocketWaist, 2, gdRAngle, P0)
        Call LinePt(CfHem, P1, 2, gdRAngle, P1)
        Call DrawGrainline(P0, P1)
        ' Boyfriend keeps a straight side seam with its circle mark 1.5 down it. The other styles
        ' put the mark 1.5 along whichever line or arc is actually drawn.
        Select Case udtStyleText.LStyle
            Case Is = "Boyfriend"
                Call AddLineBP(FSideWaist, FSideHip)
                Call Locate(FSideWaist, FSideHip, 1.5, P0)
                Call CircleMarking(P0)
                GoTo Skip
        End Select

        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        If FSideWaist.X = FSideHip.X Then
            Call AddLineBP(FSideWaist, FSideHip)
            Call Locate(FSideWaist, FSideHip, 1.5, P0)
        Else
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            ' LocatePtArc is given the same three points as the drawn arc, so the mark lies on
            ' that curve.
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, 1.5, P0)
        End If
        Call CircleMarking(P0)
Skip:
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call CircleMarking(dpP0)
        Call FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        ' Here the side drops 1 and then slants only 0.125 outward to 2 below the hip, and the
        ' curved lower edge starts from the end of that slant.
        dpP1.X = FSideHip.X + 0.125
        dpP1.Y = FSideHip.Y - 2
        Call AddLineBP(dpP0, dpP1)
        ' The middle point of the bottom curve lies at X = -(FWaist / 4) and 1 below SideAtHem.
        ' For example, FWaist = 14 gives X = -3.5.
        RPocketBottom.X = -(FWaist / 4)
        RPocketBottom.Y = SideAtHem.Y - 1
        dpP0.X = FSideHip.X + 0.125
        dpP0.Y = FSideHip.Y - 2
        ' The curve stops 0.25 short of CfHem, along the line from CfHem toward RPocketBottom, and
        ' a short straight line closes the gap to CfHem.
        Call Locate(CfHem, RPocketBottom, 0.25, P0)
        Call AddArcBP(dpP0, RPocketBottom, P0)
        Call AddLineBP(CfHem, P0)
        LegLength = LENGTHOFARC(dpP0, RPocketBottom, CfHem)
        ' The result of 1.0 along the bottom arc is kept only when its X is not below dpP0.X;
        ' otherwise LocatePtArc is called again with -1.0.
        Call LocatePtArc(dpP0, RPocketBottom, CfHem, 1.0, MidPocketHem)
        If MidPocketHem.X < dpP0.X Then
            Call LocatePtArc(dpP0, RPocketBottom, CfHem, -1.0, MidPocketHem)
        End If

        ' P0 and P1 start 3.25 in from each end of the RPocketWaist–CfHem edge. Each is moved by
        ' LegLength with LinePt, turned by gdRAngle in opposite senses, and P0 is then pushed 10
        ' further from P1. FindInt of that line with the FSideWaist–MidPocketWaist waist line
        ' replaces RPocketWaist.
        LegLength = LINELENGTH(RPocketWaist, CfHem)
        Call Locate(RPocketWaist, CfHem, 3.25, P0)
        Call Locate(CfHem, RPocketWaist, 3.25, P1)
        Call LinePt(CfHem, P1, LegLength, gdRAngle, P1)
        Call LinePt(RPocketWaist, P0, LegLength, -gdRAngle, P0)
        Call Locate(P1, P0, 10, P0)
        Call FindInt(P0, P1, FSideWaist, MidPocketWaist, RPocketWaist)
        ' The marking spans from the refitted RPocketWaist down to RPocketBottom.
        Call DrawMarkings(RPocketWaist, RPocketBottom)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyPocketBag, colPocketBag, False)
        End If

        dpP0.X = FSideHip.X + 3
        dpP0.Y = CfWaistPt.Y - 3
        gsPieceName = "Pocket Facing"
        Call DrawText(dpP0, lyPocketBag)
        ' LinedPocketFacing receives the module fields ByRef and reads the RPocketBottom and
        ' MidPocketHem set above, so it has to be called after this point.
        Call LinedPocketFacing(FSideWaist, CfWaistPt, FSideHip, FWaist, RPocketWaist, MidPocketWaist, CfHem, SideAtHem)
    End Sub

    ''' <summary>
    ''' Draws a slash-pocket bag with its opening marked on the front, then a separate rectangular
    ''' welt on lyLSPocket. It starts with the same CalcPockets and CalcPocketWaistline calls as the
    ''' other entry routines.
    ''' </summary>
    Friend Sub SlashPocket()
        gActiveCAD.SetLayer(-1, lyPocketBag)
        gActiveCAD.SetColor(-1, colPocketBag)
        CalcPockets(FSideWaist, CfWaistPt, FSideHip, FWaist)
        CalcPocketWaistline(CfWaistPt, FSideWaist, FSideHip, RPocketWaist, MidPocketWaist, CfHem, SideAtHem)
        Call Locate(FSideWaist, RPocketWaist, FWaist, RPocketWaist)
        ' The bag bottom X comes from a quarter of FWaist rather than from RPocketWaist, so the
        ' centre edge drawn below slants from the waist down to that point.
        RPocketBottom.X = -(FWaist / 4)
        RPocketBottom.Y = FSideHip.Y - udtSetting.BagDepth
        ' Same waist refit as in ControlPocketBag but with points 1.25 in from each end;
        ' RPocketWaist is again replaced by the intersection with the waist line.
        LegLength = LINELENGTH(RPocketWaist, CfHem)
        Call Locate(RPocketWaist, CfHem, 1.25, P0)
        Call Locate(CfHem, RPocketWaist, 1.25, P1)
        Call LinePt(CfHem, P1, LegLength, gdRAngle, P1)
        Call LinePt(RPocketWaist, P0, LegLength, -gdRAngle, P0)
        Call Locate(P1, P0, 10, P0)
        Call FindInt(P0, P1, FSideWaist, MidPocketWaist, RPocketWaist)
        Call AddLineBP(FSideWaist, RPocketWaist)
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        ' An unfitted waist gives a straight side seam and skips the arc; dpP1 is prepared above
        ' for the arc case.
        Select Case udtStyle.WaistFit
            Case Is = eWaistFit.Tight
                Call AddLineBP(FSideWaist, FSideHip)
                GoTo Skip
        End Select

        If FSideWaist.X = FSideHip.X Then
            Call AddLineBP(FSideWaist, FSideHip)
        Else
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
        End If
Skip:
        Call FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        Call AddLineBP(dpP0, dpP1)
        ' Unlike PocketBag, the centre and bottom edges here are plain lines with no rounded
        ' corner.
        Call AddLineBP(RPocketWaist, RPocketBottom)
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        Call AddLineBP(dpP1, RPocketBottom)
        P0.X = RPocketWaist.X - 2
        P0.Y = RPocketWaist.Y - 1
        P1.X = RPocketWaist.X - 2
        P1.Y = RPocketBottom.Y + 1
        Call DrawGrainline(P0, P1)
        ' The slash opening runs from 1.5 in and 2.25 down from the side waist to a point PktOpen
        ' lower whose X is 0.25 smaller, so its length is close to PktOpen.
        P0.X = FSideWaist.X + 1.5
        P0.Y = FSideWaist.Y - 2.25
        P1.X = FSideWaist.X + 1.25
        P1.Y = FSideWaist.Y - 2.25 - udtSetting.PktOpen
        Call DrawMarkings(P0, P1)
        ' P2 and P3 start 0.5 in from each end of the opening and are turned off it by gdRAngle in
        ' opposite senses. The three marking calls then outline the opening with those offsets.
        Call Locate(P0, P1, 0.5, P2)
        Call Locate(P1, P0, 0.5, P3)
        Call LinePt(P0, P2, 0.5, -gdRAngle, P2)
        Call LinePt(P1, P3, 0.5, gdRAngle, P3)
        Call DrawMarkings(P0, P2)
        Call DrawMarkings(P1, P3)
        Call DrawMarkings(P2, P3)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyPocketBag, colPocketBag, True)
        End If

        dpP0.X = FSideHip.X + 3
        dpP0.Y = CfWaistPt.Y - 3
        gsPieceName = "Slash Pocket Bag"
        Call DrawText(dpP0, lyPocketBag)
        ' The welt is a separate rectangle with one corner at the origin, PktOpen + 0.75 wide and
        ' 2 × LPocketHeight + 0.25 tall. For example, PktOpen 6 and LPocketHeight 1 give 6.75 by
        ' 2.25.
        gActiveCAD.SetLayer(-1, lyLSPocket)
        gActiveCAD.SetColor(-1, colLSPocket)
        dpP0.X = 0
        dpP0.Y = udtSetting.LPocketHeight * 2 + 0.25
        dpP1.X = 0
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtSetting.LPocketHeight * 2 + 0.25
        dpP1.X = udtSetting.PktOpen + 0.75
        dpP1.Y = udtSetting.LPocketHeight * 2 + 0.25
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.PktOpen + 0.75
        dpP0.Y = udtSetting.LPocketHeight * 2 + 0.25
        dpP1.X = udtSetting.PktOpen + 0.75
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.PktOpen + 0.75
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        ' The marking lies at half the welt height, LPocketHeight + 0.125, which gives 1.125 for
        ' the example above.
        dpP0.X = 0
        dpP0.Y = udtSetting.LPocketHeight + 0.125
        dpP1.X = udtSetting.PktOpen + 0.75
        dpP1.Y = udtSetting.LPocketHeight + 0.125
        Call DrawMarkings(dpP0, dpP1)
        dpP0.X = udtSetting.PktOpen / 2 + 0.25
        dpP0.Y = 0.75
        gsPieceName = "Welt"
        Call DrawText(dpP0, lyLSPocket)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyLSPocket, colLSPocket, True)
        End If
    End Sub

    ''' <summary>
    ''' Draws the trouser pocket bag: the waist from RPocketWaist to LPocketWaist, an opening edge
    ''' to a point PktAtSide on the side seam, and the same rounded bag outline as PocketBag. It
    ''' reads RPocketBottom without setting it, so it relies on PocketBag having set it.
    ''' </summary>
    Friend Sub TrouserPocket(ByRef FSideWaist As modStructures.Point2d, ByRef CfWaistPt As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FWaist As Double, ByRef RPocketWaist As modStructures.Point2d, ByRef MidPocketWaist As modStructures.Point2d)
        gActiveCAD.SetLayer(-1, lyLPocket)
        gActiveCAD.SetColor(-1, colLPocket)
        ' LPocketWaist is placed PktOpen along the waist from the side waist.
        Call Locate(FSideWaist, RPocketWaist, udtSetting.PktOpen, LPocketWaist)
        Call AddLineBP(RPocketWaist, LPocketWaist)
        Select Case udtStyle.WaistFit
            Case Is = eWaistFit.Tight
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                ' With an unfitted waist the side is measured as a straight line. When the seam is
                ' no longer than PktDepth, the opening ends 0.25 above the hip instead: a seam of
                ' 6 with PktDepth 7 puts PktAtSide 5.75 down.
                LegLength = LINELENGTH(FSideWaist, FSideHip)
                If LegLength > udtSetting.PktDepth Then
                    Call Locate(FSideWaist, FSideHip, udtSetting.PktDepth, PktAtSide)
                Else
                    Distance = LegLength - 0.25
                    Call Locate(FSideWaist, FSideHip, Distance, PktAtSide)
                End If
                GoTo Skip
        End Select

        Select Case udtStyleText.LStyle
            Case Is = "Boyfriend"
                ' Boyfriend measures PktDepth straight down the seam with no check for a shorter
                ' seam.
                Call Locate(FSideWaist, FSideHip, udtSetting.PktDepth, PktAtSide)
                GoTo Skip
        End Select

        ' A vertical side takes the straight-line measure; any other side is measured along the
        ' same arc, raised 0.25, that is used when drawing it.
        If FSideWaist.X = FSideHip.X Then
            LegLength = LINELENGTH(FSideWaist, FSideHip)
            If LegLength > udtSetting.PktDepth Then
                Call Locate(FSideWaist, FSideHip, udtSetting.PktDepth, PktAtSide)
            Else
                Call Locate(FSideWaist, FSideHip, LegLength - 0.25, PktAtSide)
            End If
            GoTo Skip
        End If

        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        LegLength = LENGTHOFARC(FSideWaist, dpP1, FSideHip)
        If LegLength > udtSetting.PktDepth Then
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.PktDepth, PktAtSide)
        Else
            LegLength = LegLength - 0.25
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, LegLength, PktAtSide)
        End If
Skip:
        ' All branches meet here with PktAtSide set. The opening edge goes straight from
        ' LPocketWaist to PktAtSide, and the seam continues on to the hip.
        Call AddLineBP(LPocketWaist, PktAtSide)
        Call AddLineBP(PktAtSide, FSideHip)
        Call FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call CircleMarking(dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        Call AddLineBP(RPocketWaist, dpP0)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        dpP1.X = RPocketBottom.X
        dpP1.Y = RPocketBottom.Y + 0.75
        dpP2.X = RPocketBottom.X - 1
        dpP2.Y = RPocketBottom.Y
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = RPocketBottom.X - 1
        dpP0.Y = RPocketBottom.Y
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        Call AddLineBP(dpP1, dpP0)
        P0.X = RPocketWaist.X - 2
        P0.Y = RPocketWaist.Y - 1
        P1.X = RPocketWaist.X - 2
        P1.Y = RPocketBottom.Y + 1
        Call DrawGrainline(P0, P1)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyLPocket, colLPocket, True)
        End If

        dpP0.X = FSideHip.X + 2
        dpP0.Y = FSideHip.Y
        gsPieceName = "Trouser Pocket Bag"
        Call DrawText(dpP0, lyLPocket)
        ' SeparatePieces is given an X offset of 17 for this layer, where the other style routines
        ' use 15.
        dpP0.X = 17
        dpP0.Y = 0
        Call SeparatePieces(lyLPocket, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the western pocket bag, whose opening turns through a corner 1 short of LPocketWaist's
    ''' X and 1 above PktAtSide. The lower bag follows the shared rounded outline.
    ''' </summary>
    Friend Sub WesternPocket(ByRef FSideWaist As modStructures.Point2d, ByRef CfWaistPt As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FWaist As Double, ByRef RPocketWaist As modStructures.Point2d, ByRef MidPocketWaist As modStructures.Point2d)
        gActiveCAD.SetLayer(-1, lyLPocket)
        gActiveCAD.SetColor(-1, colLPocket)
        RPocketBottom.X = RPocketWaist.X
        RPocketBottom.Y = FSideHip.Y - udtSetting.BagDepth
        Call Locate(FSideWaist, RPocketWaist, udtSetting.PktOpen, LPocketWaist)
        Call AddLineBP(RPocketWaist, LPocketWaist)
        ' Unlike TrouserPocket, PktAtSide is set by level only: it takes the hip X and lies
        ' PktDepth below LPocketWaist, whatever the seam length.
        PktAtSide.X = FSideHip.X
        PktAtSide.Y = LPocketWaist.Y - udtSetting.PktDepth
        dpP0.X = LPocketWaist.X - 1
        dpP0.Y = PktAtSide.Y + 1
        Call AddLineBP(PktAtSide, dpP0)
        Call AddLineBP(LPocketWaist, dpP0)
        Call AddLineBP(PktAtSide, FSideHip)
        Call FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call CircleMarking(dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        Call AddLineBP(RPocketWaist, dpP0)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        dpP1.X = RPocketBottom.X
        dpP1.Y = RPocketBottom.Y + 0.75
        dpP2.X = RPocketBottom.X - 1
        dpP2.Y = RPocketBottom.Y
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = RPocketBottom.X - 1
        dpP0.Y = RPocketBottom.Y
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        Call AddLineBP(dpP1, dpP0)
        ' The grainline here sits 0.5, not 2, from the centre edge.
        P0.X = RPocketWaist.X - 0.5
        P0.Y = RPocketWaist.Y - 1
        P1.X = RPocketWaist.X - 0.5
        P1.Y = RPocketBottom.Y + 1
        Call DrawGrainline(P0, P1)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyLPocket, colLPocket, True)
        End If

        dpP0.X = FSideHip.X + 2
        dpP0.Y = FSideHip.Y
        gsPieceName = "Western Pocket Bag"
        Call DrawText(dpP0, lyLPocket)
        dpP0.X = 15
        dpP0.Y = 0
        Call SeparatePieces(lyLPocket, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the same bag as the western pocket, but the opening is one arc from LPocketWaist,
    ''' through a point 0.25 straight below it, to PktAtSide.
    ''' </summary>
    Friend Sub ScoopPocket(ByRef FSideWaist As modStructures.Point2d, ByRef CfWaistPt As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FWaist As Double, ByRef RPocketWaist As modStructures.Point2d, ByRef MidPocketWaist As modStructures.Point2d)
        gActiveCAD.SetLayer(-1, lyLPocket)
        gActiveCAD.SetColor(-1, colLPocket)
        RPocketBottom.X = RPocketWaist.X
        RPocketBottom.Y = FSideHip.Y - udtSetting.BagDepth
        Call Locate(FSideWaist, RPocketWaist, udtSetting.PktOpen, LPocketWaist)
        Call AddLineBP(RPocketWaist, LPocketWaist)
        PktAtSide.X = FSideHip.X
        PktAtSide.Y = LPocketWaist.Y - udtSetting.PktDepth
        dpP1.X = LPocketWaist.X
        dpP1.Y = LPocketWaist.Y - 0.25
        Call AddArcBP(LPocketWaist, dpP1, PktAtSide)
        Call AddLineBP(PktAtSide, FSideHip)
        Call FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call CircleMarking(dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        Call AddLineBP(RPocketWaist, dpP0)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        dpP1.X = RPocketBottom.X
        dpP1.Y = RPocketBottom.Y + 0.75
        dpP2.X = RPocketBottom.X - 1
        dpP2.Y = RPocketBottom.Y
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = RPocketBottom.X - 1
        dpP0.Y = RPocketBottom.Y
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        Call AddLineBP(dpP1, dpP0)
        P0.X = RPocketWaist.X - 0.5
        P0.Y = RPocketWaist.Y - 1
        P1.X = RPocketWaist.X - 0.5
        P1.Y = RPocketBottom.Y + 1
        Call DrawGrainline(P0, P1)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyLPocket, colLPocket, True)
        End If

        dpP0.X = FSideHip.X + 2
        dpP0.Y = FSideHip.Y
        gsPieceName = "Scoop Pocket Bag"
        Call DrawText(dpP0, lyLPocket)
        dpP0.X = 15
        dpP0.Y = 0
        Call SeparatePieces(lyLPocket, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the jeans pocket bag. Its opening is a rounded corner: two straight legs run from
    ''' PktAtSide and from LPocketWaist toward their shared corner, each drawn for 75% of its
    ''' length, and an arc joins them.
    ''' </summary>
    Friend Sub JeansPocket(ByRef FSideWaist As modStructures.Point2d, ByRef CfWaistPt As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FWaist As Double, ByRef RPocketWaist As modStructures.Point2d, ByRef MidPocketWaist As modStructures.Point2d)
        gActiveCAD.SetLayer(-1, lyLPocket)
        gActiveCAD.SetColor(-1, colLPocket)
        RPocketBottom.X = RPocketWaist.X
        RPocketBottom.Y = FSideHip.Y - udtSetting.BagDepth
        Call Locate(FSideWaist, RPocketWaist, udtSetting.PktOpen, LPocketWaist)
        Call AddLineBP(RPocketWaist, LPocketWaist)
        PktAtSide.X = FSideHip.X
        PktAtSide.Y = LPocketWaist.Y - udtSetting.PktDepth
        dpP0.X = LPocketWaist.X
        dpP0.Y = PktAtSide.Y
        ' For example, if the corner is 4 from PktAtSide and 3 below LPocketWaist, the legs end at
        ' 3 and 2.25. The arc then cuts the corner through a point 0.25 past P0 at PktAtSide's
        ' level.
        LegLength = LINELENGTH(PktAtSide, dpP0)
        Call Locate(PktAtSide, dpP0, LegLength * 0.75, P0)
        Call AddLineBP(PktAtSide, P0)
        dpP0.X = LPocketWaist.X
        dpP0.Y = PktAtSide.Y
        LegLength = LINELENGTH(LPocketWaist, dpP0)
        Call Locate(LPocketWaist, dpP0, LegLength * 0.75, P1)
        Call AddLineBP(LPocketWaist, P1)
        dpP1.X = P0.X + 0.25
        dpP1.Y = PktAtSide.Y
        Call AddArcBP(P0, dpP1, P1)
        Call AddLineBP(PktAtSide, FSideHip)
        Call FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call CircleMarking(dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        Call AddLineBP(RPocketWaist, dpP0)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        dpP1.X = RPocketBottom.X
        dpP1.Y = RPocketBottom.Y + 0.75
        dpP2.X = RPocketBottom.X - 1
        dpP2.Y = RPocketBottom.Y
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = RPocketBottom.X - 1
        dpP0.Y = RPocketBottom.Y
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        Call AddLineBP(dpP1, dpP0)
        P0.X = RPocketWaist.X - 0.5
        P0.Y = RPocketWaist.Y - 1
        P1.X = RPocketWaist.X - 0.5
        P1.Y = RPocketBottom.Y + 1
        Call DrawGrainline(P0, P1)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyLPocket, colLPocket, True)
        End If

        dpP0.X = FSideHip.X + 2
        dpP0.Y = FSideHip.Y
        gsPieceName = "Jeans Pocket Bag"
        Call DrawText(dpP0, lyLPocket)
        dpP0.X = 15
        dpP0.Y = 0
        Call SeparatePieces(lyLPocket, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the same outline as JeansPocket, step for step, on lyLPocket.
    ''' </summary>
    Friend Sub PointPocket(ByRef FSideWaist As modStructures.Point2d, ByRef CfWaistPt As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FWaist As Double, ByRef RPocketWaist As modStructures.Point2d, ByRef MidPocketWaist As modStructures.Point2d)
        gActiveCAD.SetLayer(-1, lyLPocket)
        gActiveCAD.SetColor(-1, colLPocket)
        RPocketBottom.X = RPocketWaist.X
        RPocketBottom.Y = FSideHip.Y - udtSetting.BagDepth
        Call Locate(FSideWaist, RPocketWaist, udtSetting.PktOpen, LPocketWaist)
        Call AddLineBP(RPocketWaist, LPocketWaist)
        PktAtSide.X = FSideHip.X
        PktAtSide.Y = LPocketWaist.Y - udtSetting.PktDepth
        dpP0.X = LPocketWaist.X
        dpP0.Y = PktAtSide.Y
        LegLength = LINELENGTH(PktAtSide, dpP0)
        Call Locate(PktAtSide, dpP0, LegLength * 0.75, P0)
        Call AddLineBP(PktAtSide, P0)
        dpP0.X = LPocketWaist.X
        dpP0.Y = PktAtSide.Y
        LegLength = LINELENGTH(LPocketWaist, dpP0)
        Call Locate(LPocketWaist, dpP0, LegLength * 0.75, P1)
        Call AddLineBP(LPocketWaist, P1)
        dpP1.X = P0.X + 0.25
        dpP1.Y = PktAtSide.Y
        Call AddArcBP(P0, dpP1, P1)
        Call AddLineBP(PktAtSide, FSideHip)
        Call FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call CircleMarking(dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        Call AddLineBP(RPocketWaist, dpP0)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        dpP1.X = RPocketBottom.X
        dpP1.Y = RPocketBottom.Y + 0.75
        dpP2.X = RPocketBottom.X - 1
        dpP2.Y = RPocketBottom.Y
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = RPocketBottom.X - 1
        dpP0.Y = RPocketBottom.Y
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        Call AddLineBP(dpP1, dpP0)
        P0.X = RPocketWaist.X - 0.5
        P0.Y = RPocketWaist.Y - 1
        P1.X = RPocketWaist.X - 0.5
        P1.Y = RPocketBottom.Y + 1
        Call DrawGrainline(P0, P1)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyLPocket, colLPocket, True)
        End If

        dpP0.X = FSideHip.X + 2
        dpP0.Y = FSideHip.Y
        gsPieceName = "Jeans Pocket Bag"
        Call DrawText(dpP0, lyLPocket)
        dpP0.X = 15
        dpP0.Y = 0
        Call SeparatePieces(lyLPocket, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the lining bag that pairs with ControlPocketBag's facing: the same side seam and
    ''' marks, a curved bottom through MidPocketHem to RPocketBottom, and straight centre and waist
    ''' edges. It recomputes the body points through CalcPockets but reads RPocketBottom and
    ''' MidPocketHem from ControlPocketBag's run.
    ''' </summary>
    Friend Sub LinedPocketFacing(ByRef FSideWaist As modStructures.Point2d, ByRef CfWaistPt As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FWaist As Double, ByRef RPocketWaist As modStructures.Point2d, ByRef MidPocketWaist As modStructures.Point2d, ByRef CfHem As modStructures.Point2d, ByRef SideAtHem As modStructures.Point2d)
        gActiveCAD.SetLayer(-1, lyLPocket)
        gActiveCAD.SetColor(-1, colLPocket)
        CalcPockets(FSideWaist, CfWaistPt, FSideHip, FWaist)
        CalcPocketWaistline(CfWaistPt, FSideWaist, FSideHip, Nothing, MidPocketWaist, CfHem, SideAtHem)
        Select Case udtStyleText.LStyle
            Case Is = "Boyfriend"
                Call AddLineBP(FSideWaist, FSideHip)
                Call Locate(FSideWaist, FSideHip, 1.5, P0)
                Call CircleMarking(P0)
                GoTo Skip
        End Select

        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        If FSideWaist.X = FSideHip.X Then
            Call AddLineBP(FSideWaist, FSideHip)
            Call Locate(FSideWaist, FSideHip, 1.5, P0)
        Else
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, 1.5, P0)
        End If
        Call CircleMarking(P0)
Skip:
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call CircleMarking(dpP0)
        dpP1.X = FSideHip.X + 0.25
        dpP1.Y = FSideHip.Y
        ' A notch toward X + 0.25 is added at the hip point; the facing gets a filled rectangle
        ' mark there instead.
        Call DrawNotch(FSideHip, dpP1)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        Call AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.125
        dpP1.Y = FSideHip.Y - 2
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = FSideHip.X + 0.125
        dpP0.Y = FSideHip.Y - 2
        ' This bottom curve passes through MidPocketHem and ends at RPocketBottom, whereas the
        ' facing's curve passes through RPocketBottom to CfHem, so the bag outline differs from
        ' the facing below the hip.
        Call AddArcBP(dpP0, MidPocketHem, RPocketBottom)
        Call AddLineBP(RPocketWaist, RPocketBottom)
        Call AddLineBP(FSideWaist, RPocketWaist)
        ' The grainline ends are offset by gdRAngle turns 2 in from each end of the centre edge,
        ' and P1 is then pulled 2 toward P0, which shortens the line.
        Call Locate(RPocketWaist, RPocketBottom, 2, P0)
        Call Locate(RPocketBottom, RPocketWaist, 2, P1)
        Call LinePt(P0, RPocketWaist, 2, gdRAngle, P0)
        Call LinePt(RPocketBottom, P1, 2, gdRAngle, P1)
        Call Locate(P1, P0, 2, P1)
        Call DrawGrainline(P0, P1)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyLPocket, colLPocket, True)
        End If

        dpP0.X = RPocketWaist.X - 4
        dpP0.Y = CfWaistPt.Y - 3
        gsPieceName = "Pocket Bag"
        Call DrawText(dpP0, lyLPocket)
        RPocketWaist.X = RPocketWaist.X
        MidPocketWaist.X = MidPocketWaist.X
        ' CfHem is a ByRef alias of the caller's field, so moving it onto RPocketBottom leaves the
        ' caller with the bag bottom as its CfHem after this call.
        CfHem.X = RPocketBottom.X
        CfHem.Y = RPocketBottom.Y
        FSideHip.X = FSideHip.X
        SideAtHem.X = SideAtHem.X
        dpP0.X = 15
        dpP0.Y = 0
        Call SeparatePieces(lyLPocket, dpP0)
    End Sub
End Module
