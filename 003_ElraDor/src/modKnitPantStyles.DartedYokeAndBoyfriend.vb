' Draws pant pattern pieces on a shared CAD drawing through gActiveCAD. Each piece routine sets a
' layer and color, refills the module-level pant points with GetPantDimensions, works out Ss,
' Inseam and the knee points, then adds lines and arcs and stores measured lengths in global gd*
' variables. It then optionally adds seams, a label and a separation marker. The routines share
' the dpP0 and dpP1 scratch points and several routines overwrite pant points in place, so each
' one refetches the dimensions before drawing. StraightDartedYokePantBack ends by drawing the yoke
' facings, and NoSideseamBoyfriendSlacksFront ends by drawing the back and merging it onto the
' front layer.
Imports System.Data.SqlServerCe
Partial Module modKnitPantStyles
    '10 of 12 code sections

    Friend Sub StraightDartedYokePantBack()

        ' Layer and color are set before any geometry is added; the same lyLBack/colLBack pair is
        ' passed to AddSeams, DrawText and SeparatePieces below.
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        ' Every later step reads the points and widths this fills by reference, so it must run
        ' first.
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        'Back TNA and Inseam calculations
        SlackBackPantLength(Ss, Inseam)
        ' Needs the Ss and Inseam just produced by SlackBackPantLength, so this order is required;
        ' it returns SsAtKnee and InseamAtKnee by reference.
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        dYokeWidth = udtSetting.LYokeDepth

        ' P0 is the centre back waist dropped by the yoke depth; for example CbWaistPt.Y = 0 and
        ' LYokeDepth = 3 give P0.Y = -3.
        P0.X = CbWaistPt.X
        P0.Y = (CbWaistPt.Y - dYokeWidth)

        ' dpP1 sits 0.25 above the side hip and serves as the middle point of the side curve.
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25#
        ' The result goes into BSideWaist, the last argument. From here on BSideWaist is the lower
        ' side corner of the yoke, not the waist, and every later use in this routine sees the
        ' moved point.
        LocatePtArc(BSideWaist, dpP1, BSideHip, dYokeWidth, BSideWaist)
        AddLineBP(P0, BSideWaist)
        ' The yoke seam runs from P0 to the moved side point, and its length is kept globally in
        ' gdBYokeLength.
        gdBYokeLength = LINELENGTH(P0, BSideWaist)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25#
        ' Only the part of the side curve below the yoke is drawn, because it starts at the moved
        ' BSideWaist.
        AddArcBP(BSideWaist, dpP1, BSideHip)
        FilledRectangleMarking(BSideHip)

        dpP1.X = BSideHip.X
        ' Straight side segment continuing below the hip by 1 + HipShape; with HipShape = 0.5 it
        ' ends 1.5 below BSideHip.
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1)

        ' The grainline is offset BGrain to the left of the side hip and runs from hip level to 2
        ' above Ss.Y.
        dpP0.X = (BSideHip.X - BGrain)   'Draw side one grainline.
        dpP0.Y = BSideHip.Y
        dpP1.X = (BSideHip.X - BGrain)
        dpP1.Y = (Ss.Y + 2)
        DrawGrainline(dpP0, dpP1)

        ' The knee line is drawn only for legs reaching past the knee; for example KneeDepth 22
        ' and gdCrotchDepth 10 need PantsFinLength above 12.
        If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
            DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        ' LegLength holds the curve length for the moment. The straight part of the crotch then
        ' goes to P0 instead of CbWaistPt, because the yoke takes the top, and gdBCrotchLength is
        ' the straight part plus the curve.
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)  'Crotch length.
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, P0)
        gdBCrotchLength = LINELENGTH(P0, BMidHip) + LegLength

        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)

        ' With rolled cuffs, only PantLegStyle 1, 2 and 4 draw a cuff; any other leg style draws
        ' no hem in this branch.
        If udtStyle.PantsHemline = 5 Then         'Rolled cuffs
            Select Case udtStyle.PantLegStyle
                Case 2 'On the side
                    dpP0.X = BSideHip.X      'Draw side one hemline.
                    ' This is measured from BSideWaist, which was moved down to the yoke corner
                    ' earlier.
                    dpP0.Y = (BSideWaist.Y - (udtSetting.HipDepth + 1))
                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y
                    RolledCuff(dpP0, Ss, dpP1, Inseam)
                Case 1, 4
                    ' The two cuff ends sit symmetric about the grainline X (BSideHip.X - BGrain),
                    ' each half the hem plus KneeCir away, at knee level shifted by SsDrop.
                    dpP0.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = (BSideHip.X - BGrain) + (BHem / 2) + udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            End Select
        Else
            DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End If

        ' Seam allowances are added only when SeamAll is positive, and only for the given layer.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyLBack, colLBack, True)
        End If

        ' The label sits at X = -(gdBodyWidth - 2), so gdBodyWidth 20 gives -18, and 4 below P0.
        dpP0.X = -(gdBodyWidth - 2)  'Draw piece label name. 
        dpP0.Y = (P0.Y - 4)
        gsPieceName = "Back"
        DrawText(dpP0, lyLBack)

        dpP0.X = FSideHip.X           'Place separation marker for back.
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

        ' Drawing continues straight into the facings. The value passed here is replaced inside
        ' the callee by the same setting.
        YokePantWaistlineFacing(dYokeWidth)

    End Sub
    ''' <summary>
    ''' Draws the front and back yoke facings on their own layers. The dFacingWidth argument is
    ''' overwritten with udtSetting.LYokeDepth before any use.
    ''' </summary>
    Friend Sub YokePantWaistlineFacing(ByVal dFacingWidth As Double)


        'Draw front facing waistline.
        gActiveCAD.SetLayer(-1, lyFacingFront)
        gActiveCAD.SetColor(-1, colFacingFront)

        ' The points are refetched because the caller moved BSideWaist to the yoke corner.
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)


        'Add dart to the pattern.
        CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)
        ' FCwd is negated, so it lies on the opposite X side from BCwd; the front label position
        ' is derived from it.
        FCwd = -udtSetting.FDartPosition          'Cw and Wd are needed to draw seam lines, if required.
        BCwd = (udtSetting.BDartPosition)

        dFacingWidth = udtSetting.LYokeDepth
        dpP0.X = 0#
        ' The centre front is at X = 0, and this edge runs from facing depth up to the waist.
        dpP0.Y = (CfWaistPt.Y - dFacingWidth)
        AddLineBP(dpP0, CfWaistPt)

        AddLineBP(FSideWaist, CfWaistPt)

        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25#
        ' The result is written into FSideHip, so FSideHip becomes the lower side corner of the
        ' facing.
        LocatePtArc(FSideWaist, dpP1, FSideHip, dFacingWidth, FSideHip)

        ' dpP1 is rebuilt from the relocated FSideHip, so the arc's middle point is 0.25 above the
        ' facing corner, not the hip.
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25#
        AddArcBP(FSideWaist, dpP1, FSideHip)

        dpP0.X = 0#
        dpP0.Y = (CfWaistPt.Y - dFacingWidth)
        ' The lower facing edge runs from the centre front at facing depth to the relocated side
        ' corner.
        AddLineBP(dpP0, FSideHip)
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyFacingFront, colFacingFront, True)
        End If

        'Draw piece label name. 
        dpP0.X = (FCwd + 0.5)
        dpP0.Y = (CfWaistPt.Y - 1)
        gsPieceName = "Yoke and Front Facing"
        DrawText(dpP0, lyFacingFront)

        dpP0.X = 0                   'Draw separation marker for front facing.
        ' The front facing marker is placed at (0, 8).
        dpP0.Y = 8
        SeparatePieces(lyFacingFront, dpP0)


        'Draw back facing waistline.
        gActiveCAD.SetLayer(-1, lyFacingBack)
        ' There is no refetch here; the front half only changed FSideHip, and the back points
        ' still hold the values from GetPantDimensions.
        gActiveCAD.SetColor(-1, colFacingBack)

        dpP0.X = CbWaistPt.X
        dpP0.Y = (CbWaistPt.Y - dFacingWidth)
        dpP1.X = CbWaistPt.X
        dpP1.Y = CbWaistPt.Y
        AddLineBP(dpP0, dpP1)

        AddLineBP(CbWaistPt, BSideWaist)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25#
        ' The result overwrites BSideHip in the same way, and the next dpP1 is built from the
        ' moved point.
        LocatePtArc(BSideWaist, dpP1, BSideHip, dFacingWidth, BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25#
        AddArcBP(BSideWaist, dpP1, BSideHip)

        dpP0.X = CbWaistPt.X
        dpP0.Y = (CbWaistPt.Y - dFacingWidth)
        ' The lower back facing edge is closed from the centre back at facing depth to the
        ' relocated side corner.
        AddLineBP(dpP0, BSideHip)

        'Draw piece label name. 
        dpP0.X = (CbWaistPt.X + 2)
        dpP0.Y = (CbWaistPt.Y - 1)
        gsPieceName = "Yoke and Back Facing"
        DrawText(dpP0, lyFacingBack)
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyFacingBack, colFacingBack, True)
        End If


        ' The back facing marker reuses the relocated FSideHip X, at Y = 8.
        dpP0.X = FSideHip.X         'Draw separation marker for back facing.
        dpP0.Y = 8
        SeparatePieces(lyFacingBack, dpP0)

    End Sub
    Friend Sub BoyfriendSlacksFront()
        ' Any exception is reported through GeneralError with this method's name, and the rest of
        ' the piece is then skipped.
        Try


            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            'Get initial pattern measurements.
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

            'Front TNA and Inseam calculations
            BoyfriendFrontPantLength(Ss, Inseam, FSideHip, FHem, FCrotchExt, FCrotchPt)
            ' Runs after BoyfriendFrontPantLength because it reads the Ss and Inseam that call
            ' sets.
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' LWaist 1, 3, 5 and 7 draw a casing and 2, 4 and 6 draw a fitted waist; any other
            ' value draws no waist edge.
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)

                Case 2, 4, 6           'Fitted or Drawstring 
                    ' For a seated figure with a centre-front drop, the waist is two arcs meeting
                    ' at the midpoint. Each arc has its middle point 0.25 beyond its end along X,
                    ' and gdFWaistLength is their sum, for example 4.1 + 4.2 = 8.3.
                    If udtMeas.SeatedFigure And udtSetting.CfDrop > 0 Then
                        LocateMid(CfWaistPt, FSideWaist, dpP0)
                        dpP1.X = (FSideWaist.X + 0.25)              'Locate long line mid to wst pt.            
                        dpP1.Y = FSideWaist.Y
                        AddArcBP(FSideWaist, dpP1, dpP0)
                        gdFWaistLength = LENGTHOFARC(FSideWaist, dpP1, dpP0)

                        dpP1.X = (CfWaistPt.X - 0.25)               'Locate long line wst pt to mid.
                        dpP1.Y = CfWaistPt.Y
                        AddArcBP(CfWaistPt, dpP1, dpP0)
                        gdFWaistLength = (gdFWaistLength + LENGTHOFARC(CfWaistPt, dpP1, dpP0))

                    Else
                        AddLineBP(CfWaistPt, FSideWaist)
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
            End Select

            ' Closure 15 replaces the plain side line with markings, and a button placement is
            ' added further down.
            Select Case udtStyle.LClosure
                Case 15
                    DrawMarkings(FSideWaist, FSideHip)
                Case Else
                    AddLineBP(FSideWaist, FSideHip)
            End Select

            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If

            If udtStyle.LClosure = 15 Then
                'Draw button placement
                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If

            FilledRectangleMarking(FSideHip)

            ' This uses the same knee condition as the back pieces, with the front knee line
            ' routine.
            If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            'Draw grainline.
            dpP0.X = FSideHip.X + (FHem / 2)
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + (FHem / 2)
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)  'Crotch length.
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            AddLineBP(CfWaistPt, FMidHip)
            ' The front crotch length is the straight part from CfWaistPt to FMidHip plus the
            ' crotch curve.
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            If udtMeas.SeatedFigure Then
                DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            End If

            DrawBoyfriendPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)

            ' Rolled cuffs span from the side hip to one hem width to the right, at knee level
            ' shifted by SsDrop.
            If udtStyle.PantsHemline = 5 Then           'Rolled cuffs
                dpP0.X = FSideHip.X                      'Draw hem grainline.
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                dpP1.X = FSideHip.X + FHem
                dpP1.Y = (FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop)
                StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            Else
                DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(lyLFront, colLFront, True)
            End If

            ' The label goes at half the side-hip X, below the dart length plus 1; FSideHip.X = 12
            ' and LFDartLength = 4 give (6, CfWaistPt.Y - 5).
            dpP0.X = (FSideHip.X / 2)
            dpP0.Y = (CfWaistPt.Y - (udtSetting.LFDartLength + 1))
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyLFront)
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the front routine, this one has no Try block, so exceptions propagate to the caller.
    ''' </summary>
    Friend Sub BoyfriendSlacksBack()


        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        'Get initial pattern measurements.
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        'Back TNA and Inseam calculations
        BoyfriendBackPantLength(Ss, Inseam, BSideHip, BHem, BSideWaist)
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        ' For waist types 2, 4 and 6 the back is always a straight line, with no seated-figure
        ' curve.
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6           'Fitted or Drawstring 
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        Select Case udtStyle.LClosure
            Case 15
                DrawMarkings(BSideWaist, BSideHip)
            Case Else
                AddLineBP(BSideWaist, BSideHip)
        End Select

        FilledRectangleMarking(BSideHip)

        If udtStyle.LClosure = 15 Then
            'Draw button placement
            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If

        If udtMeas.SeatedFigure Then
            DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
        End If

        FilledRectangleMarking(BSideHip)

        'Draw Grainline.
        dpP0.X = (BSideHip.X - (BHem / 2))
        dpP0.Y = BSideHip.Y
        dpP1.X = (BSideHip.X - (BHem / 2))
        dpP1.Y = (Ss.Y + 2)
        DrawGrainline(dpP0, dpP1)

        If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
            DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        'Crotch length.
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, CbWaistPt)
        ' The straight part of the back crotch goes to CbWaistPt here, since there is no yoke.
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        DrawBoyfriendPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)

        ' The two hemline tests exclude each other, so exactly one of cuff or hemline is drawn.
        If udtStyle.PantsHemline = 5 Then         'Rolled cuffs                        
            dpP0.X = BSideHip.X                      'Draw hem grainline.
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            dpP1.X = BSideHip.X - BHem
            dpP1.Y = (BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop)
            StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
        End If

        If udtStyle.PantsHemline <> 5 Then
            DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyLBack, colLBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 2)   'Draw piece label name. 
        dpP0.Y = (CbWaistPt.Y - 4)
        gsPieceName = "Back"
        DrawText(dpP0, lyLBack)

        dpP0.X = FSideHip.X         'Place separation marker for back.
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the front half of a piece with no side seam. There is no waist-to-hip side line,
    ''' grainline or label here; the back routine called at the end adds those and merges both
    ''' halves.
    ''' </summary>
    Friend Sub NoSideseamBoyfriendSlacksFront()

        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            'Get initial pattern measurements.
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

            'Front TNA and Inseam calculations
            BoyfriendFrontPantLength(Ss, Inseam, FSideHip, FHem, FCrotchExt, FCrotchPt)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4, 6           'Fitted or Drawstring 
                    If udtMeas.SeatedFigure And udtSetting.CfDrop > 0 Then
                        LocateMid(CfWaistPt, FSideWaist, dpP0)
                        dpP1.X = (FSideWaist.X + 0.25)
                        dpP1.Y = FSideWaist.Y
                        AddArcBP(FSideWaist, dpP1, dpP0)
                        gdFWaistLength = LENGTHOFARC(FSideWaist, dpP1, dpP0)

                        dpP1.X = (CfWaistPt.X - 0.25)
                        dpP1.Y = CfWaistPt.Y
                        AddArcBP(CfWaistPt, dpP1, dpP0)
                        gdFWaistLength = (gdFWaistLength + LENGTHOFARC(CfWaistPt, dpP1, dpP0))
                    Else
                        AddLineBP(CfWaistPt, FSideWaist)
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
            End Select

            ' Knee width is stored in gdFKneeWidth; the back routine later sets gdBKneeWidth
            ' separately.
            If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)  'Crotch length.
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            AddLineBP(CfWaistPt, FMidHip)
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            DrawBoyfriendPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)

            ' Always draws a plain hemline; this style has no rolled-cuff option.
            DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            ' Seams are added on the front layer before the back is drawn.
            If udtSetting.SeamAll > 0 Then
                AddSeams(lyLFront, colLFront, True)
            End If

            ' Draws the back inside the same Try, so a back failure is also reported under this
            ' method's name.
            NoSideseamBoyfriendSlacksBack()
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try


    End Sub
    Friend Sub NoSideseamBoyfriendSlacksBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        'Get initial pattern measurements.
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        'Back TNA and Inseam calculations
        BoyfriendBackPantLength(Ss, Inseam, BSideHip, BHem, BSideWaist)
        ' Knee points come from GetBackKneeLine, but they are drawn below with DrawKneeline, the
        ' same routine the front uses.
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6           'Fitted or Drawstring 
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
            DrawKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)  'Crotch length.
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        DrawBoyfriendPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)
        DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)

        'Draw Grainline.
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y
        dpP1.X = FSideHip.X
        dpP1.Y = (Ss.Y + 2)
        DrawGrainline(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyLBack, colLBack, True)
        End If

        ' The label "Front and Back" sits at -(gdBodyWidth - 6); gdBodyWidth 20 gives -14.
        dpP0.X = -(gdBodyWidth - 6)  'Draw piece label name. 
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Front and Back"
        DrawText(dpP0, lyLBack)

        'Place separation marker for back.
        LegLength = Math.Abs(BSideHip.X) - Math.Abs(FSideHip.X)
        dpP0.X = LegLength
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

        ' Walks every entity via First/Next until False, reapplying the front layer and color to
        ' the entities already on lyLFront.
        bReturnVal = gActiveCAD.First(EHandle)
        Do Until bReturnVal = False
            lLayer = gActiveCAD.GetLayer(EHandle)
            If lLayer = lyLFront Then
                gActiveCAD.SetLayer(EHandle, lyLFront)
                gActiveCAD.SetColor(EHandle, colLFront)
            End If

            bReturnVal = gActiveCAD.Next(EHandle)
        Loop

        ' A second pass moves every entity on lyLBack, including the seams, label and marker drawn
        ' above, onto the front layer and color, so both halves end up as one piece.
        bReturnVal = gActiveCAD.First(EHandle)
        Do Until bReturnVal = False
            lLayer = gActiveCAD.GetLayer(EHandle)
            If lLayer = lyLBack Then
                gActiveCAD.SetLayer(EHandle, lyLFront)
                gActiveCAD.SetColor(EHandle, colLFront)
            End If

            bReturnVal = gActiveCAD.Next(EHandle)
        Loop

    End Sub
    ''' <summary>
    ''' Chooses the knee-level points on the side and inseam edges by PantLegStyle and the style
    ''' name, and returns them by reference. It writes the module-level dpP0 and dpP1 in one branch,
    ''' so callers must not expect those to survive the call.
    ''' </summary>
    Friend Sub GetFrontKneeLine(ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d, ByVal FCrotchPt As Point2d, ByVal FGrain As Double, ByVal FHem As Double, ByVal Ss As Point2d, ByVal Inseam As Point2d, ByRef SsAtKnee As Point2d, ByRef InseamAtKnee As Point2d)

        Dim dKneeDepth As Double

        'Defaults for the different pant styles.
        dKneeDepth = udtSetting.KneeDepth
        Select Case udtStyle.PantLegStyle
            Case 2            'On the side
                Select Case udtStyleText.LStyle
                    Case "Boyfriend", "No Ss Boyfriend"
                        ' For Boyfriend styles the side knee point is KneeDepth along the line
                        ' from FSideWaist toward Ss, and the inseam knee point keeps Inseam.X at
                        ' the same height.
                        Locate(FSideWaist, Ss, dKneeDepth, SsAtKnee)
                        InseamAtKnee.X = Inseam.X
                        InseamAtKnee.Y = SsAtKnee.Y
                    Case Else
                        ' The start point moves down to the side-hip extension, so the distance
                        ' drops by HipDepth + 1; KneeDepth 22 and HipDepth 8 give 13.
                        dKneeDepth = (udtSetting.KneeDepth - (udtSetting.HipDepth + 1))
                        dpP1.X = FSideHip.X
                        dpP1.Y = (FSideHip.Y - (1 + udtSetting.HipShape))
                        Locate(dpP1, Ss, dKneeDepth, SsAtKnee)

                        'Need to adjust TNA on the side to line up with the side hip.
                        dpP0.X = 0
                        dpP0.Y = SsAtKnee.Y
                        FindInt(SsAtKnee, dpP0, FCrotchPt, Inseam, InseamAtKnee)
                End Select
            Case 4
                Select Case udtStyleText.LStyle
                    Case "Palazzo"
                        ' The points are placed symmetrically about FSideHip.X + FGrain;
                        ' FSideHip.X 10, FGrain 4, FHem 12 and KneeCir 1 give X = 7 and X = 21.
                        SsAtKnee.X = (FSideHip.X + FGrain) - (FHem / 2) - udtSetting.KneeCir
                        SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        InseamAtKnee.X = (FSideHip.X + FGrain) + (FHem / 2) + udtSetting.KneeCir
                        InseamAtKnee.Y = SsAtKnee.Y
                    Case Else
                        Locate(FSideWaist, Ss, dKneeDepth, SsAtKnee)
                        InseamAtKnee.X = Inseam.X
                        InseamAtKnee.Y = SsAtKnee.Y
                End Select
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Boyfriend", "No Ss Boyfriend"
                        Locate(FSideWaist, Ss, dKneeDepth, SsAtKnee)
                        InseamAtKnee.X = Inseam.X
                        InseamAtKnee.Y = SsAtKnee.Y
                    Case Else
                        SsAtKnee.X = (FSideHip.X + FGrain) - (FHem / 2) - udtSetting.KneeCir
                        SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        InseamAtKnee.X = (FSideHip.X + FGrain) + (FHem / 2) + udtSetting.KneeCir
                        InseamAtKnee.Y = SsAtKnee.Y
                End Select
        End Select

        ' Leg style 1 shifts both knee points left by PantHemMove, after whichever branch set
        ' them, so the knee width stays the same.
        If udtStyle.PantLegStyle = 1 Then
            SsAtKnee.X = SsAtKnee.X - udtSetting.PantHemMove
            InseamAtKnee.X = InseamAtKnee.X - udtSetting.PantHemMove
        End If

    End Sub

End Module
