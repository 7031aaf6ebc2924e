' Draws trouser pattern pieces into the active CAD drawing: a peg-top back, stretch-yoke front and
' back, and a front for trousers without side seams. Each routine sets its layer and colour, loads
' the pant dimensions into module-level points, adjusts hem length for slack and finds the knee
' line. It then draws outlines with AddLineBP and AddArcBP, stores measured lengths in gd globals,
' picks a cuff or hem by style, adds seam allowance only when SeamAll is positive, and labels the
' piece. The scratch points dpP0, dpP1, dpP2, P0 and P1 are shared and reused, so each must be set
' just before the call that reads it. NoSideseamSlacksFront ends by drawing the back itself.
Partial Module modKnitPantStyles

    ''' <summary>
    ''' Widens the top of the back by rotating the side waist, centre-back seam and crotch curve
    ''' about two pivots on the knee line by one shared angle. The leg below the knee keeps its
    ''' width.
    ''' </summary>
    Friend Sub PegTopPantBack()
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackBackPantLength(Ss, Inseam)
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
        gdBWaistLength = BWaist
        'assume that the pivot point for back darts is at the knee line
        INPivotPt.X = BSideHip.X - BGrain - BHem / 2.0# + udtSetting.KneeCir
        INPivotPt.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        SsPivotPt.X = BSideHip.X - BGrain + BHem / 2.0# - udtSetting.KneeCir
        SsPivotPt.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop


        'construct crotch curve
        dpP1.X = BCrotchPt.X + 0.25#
        dpP1.Y = BCrotchPt.Y
        dpP2.X = CbWaistPt.X
        dpP2.Y = BSideHip.Y
        P0.X = CbWaistPt.X
        P0.Y = BSideHip.Y - 0.25#
        FindInt(BCrotchPt, dpP1, dpP2, P0, CrotchInt)
        ' MidCrotch starts halfway between the crotch point and the corner, then moves a third of
        ' their horizontal gap toward the crotch point. With crotch X -12 and corner X -9, the
        ' midpoint at -10.5 becomes -11.5. BMidHip is halfway up the centre-back line between hip
        ' level and the corner.
        LocateMid(BCrotchPt, CrotchInt, MidCrotch)
        LocateMid(dpP2, CrotchInt, BMidHip)
        MidCrotch.X = MidCrotch.X + (BCrotchPt.X - CrotchInt.X) / 3.0#

        'find the pivot angle
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2.0#
        dAngle = INCHtoRAD(dpP1, dpP0, 4.0#)

        'determine leg length
        LegLength = LINELENGTH(SsPivotPt, BSideWaist)

        'pivot up side waist to hit HipShape on hipline
        LinePt(SsPivotPt, BSideWaist, LegLength, -dAngle, BSideWaist)

        'pivot out cf waist and midhip
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y
        LegLength = LINELENGTH(INPivotPt, dpP0)
        LinePt(INPivotPt, dpP0, LegLength, dAngle, P0)
        ' The small 0.25/0.05 offset from P0 gives the middle point of a shallow waist arc out to
        ' the rotated side waist.
        dpP0.X = P0.X + 0.25#
        dpP0.Y = P0.Y + 0.05#
        AddArcBP(P0, dpP0, BSideWaist)
        ' BMidHip is rotated in place, which is why the crotch construction above had to use it
        ' first.
        LegLength = LINELENGTH(INPivotPt, BMidHip)
        LinePt(INPivotPt, BMidHip, LegLength, dAngle, BMidHip)

        'pivot out cb seam
        AddLineBP(P0, BMidHip)

        'pivot out crotch curve
        LegLength = LINELENGTH(INPivotPt, MidCrotch)
        LinePt(INPivotPt, MidCrotch, LegLength, dAngle, MidCrotch)
        P1.X = MidCrotch.X + 0.25#
        P1.Y = MidCrotch.Y
        AddArcBP(MidCrotch, P1, BMidHip)
        LegLength = LENGTHOFARC(MidCrotch, P1, BMidHip) + LINELENGTH(P0, BMidHip)
        Dim dPivotLength As Double = LINELENGTH(INPivotPt, BCrotchPt)
        ' The crotch point is rotated only after its unrotated position has served for the corner,
        ' MidCrotch and the radius. The straight piece to MidCrotch completes gdBCrotchLength.
        LinePt(INPivotPt, BCrotchPt, dPivotLength, dAngle, BCrotchPt)
        AddLineBP(BCrotchPt, MidCrotch)
        gdBCrotchLength = LegLength + LINELENGTH(BCrotchPt, MidCrotch)

        'draw inseam and outseam
        dpP1.X = BSideHip.X - BGrain - BHem / 2.0# - udtSetting.KneeCir
        dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25#
        dpP2.X = BSideHip.X - BGrain - BHem / 2.0# - udtSetting.KneeCir
        dpP2.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        AddArcBP(BCrotchPt, dpP1, dpP2)

        'outseam
        dpP1.X = BSideHip.X - BGrain + BHem / 2.0# + udtSetting.KneeCir
        dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        AddLineBP(BSideWaist, dpP1)
        dpP0.X = BSideHip.X - BGrain + BHem / 2.0# + udtSetting.KneeCir
        dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        AddLineBP(dpP0, Ss)

        'inseam
        dpP0.X = BSideHip.X - BGrain - BHem / 2.0# - udtSetting.KneeCir
        dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        AddLineBP(dpP0, Inseam)
        ' The knee width is stored after the knee line is drawn, from the knee points found by
        ' GetBackKneeLine.
        DrawBackKneeline(InseamAtKnee, SsAtKnee)
        gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)

        'add grainline
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2.0#
        DrawGrainline(dpP0, dpP1)

        ' A cuff is drawn only for the listed leg styles; any other style with a cuff falls
        ' through the Select without a hem. A stovepipe cuff is anchored 1 below hip depth at the
        ' side and at the crotch point. The straight and peg-top styles use the two knee points.
        If udtStyle.PantsHemline = enumPanthemline.Cuff Then
            Select Case udtStyle.PantLegStyle
                Case enumLegStyle.Stovepipe
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1.0#)
                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y
                    RolledCuff(dpP0, Ss, dpP1, Inseam)
                Case enumLegStyle.Straightleg, enumLegStyle.PegtopPants
                    dpP0.X = BSideHip.X - BGrain - BHem / 2.0# - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = BSideHip.X - BGrain + BHem / 2.0# + udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            End Select
        Else
            DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End If
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(lyLBack, colLBack, True)
        End If
        ' The label is placed 2 inside the body width and 2 below the centre-back waist. The piece
        ' is then moved 10 to the left.
        dpP0.X = -(gdBodyWidth - 2.0#)
        dpP0.Y = CbWaistPt.Y - 2.0#
        gsPieceName = "Back"
        DrawText(dpP0, lyLBack)
        dpP0.X = -10.0#
        dpP0.Y = 0.0#
        SeparatePieces(lyLBack, dpP0)

    End Sub

    ''' <summary>
    ''' Builds a front with a level waist across to the side, a vertical side seam down to the hip,
    ''' and the regular crotch, inseam and hem.
    ''' </summary>
    Friend Sub StretchYokePantFront()

        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
            'add waist line
            FSideWaist.Y = CfWaistPt.Y
            AddLineBP(CfWaistPt, FSideWaist)
            gdFYokeLength = LINELENGTH(CfWaistPt, FSideWaist)
            gdFWaistLength = gdFYokeLength

            'VERTICAL SIDE SEAM
            AddLineBP(FSideWaist, FSideHip)
            FilledRectangleMarking(FSideHip)

            'VERTICAL EXTENSION
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1.0# + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)

            ' The knee line is drawn only when the finished length reaches past the knee. With
            ' KneeDepth 22 and crotch depth 10, PantsFinLength must exceed 12.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                'ADD KNEELINE
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            'add grainline
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2.0#
            DrawGrainline(dpP0, dpP1)

            'DETERMINE CROTCH LENGTH
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            AddLineBP(CfWaistPt, FMidHip)
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            'distance from CfWaistPt thru mid hip to crotchpt


            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)

            If udtStyle.PantsHemline = enumPanthemline.Cuff Then
                Select Case udtStyle.PantLegStyle
                    Case enumLegStyle.Stovepipe
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1.0# + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - 0.75#
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        RolledCuff(dpP0, Ss, dpP1, Inseam)
                    Case enumLegStyle.Straightleg, enumLegStyle.PegtopPants
                        ' The front knee points are mirrored from the back: the +KneeCir point is
                        ' passed first and the -KneeCir point second.
                        dpP0.X = FSideHip.X + FGrain + FHem / 2.0# + udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = FSideHip.X + FGrain - FHem / 2.0# - udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select
            Else
                DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If

            'add seated figure adjustment
            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If

            If udtSetting.SeamAll > 0.0# Then
                AddSeams(lyLFront, colLFront, True)
            End If
            ' The label sits at half the side hip X, 4 below the centre-front waist.
            dpP0.X = FSideHip.X / 2.0#
            dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyLFront)
            Exit Sub

        Catch ex As Exception
            ' GetCurrentMethod inside the Catch names this routine, so any failure is reported
            ' under the front's name.
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(procName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors StretchYokePantFront for the back, working from the centre back and subtracting the
    ''' grain offset.
    ''' </summary>
    Friend Sub StretchYokePantBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackBackPantLength(Ss, Inseam)
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        'add waist line
        BSideWaist.Y = CbWaistPt.Y
        AddLineBP(CbWaistPt, BSideWaist)
        gdBYokeLength = LINELENGTH(CbWaistPt, BSideWaist)
        gdBWaistLength = gdBYokeLength

        'VERTICAL SIDE SEAM
        AddLineBP(BSideWaist, BSideHip)
        FilledRectangleMarking(BSideHip)
        'VERTICAL EXTENSION
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1.0# + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1)

        'add grainline
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2.0#
        DrawGrainline(dpP0, dpP1)

        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            'ADD KNEELINE
            DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        'DETERMINE CROTCH LENGTH
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        ' The back crotch length is the centre-back line to mid hip plus the arc from mid hip
        ' through BMidCrotch to the crotch point.
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        'distance from CbWaistPt thru mid hip to crotchpt

        'UPWARD SSSIDE
        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)

        If udtStyle.PantsHemline = enumPanthemline.Cuff Then
            Select Case udtStyle.PantLegStyle
                Case enumLegStyle.Stovepipe
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1.0#)
                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y
                    RolledCuff(dpP0, Ss, dpP1, Inseam)
                Case enumLegStyle.Straightleg, enumLegStyle.PegtopPants
                    dpP0.X = BSideHip.X - BGrain - BHem / 2.0# - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = BSideHip.X - BGrain + BHem / 2.0# + udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            End Select
        Else
            DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End If
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(lyLBack, colLBack, True)
        End If
        dpP0.X = -(gdBodyWidth - 2.0#)
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Back"
        DrawText(dpP0, lyLBack)
        ' The shift used to separate pieces depends on darting. With darts it is -(6 +
        ' PleatWidth), so a PleatWidth of 1 gives -7; otherwise the side hip X is used.
        If udtStyle.LDarts = enumLDarts.Darted Then
            dpP0.X = -(6.0# + udtSetting.PleatWidth)
            dpP0.Y = 0.0#
        Else
            dpP0.X = FSideHip.X
            dpP0.Y = 0.0#
        End If
        SeparatePieces(lyLBack, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the front for side-seamless trousers: waist treatment, crotch curve, crotch extension,
    ''' inseam and hem. It stores the hem points in globals and then draws the back.
    ''' </summary>
    Friend Sub NoSideseamSlacksFront()

        'remove side seams from trousers
        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' HemAllowance becomes SeamAll for any non-zero hemline style except BottomOfKnee;
            ' otherwise it takes HemWidth.
            If udtStyle.PantsHemline > 0 And udtStyle.PantsHemline <> enumPanthemline.BottomOfKnee Then
                HemAllowance = udtSetting.SeamAll
            Else
                HemAllowance = udtSetting.HemWidth
            End If

            'waist casing
            Select Case udtStyle.LWaist
                Case enumWaist.StraightBand, enumWaist.Drawstring, enumWaist.ContourBand, enumWaist.ShapedBand
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case enumWaist.Straight, enumWaist.ShapedDarts, enumWaist.Contour
                    'straight waist, draw waistline
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            'draw markings for flat and straight waists
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25#
            LocatePtArc(FSideHip, dpP1, FSideWaist, 2.0#, P0)
            LocatePtArc(FSideHip, dpP1, FSideWaist, 2.25#, P1)

            Select Case udtStyle.WaistFit
                Case enumWaistFit.Full, enumWaistFit.Moderate
                    AddArcBP(FSideWaist, P1, P0)
                    DrawMarkings(FSideHip, P0)
            End Select

            'CROTCH CURVE
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            AddLineBP(CfWaistPt, FMidHip)
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            'FRONT INSEAM AREA

            'construct CROTCH EXTENSION
            dpP1.X = FCrotchExt - 0.5#
            dpP1.Y = FCrotchPt.Y - FCrotchExt / 2.0#
            dpP2.X = FCrotchExt - 0.75#
            dpP2.Y = FCrotchPt.Y - FCrotchExt
            AddArcBP(FCrotchPt, dpP1, dpP2)
            ArcLength = LENGTHOFARC(FCrotchPt, dpP1, dpP2)
            dpP0.X = FCrotchExt - 0.75#
            dpP0.Y = FCrotchPt.Y - FCrotchExt

            '    'draw line to mark
            '    'where inseam on turn-up of bottom
            '    'needs to be
            AddLineBP(dpP0, Inseam)

            ' The inseam length is the straight run to the hem plus the extension arc.
            LegLength = LINELENGTH(dpP0, Inseam)
            gdFInseamLen = LegLength + ArcLength
            '    'add hemline 
            Select Case udtStyle.PantLegStyle

                Case enumLegStyle.Stovepipe
                    dpP0.X = Ss.X + 1.0#
                    dpP0.Y = Ss.Y + 0.05#
                    DrawHemlineCurve(Ss, dpP0, Inseam)
                    'find hem point
                    dpP0.X = Inseam.X + udtSetting.SeamAll
                    dpP0.Y = Inseam.Y
                    dpP1.X = FCrotchExt - 0.75# + udtSetting.SeamAll
                    dpP1.Y = FCrotchPt.Y - FCrotchExt
                    Locate(dpP0, dpP1, udtSetting.HemWidth, P0)
                    'get dart angle
                    dpP1.X = dpP0.X - udtSetting.HemWidth
                    dpP1.Y = Ss.Y
                    DartAngle = CalcAngle(dpP0, P0, dpP1)
                    'construct stovepipe hem point
                    LinePt(dpP0, P0, udtSetting.HemWidth, DartAngle * 2, InseamAtHem)
                    If udtSetting.SeamAll > 0.0# Then
                        'draw hemline inside seam line
                        dpP0.X = Ss.X + 1.0#
                        dpP0.Y = Ss.Y + 0.05# - udtSetting.HemWidth
                        dpP1.X = Ss.X
                        dpP1.Y = Ss.Y - udtSetting.HemWidth
                        DrawHemlineSeamCurve(dpP1, dpP0, InseamAtHem)
                        'draw hemline inside seam line
                        dpP0.X = Inseam.X + udtSetting.SeamAll
                        dpP0.Y = Inseam.Y
                        DrawHemlineSeam(dpP0, InseamAtHem)
                    End If
                Case enumLegStyle.PegtopPants

                    ' For peg-top legs, the hem point is simply SeamAll outside and HemWidth below
                    ' the inseam hem point.
                    InseamAtHem.X = Inseam.X + udtSetting.SeamAll
                    'drawhemline across inseam
                    InseamAtHem.Y = Inseam.Y - udtSetting.HemWidth
                    DrawHemline(Inseam, Ss)
                    'draw hemline inside seam line
                    If udtSetting.SeamAll > 0.0# Then
                        'top prt of inseam line
                        dpP0.X = Inseam.X + udtSetting.SeamAll
                        dpP0.Y = Inseam.Y
                        DrawHemlineSeam(dpP0, InseamAtHem)
                        'lower part of outseam line
                        dpP0.X = Ss.X
                        dpP0.Y = Ss.Y - udtSetting.HemWidth
                        DrawHemlineSeam(dpP0, InseamAtHem)
                    End If

            End Select

            ' The front hem points are copied to globals only after all hem drawing, so code that
            ' runs later reads the final positions.
            gdpFSsAtHem.X = Ss.X
            gdpFSsAtHem.Y = Ss.Y
            gdpFInseam.X = Inseam.X
            gdpFInseam.Y = Inseam.Y

            If udtSetting.SeamAll > 0.0# Then
                AddSeams(lyLFront, colLFront, True)
            End If

            ' The back is drawn from inside this Try, so its exceptions are also reported under
            ' the front routine's name.
            NoSideseamSlacksBack()

        Catch ex As Exception
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(procName, ex)
        End Try

    End Sub

End Module
