' Draws the waistline facing pieces for pants and skirts on CAD layers, building each outline from
' pattern points and the active settings. Each piece follows the same pattern: choose a layer,
' compute and add the outline (line and arc segments), add seam allowances when SeamAll is above
' zero, place a name label, then shift the piece away with SeparatePieces. All subs share the
' module-level point and length fields as scratch space, so a call overwrites values that a later
' call may read. The two pant subs fill those fields from GetPantDimensions first. The skirt
' facing subs read dart and waist fields that this module never assigns, and each high-waist
' outline sub finishes by calling the matching high-waist facing sub.
Option Strict Off
Option Explicit On

Module modWaistlineFacings
    ''' <summary>
    ''' Layer number and colour are passed by reference to every GetLayer call; the number starts at
    ''' -1.
    ''' </summary>
    Private colLayerColor As System.Drawing.Color
    Private FExtension, BExtension As Double
    Private FMidHip, BMidHip, FMidCrotch, BMidCrotch As modStructures.Point2d
    Private bReturnVal As Boolean
    Private CrotchInt, MidCrotch, MidHip, CrotchPt As modStructures.Point2d
    Private FWaist, BWaist, SDart, dAngle, FCwd, BCwd, FGrain, BGrain, FHem, BHem, FDart, BDart, FCrotchExt, BCrotchExt As Double
    Private CbWaistPt, FSideWaist, LDart1, DartPt1, RDart1, RDart2, LDart2, DartPt2, CbWaist, dpP0, dpP1, dpP2 As modStructures.Point2d
    Private DartAngle As Double
    Private DartPoint As modStructures.Point2d
    Private LegLength As Double
    Private P0, P1, P2, P3 As modStructures.Point2d
    Private CfHem, FSideHem, CbHem, BSideHem, CfWaistPt, BSideWaist, FSideHip, BSideHip, BCrotchPt As modStructures.Point2d
    Private iLayerNum As Integer = -1

    ''' <summary>
    ''' Draws the pant front facing, then the back facing, using points that GetPantDimensions
    ''' writes into the shared fields before anything else runs.
    ''' </summary>
    Friend Sub PantNoDartFacing()
        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        Call GetLayer(iLayerNum, colLayerColor, 13) 'Front Facing
        ' FCwd is the front side-hip X plus the front grain offset, and BCwd is the back side-hip
        ' X minus the back grain offset; these set the label X and the midpoint of the back waist
        ' arc.
        FCwd = FSideHip.X + FGrain
        BCwd = BSideHip.X - BGrain

        ' Worked case: crotch depth 9, ease 0.75 and FCrotchHeight 0 put FMidHip.Y at CrotchPt.Y +
        ' 3.25, a third of the eased depth.
        FMidHip.X = 0 + udtSetting.FCrotchWidth
        FMidHip.Y = CrotchPt.Y + (gdCrotchDepth + udtSetting.CrotchEase) / 3 + udtSetting.FCrotchHeight
        Call AddLineBP(CfWaistPt, FSideWaist)
        ' Stores the front top-edge length in a global for code outside this sub.
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
        ' A point 0.25 past the side hip gives LocatePtArc a third point on the side curve, so it
        ' can measure along FSideWaist to FSideHip.
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        ' Points at FacingWidth - 0.25 and FacingWidth along the side curve give the arc its
        ' middle and end, so the side edge stops at the facing depth.
        Call LocatePtArc(FSideWaist, dpP1, FSideHip, (udtSetting.FacingWidth - 0.25), P0)
        Call LocatePtArc(FSideWaist, dpP1, FSideHip, (udtSetting.FacingWidth), P1)
        Call AddArcBP(FSideWaist, P0, P1)

        FMidHip.X = udtSetting.FCrotchWidth
        FMidHip.Y = CrotchPt.Y + (gdCrotchDepth + udtSetting.CrotchEase) / 3 + udtSetting.FCrotchHeight
        Call Locate(CfWaistPt, FMidHip, udtSetting.FacingWidth, P0)
        Call AddLineBP(CfWaistPt, P0)
        Call AddLineBP(P0, P1)

        ' A SeamAll of zero or less draws the piece without seam allowances.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyFacingFront, colFacingFront, True)
        End If

        dpP0.X = FCwd - 0.5
        dpP0.Y = CfWaistPt.Y - 1
        gsPieceName = "Front Facing"
        Call DrawText(dpP0, lyFacingFront)

        dpP0.X = 0
        dpP0.Y = 8
        ' Moves the finished front facing by (0, 8) so it does not overlap the pattern.
        Call SeparatePieces(lyFacingFront, dpP0)

        Call GetLayer(iLayerNum, colLayerColor, 15) 'Layer Back Facing
        ' dpP1 shares BCrotchPt.Y, and dpP2 and P0 share X = -gdBodyWidth, so FindInt crosses a
        ' horizontal with a vertical line, which puts CrotchInt at (-gdBodyWidth, BCrotchPt.Y).
        dpP1.X = BCrotchPt.X + 0.25
        dpP1.Y = BCrotchPt.Y
        dpP2.X = -gdBodyWidth
        dpP2.Y = BSideHip.Y
        P0.X = -gdBodyWidth
        P0.Y = BSideHip.Y - 0.25
        Call FindInt(BCrotchPt, dpP1, dpP2, P0, CrotchInt)
        Call LocateMid(BCrotchPt, CrotchInt, MidCrotch)
        ' Both ends lie at X = -gdBodyWidth, so the midpoint's Y is the average of BSideHip.Y and
        ' BCrotchPt.Y. For example, 8 and 18 with crotch depth 10 give 13 - 0.5 = 12.5 before the
        ' settings offsets.
        Call LocateMid(dpP2, CrotchInt, BMidHip)
        BMidHip.Y -= gdCrotchDepth / 20
        BMidHip.X += udtSetting.BCrotchWidth
        BMidHip.Y += udtSetting.BCrotchHeight
        ' BMidHip is both the target and the output, so it is replaced by the point FacingWidth
        ' from the center-back waist along that direction.
        Call Locate(CbWaistPt, BMidHip, udtSetting.FacingWidth, BMidHip)
        Call AddLineBP(BMidHip, CbWaistPt)

        ' The dart angle is measured at DartPt1 between its two legs; with exactly one back dart
        ' it is halved, so 4 degrees becomes 2.
        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
        If udtStyle.NumBTorsoDarts = 1 Then
            DartAngle /= 2
        End If
        ' Side waist, a point 0.25 past side hip, and side hip are each turned about DartPt1 by
        ' DartAngle at their own distance, giving the side curve with the dart closed.
        LegLength = LINELENGTH(BSideWaist, DartPt1)
        Call LinePt(DartPt1, BSideWaist, LegLength, DartAngle, P0)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        Call LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        Call LinePt(DartPt1, BSideHip, LegLength, DartAngle, P2)
        dpP1.X = BCwd
        dpP1.Y = CbWaistPt.Y
        ' Finds the point BWaist along the curve from center back through (BCwd, waist Y) to the
        ' turned side waist, and stores it back into the same field before the waist arc is added.
        Call LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        Call AddArcBP(CbWaistPt, dpP1, P0)
        ' The point FacingWidth down the turned side curve ends the side edge drawn by the next
        ' line.
        Call LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        Call AddLineBP(P3, P0)
        ' The lower edge runs from BMidHip through a point at BCwd that sits FacingWidth below the
        ' waist, to the side end.
        dpP1.X = BCwd
        dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
        Call AddArcBP(BMidHip, dpP1, P3)
        dpP0.X = -(gdBodyWidth - 1.5)
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Back Facing"
        Call DrawText(dpP0, lyFacingBack)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyFacingBack, colFacingBack, True)
        End If
        dpP0.X = -4
        dpP0.Y = 8
        Call SeparatePieces(lyFacingBack, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the skirt front facing and then the back facing; the closure text picks the
    ''' center-front edge and the style text picks where each piece is moved.
    ''' </summary>
    Friend Sub SkirtFacing()
        Call GetLayer(iLayerNum, colLayerColor, 13) 'Front Facing
        ' FExtension is filled here; BExtension is also returned but not read in this sub.
        Call WaistbandExtensions(FExtension, BExtension)
        ' The 0.25 shift is written to the module field, so it remains after the sub returns.
        FSideWaist.X = FSideWaist.X + 0.25

        Select Case udtStyleText.LClosure
            Case "Button Front"
                ' The expression reduces to FExtension + 2 - SeamAll; with FExtension 1 and
                ' SeamAll 0.625 it gives 2.375, which moves the center front to X = -2.375 and
                ' shortens FWaist by the same amount.
                FExtension = FExtension * 2 + 2 - FExtension - udtSetting.SeamAll
                FWaist = FWaist - FExtension
                CfWaistPt.X = -FExtension
                dpP1.X = CfWaistPt.X
                dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
                Call AddLineBP(CfWaistPt, dpP1)
            Case "Wrap Front"
                ' A wrap extends by two seam allowances, e.g. 0.625 gives 1.25.
                FExtension = udtSetting.SeamAll * 2
                FWaist = FWaist - FExtension
                CfWaistPt.X = -FExtension
                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                Call AddLineBP(dpP0, CfWaistPt)
            Case "Front Zipper"
                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                Call AddLineBP(dpP0, CfWaistPt)
            ' Any other closure treats center front as a fold: the last CAD entity's handle is
            ' fetched into glEHandle0 and tagged by SetMirrorLineXData.
            Case Else
                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                Call DrawCF(dpP0, CfWaistPt)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetMirrorLineXData(glEHandle0)

                ' With seams on, short fold-line pieces at X = 0 continue the fold by SeamAll past
                ' the waist and past the facing's lower edge, so it crosses the allowance.
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = 0
                    dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                    Call DrawCF(dpP0, dpP1)
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                    dpP1.X = 0
                    dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
                    Call DrawCF(dpP0, dpP1)
                End If
        End Select

        DartAngle = CalcAngle(DartPt1, LDart1, RDart1)
        If udtStyle.NumFTorsoDarts = 1 Then
            DartAngle /= 2
        End If
        LegLength = LINELENGTH(FSideWaist, DartPt1)
        Call LinePt(DartPt1, FSideWaist, LegLength, DartAngle, P0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        Call LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(FSideHip, DartPt1)
        Call LinePt(DartPt1, FSideHip, LegLength, DartAngle, P2)
        ' The front waist arc bows through X = -FCwd, and the point FWaist along it becomes the
        ' side end.
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y
        Call LocatePtArc(CfWaistPt, dpP1, P0, FWaist, P0)
        Call AddArcBP(P0, dpP1, CfWaistPt)
        ' The second call overwrites P1 with a point 0.125 short of the facing depth, which serves
        ' as the side arc's middle point.
        Call LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        Call LocatePtArc(P0, P1, P2, (udtSetting.FacingWidth - 0.125), P1)
        Call AddArcBP(P0, P1, P3)

        ' For extension closures the lower edge ends at the shifted center front with a midpoint
        ' 0.5 beyond it; otherwise it ends at X = 0 through -FCwd.
        Select Case udtStyleText.LClosure
            Case "Button Front", "Wrap Front"
                dpP1.X = CfWaistPt.X - 0.5
                dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                Call AddArcBP(P3, dpP1, dpP0)
            Case Else
                dpP1.X = -FCwd
                dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                Call AddArcBP(P3, dpP1, dpP0)
        End Select

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyFacingFront, colFacingFront, True)
        End If
        dpP0.X = -(FCwd + 0.5)
        dpP0.Y = CfWaistPt.Y - 1
        gsPieceName = "Facing Front"
        Call DrawText(dpP0, lyFacingFront)

        ' Each style has its own move offset; the yoked styles use half of FinLength, so 24 gives
        ' a 12 Y offset.
        Select Case udtStyleText.LStyle
            Case "Flared Hip Yoke"
                dpP0.X = 0
                dpP0.Y = 14
            Case "Yoked", "Zig Zag Yoke"
                dpP0.X = 0
                dpP0.Y = udtSetting.FinLength / 2
            Case "Tiered"
                dpP0.X = 0
                dpP0.Y = 12
            Case "Stained Glass One", "Yoked with Side Pleats"
                dpP0.X = 6
                dpP0.Y = 14
            Case Else
                dpP0.X = 0
                dpP0.Y = 8
        End Select
        Call SeparatePieces(lyFacingFront, dpP0) 'Seperates Pieces

        Call GetLayer(iLayerNum, colLayerColor, 15) 'Layer Back Facing
        ' The back side waist moves 0.5 in X, and the module field keeps this value.
        BSideWaist.X = BSideWaist.X - 0.5
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth

        ' Codes 2, 3, 4 and 6 draw center back as a fold with seam extensions at both ends; any
        ' other code draws a plain line.
        Select Case udtStyle.LClosure
            Case 2, 3, 4, 6
                Call DrawCB(dpP0, CbWaistPt)

                If udtSetting.SeamAll > 0 Then
                    dpP1.X = CbWaistPt.X
                    dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                    Call DrawCB(CbWaistPt, dpP1)
                    dpP0.X = CbWaistPt.X
                    dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                    dpP1.X = CbWaistPt.X
                    dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
                    Call DrawCB(dpP0, dpP1)
                End If
            Case Else
                dpP1.X = CbWaistPt.X
                dpP1.Y = CbWaistPt.Y
                Call AddLineBP(dpP0, dpP1)
        End Select

        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
        If udtStyle.NumBTorsoDarts = 1 Then
            DartAngle /= 2
        End If
        LegLength = LINELENGTH(BSideWaist, DartPt1)
        ' The back rotation here uses -DartAngle, while the pant back subs turn by +DartAngle.
        Call LinePt(DartPt1, BSideWaist, LegLength, -DartAngle, P0)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        Call LinePt(DartPt1, dpP0, LegLength, -DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        Call LinePt(DartPt1, BSideHip, LegLength, -DartAngle, P2)
        ' The back arc midpoint is offset from CbWaistPt.X, because center back may not sit at X =
        ' 0.
        dpP1.X = CbWaistPt.X + BCwd
        dpP1.Y = CbWaistPt.Y
        Call LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        Call AddArcBP(CbWaistPt, dpP1, P0)
        Call LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)

        Call AddLineBP(P3, P0)
        ' The lower edge is a straight run from center back to BCwd at facing depth, then an arc
        ' through a point 0.25 further to the side end.
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
        dpP1.X = CbWaistPt.X + BCwd
        dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = CbWaistPt.X + BCwd
        dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
        dpP1.X = CbWaistPt.X + BCwd + 0.25
        dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
        Call AddArcBP(dpP0, dpP1, P3)

        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Back Facing"
        Call DrawText(dpP0, lyFacingBack)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyFacingBack, colFacingBack, True)
        End If

        Select Case udtStyleText.LStyle
            Case "Flared Hip Yoke"
                dpP0.X = FSideHip.X
                dpP0.Y = 14
            Case "Yoked", "Zig Zag Yoke"
                ' Worked case: BCwd 6 moves the yoked back facing to X = -9.
                dpP0.X = -(BCwd * 1.5)
                dpP0.Y = udtSetting.FinLength / 2
            Case "Tiered"
                dpP0.X = -3
                dpP0.Y = 12
            Case "Stained Glass One", "Yoked with Side Pleats"
                dpP0.X = 3
                dpP0.Y = 14
            Case Else
                dpP0.X = -3
                dpP0.Y = 8
        End Select
        Call SeparatePieces(lyFacingBack, dpP0)
    End Sub

    ''' <summary>
    ''' Draws only the pant back facing, with the same steps as the back half of PantNoDartFacing;
    ''' the Sailor style moves it further in X.
    ''' </summary>
    Friend Sub PantFacingBack()
        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        FCwd = FSideHip.X + FGrain
        BCwd = BSideHip.X - BGrain

        Call GetLayer(iLayerNum, colLayerColor, 15) 'Layer Back Facing
        dpP1.X = BCrotchPt.X + 0.25
        dpP1.Y = BCrotchPt.Y
        dpP2.X = -gdBodyWidth
        dpP2.Y = BSideHip.Y
        P0.X = -gdBodyWidth
        P0.Y = BSideHip.Y - 0.25
        ' The lines are horizontal and vertical, so CrotchInt lands at (-gdBodyWidth,
        ' BCrotchPt.Y).
        Call FindInt(BCrotchPt, dpP1, dpP2, P0, CrotchInt)
        Call LocateMid(BCrotchPt, CrotchInt, MidCrotch)
        Call LocateMid(dpP2, CrotchInt, BMidHip)
        BMidHip.Y -= gdCrotchDepth / 20
        BMidHip.X += udtSetting.BCrotchWidth
        BMidHip.Y += udtSetting.BCrotchHeight
        ' Replaces BMidHip with the point FacingWidth from center back toward it.
        Call Locate(CbWaistPt, BMidHip, udtSetting.FacingWidth, BMidHip)
        Call AddLineBP(BMidHip, CbWaistPt)

        ' Halving applies only when NumBTorsoDarts equals 1.
        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
        If udtStyle.NumBTorsoDarts = 1 Then
            DartAngle /= 2
        End If
        LegLength = LINELENGTH(BSideWaist, DartPt1)
        Call LinePt(DartPt1, BSideWaist, LegLength, DartAngle, P0)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        Call LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        Call LinePt(DartPt1, BSideHip, LegLength, DartAngle, P2)
        dpP1.X = BCwd
        dpP1.Y = CbWaistPt.Y
        ' The side end is BWaist along the waist curve; the next line draws that curve up to it.
        Call LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        Call AddArcBP(CbWaistPt, dpP1, P0)
        Call LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        Call AddLineBP(P3, P0)

        dpP1.X = BCwd
        dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
        ' The lower edge passes through BCwd at FacingWidth below the waist.
        Call AddArcBP(BMidHip, dpP1, P3)

        dpP0.X = -(gdBodyWidth - 1.5)
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Back Facing"
        Call DrawText(dpP0, lyFacingBack)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyFacingBack, colFacingBack, True)
        End If

        ' Sailor uses an X offset of -8 and every other style uses -4, with Y fixed at 8.
        Select Case udtStyleText.LStyle
            Case "Sailor"
                dpP0.X = -8
                dpP0.Y = 8
            Case Else
                dpP0.X = -4
                dpP0.Y = 8
        End Select
        Call SeparatePieces(lyFacingBack, dpP0)
    End Sub

    ''' <summary>
    ''' The parameters shadow the module fields of the same names, so those fields stay unchanged,
    ''' but the shared scratch points and dAngle are overwritten.
    ''' </summary>
    Friend Sub DrawSkirtFrontHighWaist(ByVal RDart1 As modStructures.Point2d, ByVal LDart1 As modStructures.Point2d, ByVal CfWaistPt As modStructures.Point2d, ByVal RightBot As modStructures.Point2d, ByVal FSideWaist As modStructures.Point2d, ByVal LeftBot As modStructures.Point2d)
        Dim SeatInc As Double
        Dim SeatPt As modStructures.Point2d

        ' The seat line lies 2.5 below the center-front waist at X = 0.
        SeatInc = 2.5
        SeatPt.X = 0
        SeatPt.Y = CfWaistPt.Y + 2.5
        ' The direction toward LeftBot is turned through twice its angle to the level line at the
        ' waist; a side 5 degrees off level is turned 10 degrees.
        Call Locate(FSideWaist, LeftBot, SeatInc, P0)
        dpP1.X = FSideWaist.X - SeatInc
        dpP1.Y = FSideWaist.Y
        dAngle = CalcAngle(FSideWaist, P0, dpP1)
        Call LinePt(FSideWaist, P0, SeatInc, (dAngle * 2), P1)
        dpP1.X = LDart1.X
        dpP1.Y = SeatPt.Y
        ' The end is reset to 0.25 along the curve from the turned point through (LDart1.X, seat
        ' Y) toward SeatPt.
        Call LocatePtArc(P1, dpP1, SeatPt, 0.25, P1)
        Call AddArcBP(SeatPt, dpP1, P1)
        Call AddLineBP(FSideWaist, P1)

        ' Both dart legs meet at the dart's center X on the seat line, and a center line runs from
        ' LFDartLength above the waist down to the seat.
        P0 = LocateMid1(RDart1, LDart1)
        dpP0.X = P0.X
        dpP0.Y = SeatPt.Y
        Call DrawDartLeg(RDart1, dpP0)
        dpP0.X = P0.X
        dpP0.Y = SeatPt.Y
        Call DrawDartLeg(LDart1, dpP0)
        dpP0.X = P0.X
        dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
        dpP1.X = P0.X
        dpP1.Y = SeatPt.Y
        Call DrawDartLeg(dpP0, dpP1)
        ' The facing is drawn after the outline with the same arguments.
        Call SkirtFrontHighWaistFacing(RDart1, LDart1, CfWaistPt, RightBot, FSideWaist, LeftBot)
    End Sub

    ''' <summary>
    ''' Mirrors the front high-waist outline for the back, with the seat line measured from
    ''' CbWaistPt and the center line ending LBDartLength above the waist.
    ''' </summary>
    Friend Sub DrawSkirtBackHighWaist(ByVal RDart1 As modStructures.Point2d, ByVal LDart1 As modStructures.Point2d, ByVal CbWaistPt As modStructures.Point2d, ByVal RightBot As modStructures.Point2d, ByVal BSideWaist As modStructures.Point2d, ByVal LeftBot As modStructures.Point2d)
        Dim SeatInc As Double
        Dim SeatPt As modStructures.Point2d

        SeatInc = 2.5
        SeatPt.X = CbWaistPt.X
        SeatPt.Y = CbWaistPt.Y + SeatInc
        Call Locate(BSideWaist, LeftBot, SeatInc, P0)
        dpP1.X = dpP0.X - SeatInc
        dpP1.Y = BSideWaist.Y
        dAngle = CalcAngle(BSideWaist, P0, dpP1)
        Call LinePt(BSideWaist, P0, SeatInc, (dAngle * 2), P1)
        dpP1.X = LDart1.X
        dpP1.Y = SeatPt.Y
        Call LocatePtArc(P1, dpP1, SeatPt, 0.25, P1)
        Call AddArcBP(SeatPt, dpP1, P1)
        Call AddLineBP(BSideWaist, P1)

        P0 = LocateMid1(RDart1, LDart1)
        dpP0.X = P0.X
        dpP0.Y = SeatPt.Y
        Call DrawDartLeg(RDart1, dpP0)
        dpP0.X = P0.X
        dpP0.Y = SeatPt.Y
        Call DrawDartLeg(LDart1, dpP0)
        dpP0.X = P0.X
        dpP0.Y = SeatPt.Y
        dpP1.X = P0.X
        dpP1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        Call DrawDartLeg(dpP0, dpP1)
        Call SkirtBackHighWaistFacing(RDart1, LDart1, CbWaistPt, RightBot, BSideWaist, LeftBot)
    End Sub

    ''' <summary>
    ''' Draws the front high-waist facing directly on the front facing layer, then switches back to
    ''' the front lining layer for the caller's later drawing.
    ''' </summary>
    Friend Sub SkirtFrontHighWaistFacing(ByVal RDart1 As modStructures.Point2d, ByVal LDart1 As modStructures.Point2d, ByVal CfWaistPt As modStructures.Point2d, ByVal RightBot As modStructures.Point2d, ByVal FSideWaist As modStructures.Point2d, ByVal LeftBot As modStructures.Point2d)
        Dim SeatInc As Double
        Dim BustPoint, BustPoint1 As modStructures.Point2d
        Dim dHipWidth, dHipExt As Double
        Dim LeftSeat, LeftSeat1 As modStructures.Point2d

        Call GetHip(dHipWidth, dHipExt)
        ' The hip point sits at -dHipWidth and HipDepth; the next call replaces it with the point
        ' FacingWidth along the side curve from the side waist.
        BustPoint.X = -dHipWidth
        BustPoint.Y = udtSetting.HipDepth
        BustPoint1.X = BustPoint.X
        BustPoint1.Y = BustPoint.Y + 0.25
        SeatInc = 2.5
        Call LocatePtArc(FSideWaist, BustPoint1, BustPoint, udtSetting.FacingWidth, BustPoint)
        BustPoint1.X = BustPoint.X
        BustPoint1.Y = BustPoint.Y + 0.25
        ' LeftSeat is at center front on the facing's lower-edge level, and LeftSeat1 is 2.5 below
        ' the waist.
        LeftSeat.X = CfWaistPt.X
        LeftSeat.Y = BustPoint.Y
        LeftSeat1.X = CfWaistPt.X
        LeftSeat1.Y = CfWaistPt.Y + SeatInc
        gActiveCAD.SetLayer(-1, lyFacingFront) 'Layer Front Facing
        gActiveCAD.SetColor(-1, colFacingFront)

        Call Locate(FSideWaist, LeftBot, SeatInc, P0)
        dpP1.X = dpP0.X - SeatInc
        dpP1.Y = FSideWaist.Y
        dAngle = CalcAngle(FSideWaist, P0, dpP1)
        Call LinePt(FSideWaist, P0, SeatInc, (dAngle * 2), P1)
        dpP1.X = LDart1.X
        dpP1.Y = LeftSeat1.Y
        Call LocatePtArc(P1, dpP1, LeftSeat1, 0.25, P1)
        Call AddArcBP(LeftSeat1, dpP1, P1)
        Call AddLineBP(FSideWaist, P1)

        ' Dart legs run to the center on LeftSeat1's level, a center line continues down to
        ' LeftSeat, and each dart edge gets a leg FacingWidth long toward a tip LFDartLength above
        ' the waist.
        P0 = LocateMid1(RDart1, LDart1)
        dpP0.X = P0.X
        dpP0.Y = LeftSeat1.Y
        Call DrawDartLeg(RDart1, dpP0)
        dpP0.X = P0.X
        dpP0.Y = LeftSeat1.Y
        Call DrawDartLeg(LDart1, dpP0)
        dpP0.X = P0.X
        dpP0.Y = LeftSeat1.Y
        dpP1.X = P0.X
        dpP1.Y = LeftSeat.Y
        Call DrawDartLeg(dpP0, dpP1)
        dpP1.X = P0.X
        dpP1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        Call Locate(RDart1, dpP1, udtSetting.FacingWidth, dpP0)
        Call DrawDartLeg(RDart1, dpP0)
        Call Locate(LDart1, dpP1, udtSetting.FacingWidth, dpP0)
        Call DrawDartLeg(LDart1, dpP0)

        ' The side arc ends at the facing-depth point, and a line from LeftSeat closes the lower
        ' edge.
        Call AddArcBP(FSideWaist, BustPoint1, BustPoint)
        Call AddLineBP(LeftSeat, BustPoint)

        dpP0.X = -2
        dpP0.Y = LeftSeat1.Y - 2
        gsPieceName = "Skirt Facing"
        Call DrawText(dpP0, lyFacingFront)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyFacingFront, colFacingFront, True)
        End If

        dpP0.X = 0
        dpP0.Y = 10
        Call SeparatePieces(lyFacingFront, dpP0) 'Seperates Pieces
        gActiveCAD.SetLayer(-1, lyLFront) 'Layer Front Lining
        gActiveCAD.SetColor(-1, colLFront)
    End Sub

    ''' <summary>
    ''' Draws the back high-waist facing on the back facing layer, then restores the back lining
    ''' layer.
    ''' </summary>
    Friend Sub SkirtBackHighWaistFacing(ByVal RDart1 As modStructures.Point2d, ByVal LDart1 As modStructures.Point2d, ByVal CbWaistPt As modStructures.Point2d, ByVal RightBot As modStructures.Point2d, ByVal BSideWaist As modStructures.Point2d, ByVal LeftBot As modStructures.Point2d)
        Dim SeatInc As Double
        Dim BustPoint, BustPoint1 As modStructures.Point2d
        Dim dHipWidth, dHipExt As Double
        Dim LeftSeat, LeftSeat1 As modStructures.Point2d

        SeatInc = 2.5
        Call GetHip(dHipWidth, dHipExt)
        ' The hip point X is -(gdBodyWidth - dHipExt); body width 20 and extension 1 give -19.
        BustPoint.X = -(gdBodyWidth - dHipExt)
        BustPoint.Y = udtSetting.HipDepth
        BustPoint1.X = BustPoint.X
        BustPoint1.Y = BustPoint.Y + 0.25
        ' The back uses FacingWidth for the arc length here, as the front does.
        Call LocatePtArc(BSideWaist, BustPoint1, BustPoint, udtSetting.FacingWidth, BustPoint)
        BustPoint1.X = BustPoint.X
        BustPoint1.Y = BustPoint.Y + 0.25
        LeftSeat.X = CbWaistPt.X
        LeftSeat.Y = BustPoint.Y
        LeftSeat1.X = CbWaistPt.X
        LeftSeat1.Y = CbWaistPt.Y + 2.5
        gActiveCAD.SetLayer(-1, lyFacingBack) 'Layer Back Facing
        gActiveCAD.SetColor(-1, colFacingBack)

        Call Locate(BSideWaist, LeftBot, SeatInc, P0)
        dpP1.X = dpP0.X - SeatInc
        dpP1.Y = BSideWaist.Y
        dAngle = CalcAngle(BSideWaist, P0, dpP1)
        Call LinePt(BSideWaist, P0, SeatInc, (dAngle * 2), P1)
        dpP1.X = LDart1.X
        dpP1.Y = LeftSeat1.Y
        Call LocatePtArc(P1, dpP1, LeftSeat1, 0.25, P1)
        Call AddArcBP(LeftSeat1, dpP1, P1)
        Call AddLineBP(BSideWaist, P1)

        ' Closure 1 draws a plain center-back line; other codes draw a fold with SeamAll
        ' extensions at each end when seams are on.
        Select Case udtStyle.LClosure
            Case 1 'Zipper
                AddLineBP(LeftSeat1, LeftSeat)
            Case Else
                Call DrawCB(LeftSeat1, LeftSeat)
                If udtSetting.SeamAll > 0 Then
                    dpP1.X = LeftSeat1.X
                    dpP1.Y = LeftSeat1.Y + udtSetting.SeamAll
                    Call DrawCB(LeftSeat1, dpP1)
                    dpP1.X = LeftSeat.X
                    dpP1.Y = LeftSeat.Y - udtSetting.SeamAll
                    Call DrawCB(LeftSeat, dpP1)
                End If
        End Select

        P0 = LocateMid1(RDart1, LDart1)
        dpP0.X = P0.X
        dpP0.Y = LeftSeat1.Y
        Call DrawDartLeg(RDart1, dpP0)
        dpP0.X = P0.X
        dpP0.Y = LeftSeat1.Y
        Call DrawDartLeg(LDart1, dpP0)
        dpP0.X = P0.X
        dpP0.Y = LeftSeat.Y
        dpP1.X = P0.X
        dpP1.Y = LeftSeat1.Y
        Call DrawDartLeg(dpP0, dpP1)
        dpP1.X = P0.X
        dpP1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        ' Each dart edge gets a leg FacingWidth long toward the tip LBDartLength above the waist.
        Call Locate(RDart1, dpP1, udtSetting.FacingWidth, dpP0)
        Call DrawDartLeg(RDart1, dpP0)
        Call Locate(LDart1, dpP1, udtSetting.FacingWidth, dpP0)
        Call DrawDartLeg(LDart1, dpP0)

        Call AddArcBP(BSideWaist, BustPoint1, BustPoint)
        Call AddLineBP(LeftSeat, BustPoint)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyFacingBack, colFacingBack, True)
        End If
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = LeftSeat1.Y - 2
        gsPieceName = "Skirt Facing"
        Call DrawText(dpP0, lyFacingBack)
        ' The move uses -dHipExt in X, so it varies with the hip extension.
        dpP0.X = -dHipExt
        dpP0.Y = 10
        Call SeparatePieces(lyFacingBack, dpP0) 'Seperates Pieces
        gActiveCAD.SetLayer(-1, lyLBack) 'Layer Back Lining
        gActiveCAD.SetColor(-1, colLBack)
    End Sub
End Module
