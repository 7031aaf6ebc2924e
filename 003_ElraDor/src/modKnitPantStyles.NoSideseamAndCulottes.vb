' Drafts knit pant pattern pieces on the active CAD drawing: the back of slacks with no side seam,
' the culotte front and back, and the tiered slacks front. Each routine sets the current layer and
' color, fills shared module-level points through a dimension routine, then derives knee, hem and
' flare points. It then draws lines, arcs, markings, grainlines and seam allowances, and moves
' pieces apart with SeparatePieces or AlignPieces. The routines share module state: CulottesBack
' matches its side seam to gdFSideseamLength, which CulottesFront sets, so the front must be
' drafted first. NoSideseamSlacksBack reads the shared front hem point gdpFSsAtHem.
Partial Module modKnitPantStyles

    ''' <summary>
    ''' Drafts the back half of a slack with no side seam, then moves every back-layer entity onto
    ''' the front layer so front and back print as one "Front and Back" piece.
    ''' </summary>
    Friend Sub NoSideseamSlacksBack()
        Dim HemDrop As Double

        On Error GoTo NoSideseamSlacksBack_Error

        HemDrop = 0

        ' Set before anything is drawn so the back piece's entities get the back layer and color;
        ' the loops at the end move them later.
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        'get pant hem/crotch dimensions
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
            FMidHip, BMidHip, FSideHip, BSideHip, _
            FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, _
            FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        'get lengths for slack back
        SlackBackPantLength(Ss, Inseam)
        ' Uses Ss and Inseam, just set by SlackBackPantLength, to place the knee points SsAtKnee
        ' and InseamAtKnee.
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, _
            BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        ' Hemline styles above 0, other than 3, take only a seam allowance at the hem; style 0,
        ' negative values and style 3 take the full hem width.
        If udtStyle.PantsHemline > 0 And udtStyle.PantsHemline <> 3 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If

        'calculate dropped curve
        HemDrop = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        ' Odd waist styles 1 to 7 get a casing; even styles 2 to 6 get a plain waist line whose
        ' length is recorded. Any other value draws no waist.
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                'draw waist casing, side waist down to hip
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        ' A wild cut ends the top with a straight segment running 2 units from the side waist
        ' toward the side hip, instead of the curve.
        If udtStyle.WildCut Then
            Locate(BSideHip, BSideWaist, 2, P0)
            AddLineBP(BSideWaist, P0)
            DrawMarkings(BSideHip, P0)
        Else
            'now draw curve at back center
            dpP1.X = BSideHip.X
            ' Raising a helper point 0.25 above the side hip gives the three points for the curve;
            ' P0 and P1 are taken at 2 and 2.25 along it.
            dpP1.Y = BSideHip.Y + 0.25
            LocatePtArc(BSideHip, dpP1, BSideWaist, 2, P0)
            LocatePtArc(BSideHip, dpP1, BSideWaist, 2.25, P1)

            ' Only waist fits 1 and 2 draw the curve and markings; other fits leave this edge
            ' undrawn here.
            Select Case udtStyle.WaistFit
                Case 1, 2
                    AddArcBP(BSideWaist, P1, P0)
                    DrawMarkings(BSideHip, P0)
            End Select
        End If

        'back hip and crotchline
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        ' LegLength is reused as scratch here and holds the curved crotch length.
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        AddLineBP(BMidHip, CbWaistPt)
        ' The back crotch length is the straight center-back segment plus the crotch curve.
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        'check to see if slack is a fold
        If udtStyle.PantLegStyle = 4 Then Inseam.X = BCrotchPt.X


        'draw inseam
        AddLineBP(Inseam, BCrotchPt)

        'slack with curvy hem
        If udtStyle.PantLegStyle = 2 Then
            ' For the curvy hem (leg style 2), the middle hem point sits 1 unit in from the side
            ' and 0.05 up, which gives the hem a slight bow.
            dpP0.X = Ss.X - 1
            dpP0.Y = Ss.Y + 0.05
            DrawHemlineCurve(Ss, dpP0, Inseam)

            If udtSetting.SeamAll > 0 Then
                'draw seam at hem
                'get inseam intersection, BSS and hem bottom
                Locate(Inseam, BCrotchPt, udtSetting.SeamAll, P0)
                ' These steps offset the inseam end points by the seam allowance, perpendicular to
                ' the inseam, in opposite turn directions.
                Locate(BCrotchPt, Inseam, udtSetting.SeamAll, P1)
                LinePt(BCrotchPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
                LinePt(Inseam, P0, udtSetting.SeamAll, gdRAngle, P0)
                Locate(P0, P1, -udtSetting.HemWidth, P1)
                ' The seam end at the hem is angled 8 degrees off the offset line, over one hem
                ' width.
                LinePt(P0, P1, udtSetting.HemWidth, DEG2RAD(-8), InseamAtHem)
                DrawHemlineSeam(P0, InseamAtHem)

                dpP0.X = Ss.X - 1
                ' The seam curve repeats the hem curve one hem width higher.
                dpP0.Y = Ss.Y + 0.05 - udtSetting.HemWidth
                dpP1.X = Ss.X
                dpP1.Y = Ss.Y - udtSetting.HemWidth
                DrawHemlineSeamCurve(dpP1, dpP0, InseamAtHem)
            End If


        End If

        Dim BCrotchWidth As Double
        ' The crotch width is the gap between the front and back side-hip x values. For example,
        ' FSideHip.X = -10 and BSideHip.X = -12 give 2.
        BCrotchWidth = Math.Abs(Math.Abs(FSideHip.X) - Math.Abs(BSideHip.X))

        'use reference point to get the angle (DartAngle)
        dpP0.X = BSideHip.X - BCrotchWidth
        dpP0.Y = BSideHip.Y
        dpP1.X = Ss.X - BCrotchWidth
        dpP1.Y = Ss.Y
        ' DartAngle is the angle at the front side-seam hem point between the side hip and side
        ' hem, both shifted left by the crotch width. The style 2 rotation below uses half of it.
        DartAngle = CalcAngle(dpP0, gdpFSsAtHem, dpP1)

        'now draw hemline and seam allowance line
        Select Case udtStyle.PantLegStyle
            ' A fold leg (style 4) gets a straight hemline from side seam to inseam. Its hem seam
            ' runs one seam allowance inside the inseam and one hem width above the hem.
            Case 4
                DrawHemline(Ss, Inseam)

                If udtSetting.SeamAll > 0 Then
                    dpP0.X = Inseam.X - udtSetting.SeamAll
                    dpP0.Y = Inseam.Y
                    InseamAtHem.X = Inseam.X - udtSetting.SeamAll
                    InseamAtHem.Y = Inseam.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, InseamAtHem)
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP1, InseamAtHem)
                End If
        End Select

        Select Case udtStyle.PantLegStyle
            Case 2
                LegLength = LINELENGTH(BSideWaist, BSideHip)
                ' For style 2, BSideWaist is swung about BSideHip by half the dart angle, keeping
                ' the waist-to-hip distance.
                If udtStyle.PantLegStyle = 2 Then LinePt(BSideHip, BSideWaist, LegLength, -DartAngle / 2, BSideWaist)
        End Select


        Select Case udtStyle.PantLegStyle
            Case 2
                AlignPieces(lyLBack, BSideHip, Ss, FSideHip, gdpFSsAtHem)
            Case 4
                ' The fold style moves the back left by the crotch width plus 0.5. For example, a
                ' width of 2 gives a shift of -2.5.
                dpP0.X = -(BCrotchWidth + 0.5)
                dpP0.Y = 0
                SeparatePieces(lyLBack, dpP0)
        End Select

        'step 5
        Select Case udtStyle.PantLegStyle
            Case 2
                'Rotate backs outward (half the dart angle)
                bReturnVal = gActiveCAD.SelectAll()
                ' Every selected entity is turned about the side hip by half the dart angle. The
                ' selection is cleared afterwards, so later steps do not act on it.
                RotateSelectedBP(BSideHip, DartAngle / 2)
                bReturnVal = gActiveCAD.DeSelectAll()
            Case 4
                ' The fold style then moves the back another 1.5 to the right.
                dpP0.X = 1.5 'backs
                dpP0.Y = 0
                SeparatePieces(lyLBack, dpP0)

        End Select

        'grainline
        dpP0.X = FSideHip.X
        ' The grainline runs along the front side-hip x, from 5 below the side hip to 2 above the
        ' hem at the side seam.
        dpP0.Y = FSideHip.Y - 5
        dpP1.X = FSideHip.X
        dpP1.Y = Ss.Y + 2

        LegLength = LINELENGTH(dpP0, dpP1)
        DrawGrainline(dpP0, dpP1)

        ' Seams are added before the layer moves below, so they are moved along with the outline.
        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)

        ' The label goes 4 left of the origin and 7 below the waist, on the front layer, so it
        ' prints with the merged piece.
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 7
        gsPieceName = "Front and Back"
        DrawStyleText(dpP0, lyLFront) 'changed to front so it prints out
        bReturnVal = gActiveCAD.First(EHandle)
        While bReturnVal

            ' This first pass keeps front entities on the front layer.
            lLayer = gActiveCAD.GetLayer(EHandle)
            If lLayer = lyLFront Then
                gActiveCAD.SetLayer(EHandle, lyLFront)
            End If
            bReturnVal = gActiveCAD.Next(EHandle)
        End While
        bReturnVal = gActiveCAD.First(EHandle)
        While bReturnVal

            ' This second pass moves each back-layer entity onto the front layer, which merges the
            ' two halves.
            lLayer = gActiveCAD.GetLayer(EHandle)
            If lLayer = lyLBack Then
                gActiveCAD.SetLayer(EHandle, lyLFront)
            End If
            bReturnVal = gActiveCAD.Next(EHandle)
        End While

        Exit Sub
NoSideseamSlacksBack_Error:

        GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.GetException())

    End Sub

    ''' <summary>
    ''' Drafts a culotte front. The side seam is turned outward by a flare angle about the front
    ''' dart point, and the inseam is cut to the fin length.
    ''' </summary>
    Friend Sub CulottesFront()
        On Error GoTo CulottesFront_Error

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        'get pant hem/crotch dimensions
        GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                                 FSideHip, BSideHip, FCrotchPt, BCrotchPt, _
                                 FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        'calculate knee
        GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        'get crotch depth
        Crotch = gdCrotchDepth + udtSetting.CrotchEase

        'find where hem intersects center front
        CenterHem.X = FCrotchPt.X
        ' The hem line is at y = 0, so waist y values are heights above the hem.
        CenterHem.Y = 0

        ' The mid-hip point on the crotch curve sits halfway down the eased crotch depth, raised
        ' by the front crotch height setting.
        FMidHip.X = udtSetting.FCrotchWidth
        FMidHip.Y = CfWaistPt.Y - Crotch / 2 + udtSetting.FCrotchHeight

        gdFWaistLength = FWaist

        'if flared culottes
        dpP0.X = 0#
        dpP0.Y = CfWaistPt.Y
        dpP1.X = 0#
        dpP1.Y = 0#
        ' INCHtoRAD turns the flare amount, measured over the span from waist to hem at x = 0,
        ' into an angle; the back uses the same angle.
        DartAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)

        'get amount to shorten hem length if adding a fin
        InseamDiff = LINELENGTH(CenterHem, FCrotchPt)
        ' This moves CenterHem toward the crotch point so the remaining inseam equals the fin
        ' length. For example, an inseam of 10 and a fin of 3 move it 7, leaving 3.
        Locate(CenterHem, FCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

        DartPt1.X = -udtSetting.FDartPosition
        DartPt1.Y = CfWaistPt.Y

        LegLength = LINELENGTH(FSideWaist, DartPt1)
        ' The side waist swings about the dart point by the negative flare angle, keeping its
        ' distance from the dart point.
        LinePt(DartPt1, FSideWaist, LegLength, -DartAngle, FSideWaist)

        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                'draw waist casing, side waist down to hip
                DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
            Case 2, 4, 6
                AddLineBP(CfWaistPt, FSideWaist)
                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
        End Select

        dpP0.X = FSideWaist.X
        dpP0.Y = CenterHem.Y
        LegLength = LINELENGTH(FSideWaist, dpP0)

        ' The side hem is found by dropping straight to hem level from the new side waist, then
        ' turning by the same angle. This makes the side seam flare.
        LinePt(FSideWaist, dpP0, LegLength, -DartAngle, FSideHem)
        ' The side hip is placed one hip depth down the flared side seam.
        Locate(FSideWaist, FSideHem, udtSetting.HipDepth, FSideHip)

        ' Closure 15 leaves the seam open above the hip for the side button closure, drawing only
        ' markings there.
        Select Case udtStyle.LClosure
            Case 15
                DrawMarkings(FSideWaist, FSideHip)
                AddLineBP(FSideHip, FSideHem)
            Case Else
                AddLineBP(FSideWaist, FSideHem)
        End Select


        ' Recorded for CulottesBack, which trims its side seam to this length.
        gdFSideseamLength = LINELENGTH(FSideWaist, FSideHem)

        FilledRectangleMarking(FSideHip)

        'draw grainline
        dpP0.X = FSideHip.X / 2
        dpP0.Y = CfWaistPt.Y - 2
        dpP1.X = FSideHip.X / 2
        dpP1.Y = CenterHem.Y + 2
        DrawGrainline(dpP0, dpP1)

        'draw hip and crotchline
        dpP1.X = FMidHip.X
        ' The crotch arc bulges through a point 0.25 below the mid-hip.
        dpP1.Y = FMidHip.Y - 0.25
        AddArcBP(FMidHip, dpP1, FCrotchPt)
        LegLength = LENGTHOFARC(FMidHip, dpP1, FCrotchPt)

        AddLineBP(CfWaistPt, FMidHip)
        gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

        AddLineBP(CenterHem, FCrotchPt)

        'now draw hemline
        dpP1.X = CenterHem.X - 1
        dpP1.Y = CenterHem.Y
        ' The hem arc bows through a point 1 unit in from the center hem.
        AddArcBP(FSideHem, dpP1, CenterHem)
        gdFHemline = LENGTHOFARC(CenterHem, dpP1, FSideHem)

        ' The knee line is drawn only when the fin reaches past the knee. For example, a knee
        ' depth of 22 and a crotch depth of 10 need a fin longer than 12.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawKneeline(SsAtKnee, InseamAtKnee)
            gdFKneeWidth = LINELENGTH(SsAtKnee, InseamAtKnee)
        End If

        If udtMeas.SeatedFigure Then DrawPantsCrotchTuck(CfWaistPt, FSideHip)

        If udtStyle.LClosure = 15 Then FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

        ' Hemline style 3 adds a godet. Its peak sits GodetHeight above the hem midpoint, and its
        ' two lower legs are spread one seam allowance each side of that midpoint.
        If udtStyle.PantsHemline = 3 Then
            LocateMid(CenterHem, FSideHem, P0)
            dpP1.X = P0.X
            dpP1.Y = P0.Y + udtSetting.GodetHeight
            DrawPleatCenter(dpP1, P0)

            dpP0.X = P0.X + udtSetting.SeamAll
            dpP0.Y = P0.Y
            DrawPleatCenter(dpP0, dpP1)

            dpP0.X = P0.X - udtSetting.SeamAll
            dpP0.Y = P0.Y
            DrawPleatCenter(dpP0, dpP1)

            FilledCircleMarking(dpP1)
        End If

        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 4
        gsPieceName = "Front"
        DrawStyleText(dpP0, lyLFront)

        Exit Sub

CulottesFront_Error:

        GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.GetException())

    End Sub

    ''' <summary>
    ''' Drafts the culotte back as a mirror of the front, flaring with the opposite sign. Its side
    ''' seam is trimmed to the front side seam length, and the piece is moved aside at the end.
    ''' </summary>
    Friend Sub CulottesBack()
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)


        'get pant hem/crotch dimensions
        GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                                 FSideHip, BSideHip, FCrotchPt, BCrotchPt, _
                                 FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, _
            BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        Crotch = gdCrotchDepth + udtSetting.CrotchEase

        BMidHip.X = CbWaistPt.X + udtSetting.BCrotchWidth
        ' The back mid-hip sits the back crotch width from center back, halfway down the eased
        ' crotch depth, raised by the back crotch height.
        BMidHip.Y = CbWaistPt.Y - Crotch / 2 + udtSetting.BCrotchHeight

        gdBWaistLength = BWaist

        'if flared culottes
        dpP0.X = 0#
        dpP0.Y = CfWaistPt.Y
        dpP1.X = 0#
        dpP1.Y = 0#
        DartAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)

        'find where hem intersects center back
        CenterHem.X = CbWaistPt.X - BCrotchExt
        CenterHem.Y = 0

        InseamDiff = LINELENGTH(CenterHem, BCrotchPt)
        Locate(CenterHem, BCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

        ' The back dart point lies the back dart position in from the body width, on the negative
        ' x side.
        DartPt1.X = -(gdBodyWidth - udtSetting.BDartPosition)
        DartPt1.Y = CbWaistPt.Y

        LegLength = LINELENGTH(BSideWaist, DartPt1)
        LinePt(DartPt1, BSideWaist, LegLength, DartAngle, BSideWaist)

        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                'draw waist casing, side waist down to hip
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        dpP0.X = BSideWaist.X
        dpP0.Y = CenterHem.Y
        LegLength = LINELENGTH(BSideWaist, dpP0)
        LinePt(BSideWaist, dpP0, LegLength, DartAngle, BSideHem)
        ' BSideWaist is pulled back along the side seam so the back side seam equals
        ' gdFSideseamLength from CulottesFront. Drafting the back first would use a stale value.
        Locate(BSideHem, BSideWaist, gdFSideseamLength, BSideWaist)
        Locate(BSideWaist, BSideHem, udtSetting.HipDepth, BSideHip)


        Select Case udtStyle.LClosure
            Case 15
                DrawMarkings(BSideWaist, BSideHip)
                AddLineBP(BSideHip, BSideHem)
            Case Else
                AddLineBP(BSideWaist, BSideHem)
        End Select

        RectangleMarking(BSideHip)

        AddLineBP(CenterHem, BCrotchPt)


        dpP1.X = CenterHem.X + 0.25
        dpP1.Y = CenterHem.Y
        ' The back hem arc bows through a point 0.25 out from the center hem.
        AddArcBP(CenterHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CenterHem, dpP1, BSideHem)

        AddLineBP(BMidHip, CbWaistPt)
        LegLength = LINELENGTH(BMidHip, CbWaistPt)

        'draw hip and crotchline
        dpP1.X = BMidHip.X
        dpP1.Y = BMidHip.Y - 0.25
        AddArcBP(BCrotchPt, dpP1, BMidHip)
        ' The back crotch length is the crotch arc plus the straight mid-hip to center-back
        ' segment held in LegLength.
        gdBCrotchLength = LENGTHOFARC(BCrotchPt, dpP1, BMidHip) + LegLength

        'draw grainline
        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CenterHem.Y + 2
        dpP1.X = CbWaistPt.X + 2
        dpP1.Y = CbWaistPt.Y - 2
        DrawGrainline(dpP0, dpP1)

        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawKneeline(SsAtKnee, InseamAtKnee)
            gdBKneeWidth = LINELENGTH(SsAtKnee, InseamAtKnee)
        End If

        If udtStyle.LClosure = 15 Then BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)

        If udtStyle.PantsHemline = 3 Then
            LocateMid(CenterHem, BSideHem, P0)
            dpP1.X = P0.X
            dpP1.Y = P0.Y + udtSetting.GodetHeight
            DrawPleatCenter(dpP1, P0)

            dpP0.X = P0.X + udtSetting.SeamAll
            dpP0.Y = P0.Y
            DrawPleatCenter(dpP0, dpP1)

            dpP0.X = P0.X - udtSetting.SeamAll
            dpP0.Y = P0.Y
            DrawPleatCenter(dpP0, dpP1)

            FilledCircleMarking(dpP1)
        End If

        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        DrawText(dpP0, lyLBack)

        ' The back is moved left by 4.5 times the flare. For example, a flare of 2 shifts it 9.
        dpP0.X = -(4.5 * udtSetting.PantFlare)
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

    End Sub

    ''' <summary>
    ''' Drafts a slacks front whose leg is cut into tiers. The tier pieces come from
    ''' DrawTieredPantsFrontSSInseam on separate layers, get their own seams, and are stacked below
    ''' the main piece.
    ''' </summary>
    Friend Sub TieredSlacksFront()

        On Error GoTo TieredSlacksFront_Error

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        'get pant hem/crotch dimensions

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
            FMidHip, BMidHip, FSideHip, BSideHip, _
            FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, _
            FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        SlackFrontPantLength(Ss, Inseam)

        GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        FMidSideHip.X = FSideHip.X
        ' The side curve bows through a point 0.25 above the side hip.
        FMidSideHip.Y = FSideHip.Y + 0.25
        ' The knee y is overridden to the knee depth below the side waist, plus the side-seam
        ' drop.
        SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                'draw waist casing, side waist down to hip
                DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
            Case 2, 4, 6
                AddLineBP(CfWaistPt, FSideWaist)
                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
        End Select


        'this means that the arc will have to be from
        'waist to midsideseam
        Select Case udtStyle.WaistFit
            ' Waist fit 3 uses a straight side from waist to hip; other fits use the curve.
            Case 3
                Select Case udtStyle.LClosure
                    Case 15
                        DrawMarkings(FSideWaist, FSideHip)
                    Case Else
                        AddLineBP(FSideWaist, FSideHip)
                End Select

            Case Else
                AddArcBP(FSideWaist, FMidSideHip, FSideHip)
        End Select


        FilledRectangleMarking(FSideHip)

        dpP1.X = FSideHip.X
        ' A short side line drops below the hip by 1 plus the hip shape allowance.
        dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
        AddLineBP(FSideHip, dpP1)

        dpP0.X = FSideHip.X + FGrain
        dpP0.Y = CfWaistPt.Y - 2
        dpP1.X = FSideHip.X + FGrain
        dpP1.Y = FSideHip.Y - 4
        DrawGrainline(dpP0, dpP1)


        AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
        LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

        ' A jumpsuit draws its front closures instead of the plain center-front line.
        Select Case giGarmentType
            Case gtJumpsuit
                DrawJumpsuitFrontClosures()
            Case Else
                AddLineBP(CfWaistPt, FMidHip)
        End Select

        gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

        If udtStyle.LClosure = 15 Then FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)

        DrawTieredPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLSFront, colLSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(lyLSSFront, colLSSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(lyLCFront, colLCFront, True)

        Select Case giGarmentType
            Case gtJumpsuit
                ' Jumpsuit upper lengths 1 and 3 shift the front down by the waist height plus 3,
                ' and length 2 by the waist height plus 7. Other lengths shift by the waist
                ' height, move to the upper front layer and record that offset in gdSloperYOffset.
                Select Case udtStyle.ULength
                    Case 1, 3
                        If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
                        dpP0.X = 0
                        dpP0.Y = -(CfWaistPt.Y + 3)
                        SeparatePieces(lyLFront, dpP0)
                    Case 2
                        If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
                        dpP0.X = 0
                        dpP0.Y = -(CfWaistPt.Y + 7)
                        SeparatePieces(lyLFront, dpP0)
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = -(CfWaistPt.Y)
                        SeparatePieces(lyLFront, dpP0)
                        ChangeJumpsuitLayers(lyLFront, lyUFront)
                        gdSloperYOffset = CfWaistPt.Y
                        If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
                End Select
            Case Else

                dpP0.X = FSideHip.X / 2
                dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
                gsPieceName = "Front"
                DrawStyleText(dpP0, lyLFront)

                If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
                ' For pants, dpP0.X keeps the label's x (half the side-hip x), so the tiers also
                ' shift sideways by that amount.
                dpP0.Y = 0
        End Select


        ' Each tier goes 4 below the previous shift. Pants tiers land at -4, -8 and -12; a
        ' jumpsuit at waist height 30 with upper length 2 lands at -41, -45 and -49.
        dpP0.Y = dpP0.Y - 4
        SeparatePieces(lyLSFront, dpP0)

        dpP0.Y = dpP0.Y - 4
        SeparatePieces(lyLSSFront, dpP0)

        dpP0.Y = dpP0.Y - 4
        SeparatePieces(lyLCFront, dpP0)


        Exit Sub
TieredSlacksFront_Error:

        GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.GetException())

    End Sub

End Module
