' Drafts knit-pant pattern pieces onto layers of the active CAD drawing. The pieces are the pegged
' front and back, a rectangular side panel, and a peg-top front. Each method sets the current
' layer and color, then gets its reference points from GetPantDimensions,
' SlackFront/BackPantLength and the knee-line helpers. It traces outlines with AddLineBP and
' AddArcBP, adds seams and a label, and moves the piece with SeparatePieces. Module-level scratch
' points (dpP0, dpP1, P0) are overwritten freely. Shared totals such as gdFWaistLength, the crotch
' and knee lengths, and the sloper offsets carry results between methods, so the order of calls
' matters.
Partial Module modKnitPantStyles

    ''' <summary>
    ''' Builds a rectangle PantPanelWidth wide whose right edge sits at FSideHip.X and which runs
    ''' from the hem (Y = 0) up to dFSideseamLength. For example, with FSideHip.X = 10 and a width
    ''' of 3, the panel spans X 7 to 10. The waist length is added with +=, so for plain waists (2,
    ''' 4, 6) a front method that assigns gdFWaistLength must run before this one, or its assignment
    ''' would wipe out the panel's share.
    ''' </summary>
    Friend Sub SlacksSidePanel(ByVal FSideHip As Point2d)

        Dim dpP4 As New Point2d()

        ' dpP4 only records the hem level (Y = 0), because dpP0 and dpP1 are reused for every
        ' segment below.
        dpP4.X = FSideHip.X
        dpP4.Y = 0.0
        dpP0.X = FSideHip.X
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = dFSideseamLength
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        ' Odd LWaist codes get a casing at the top edge. For a jumpsuit with ULength 3, the empire
        ' side panel is drawn there instead. Even codes get a plain top line whose length is added
        ' to the running front waist length.
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                Select Case giGarmentType
                    Case gtJumpsuit  'Jumpsuit
                        If udtStyle.ULength = 3 Then
                            Call EmpireSidePanel(dpP0, dpP0, dpP1)
                        Else
                            DrawPantsBackCasing(dpP1, dpP0, FSideHip)
                        End If
                    Case Else
                        DrawPantsBackCasing(dpP1, dpP0, FSideHip)
                End Select
            Case 2, 4, 6
                Call AddLineBP(dpP1, dpP0)
                gdFWaistLength += LINELENGTH(dpP0, dpP1)
        End Select
        ' The two vertical sides go from the waist down to the hem level kept in dpP4.
        dpP0.X = FSideHip.X
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X
        dpP1.Y = dpP4.Y
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = dpP4.Y
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = FSideHip.X
        dpP0.Y = dpP4.Y
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = dpP4.Y
        ' A positive HemlineTreatment closes the bottom with a plain line. A zero treatment draws
        ' a hemline through DrawHemline and also enables the hem seam box below.
        If udtStyle.HemlineTreatment > 0 Then Call AddLineBP(dpP0, dpP1) _
            Else Call DrawHemline(dpP0, dpP1)

        'Add the seams
        If udtSetting.SeamAll > 0 And udtStyle.HemlineTreatment = 0 Then
            ' The hem seam box is widened by SeamAll on both sides and dropped by HemWidth below
            ' the hem. With FSideHip.X = 10, width 3, SeamAll 0.5 and HemWidth 1.5, it spans X 6.5
            ' to 10.5 and Y 0 to -1.5.
            dpP0.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
            dpP0.Y = dpP4.Y
            dpP1.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
            dpP1.Y = dpP4.Y - udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = FSideHip.X + udtSetting.SeamAll
            dpP0.Y = dpP4.Y
            dpP1.X = FSideHip.X + udtSetting.SeamAll
            dpP1.Y = dpP4.Y - udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = FSideHip.X + udtSetting.SeamAll
            dpP0.Y = dpP4.Y - udtSetting.HemWidth
            dpP1.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
            dpP1.Y = dpP4.Y - udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)
        End If
        ' The extra seam outline is added only when a seam allowance is set. A zero SeamAll leaves
        ' just the cut lines.
        If udtSetting.SeamAll > 0 Then AddSeams(lyLSBack, colLSBack, True)
        dpP0.X = FSideHip.X - (udtSetting.PantPanelWidth - 1)
        dpP0.Y = dFSideseamLength - 4.0
        gsPieceName = "Side Panel"
        DrawText(dpP0, lyLSBack)
        ' The first shift moves the piece left by its own width and vertically by the hem point's
        ' Y.
        dpP0.X = -udtSetting.PantPanelWidth
        dpP0.Y = Ss.Y
        Call SeparatePieces(lyLSBack, dpP0)
        ' A jumpsuit gets a second shift that depends on ULength. Codes 1 and 3 use -(CfWaistPt.Y
        ' + 3), code 2 uses -(CfWaistPt.Y + 7), and any other code uses -CfWaistPt.Y. For example,
        ' with CfWaistPt.Y = 40 and ULength 2, the shift is -47.
        Select Case giGarmentType
            Case gtJumpsuit  'Jumpsuit
                Select Case udtStyle.ULength
                    Case 1, 3
                        dpP0.Y = -(CfWaistPt.Y + 3.0)
                    Case 2
                        dpP0.Y = -(CfWaistPt.Y + 7.0)
                    Case Else
                        dpP0.Y = -(CfWaistPt.Y)
                End Select
                dpP0.X = 2
                Call SeparatePieces(lyLSBack, dpP0)
        End Select
    End Sub

    ''' <summary>
    ''' Drafts the pegged front from center-front waist out to the side seam, then down to the hem.
    ''' Any exception is routed to GeneralError with this method's name rather than being rethrown.
    ''' </summary>
    Friend Sub PeggedSlacksFront()

        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            ' All reference points and widths are recomputed here, so any earlier values in these
            ' shared variables are overwritten.
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                              FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, _
                              BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, _
                              FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, _
                             SsAtKnee, InseamAtKnee)

            ' FMidSideHip is set a quarter unit above the side hip for use outside this method.
            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25

            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4, 6
                    Call AddLineBP(CfWaistPt, FSideWaist)
                    ' For plain waists the front waist length is assigned rather than added. Any
                    ' later side-panel contribution therefore has to come after this line.
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select
            Call AddLineBP(FSideWaist, FSideHip)
            FilledRectangleMarking(FSideHip)

            ' A short side-seam stub drops 1 + HipShape below the hip point.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1.0 + udtSetting.HipShape)
            Call AddLineBP(FSideHip, dpP1)

            ' The knee line is drawn only when the finished length reaches past the knee. For
            ' example, with KneeDepth 24 and crotch depth 10, PantsFinLength must exceed 14.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            ' The grainline stands FGrain out from the side hip and stops 2 units above the hem
            ' point Ss.
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2.0
            DrawGrainline(dpP0, dpP1)

            Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            Call AddLineBP(CfWaistPt, FMidHip)
            ' Crotch length is the straight center-front segment plus the arc length of the crotch
            ' curve.
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, _
                                   FGrain, FHem, Ss, Inseam)
            ' Hemline code 5 selects a rolled cuff. Leg style 2 uses the tapered version, styles 1
            ' and 4 use the straight-leg version anchored at knee level, and any other leg style
            ' draws no hem.
            If udtStyle.PantsHemline = 5 Then
                Select Case udtStyle.PantLegStyle
                    Case 2
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1.0 + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - 0.75
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        RolledCuff(dpP0, Ss, dpP1, Inseam)
                    Case 1, 4
                        dpP0.X = FSideHip.X + FGrain + FHem / 2.0 + udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = FSideHip.X + FGrain - FHem / 2.0 + udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select
            Else
                DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If

            'Add the seams
            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

            'Add the text
            dpP0.X = FSideHip.X / 2.0
            ' The label sits between center front and side hip, one unit below the dart length.
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1.0)
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyLFront)

            ' A jumpsuit moves the front by the same ULength-dependent offsets as the side panel.
            ' It then changes layers and records the waist height as the sloper Y offset for later
            ' pieces.
            Select Case giGarmentType
                Case gtJumpsuit  'Jumpsuit
                    Select Case udtStyle.ULength
                        Case 1, 3
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 3.0)
                        Case 2
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 7.0)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = -CfWaistPt.Y
                    End Select
                    Call SeparatePieces(lyLFront, dpP0)
                    ChangeJumpsuitLayers(lyLFront, lyUFront)
                    gdSloperYOffset = CfWaistPt.Y
            End Select

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors the pegged front for the back at negative X. Unlike the front, it has no exception
    ''' handler, so errors propagate to the caller.
    ''' </summary>
    Friend Sub PeggedSlacksBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                          FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, _
                          BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, _
                          FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackBackPantLength(Ss, Inseam)
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, _
                        SsAtKnee, InseamAtKnee)

        ' BMidSideHip is set a quarter unit above the back side hip for use outside this method.
        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + 0.25

        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6
                Call AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select
        Call AddLineBP(BSideWaist, BSideHip)
        FilledRectangleMarking(BSideHip)
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1.0 + udtSetting.HipShape)
        Call AddLineBP(BSideHip, dpP1)
        ' The back grainline is placed BGrain to the left of the side hip, in mirror image to the
        ' front.
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2.0
        DrawGrainline(dpP0, dpP1)

        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        ' The back crotch length is computed the same way as the front: center-back line plus arc
        ' length.
        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        Call AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, _
                              BHem, Ss, Inseam)
        ' In the tapered cuff the back anchors are one unit below hip depth and the crotch point
        ' itself. The straight-leg anchors are placed at knee level.
        If udtStyle.PantsHemline = 5 Then
            Select Case udtStyle.PantLegStyle
                Case 2
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1.0)
                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y
                    RolledCuff(dpP0, Ss, dpP1, Inseam)
                Case 1, 4
                    dpP0.X = BSideHip.X - BGrain - BHem / 2.0 - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = BSideHip.X - BGrain + BHem / 2.0 + udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            End Select
        Else
            DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End If

        'Add the seams
        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)

        ' The label is placed two units inside the body width on the negative-X side, four units
        ' below the waist.
        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = CbWaistPt.Y - 4.0
        gsPieceName = "Back"
        DrawText(dpP0, lyLBack)
        ' A jumpsuit uses the front's ULength offsets and gdBackXOffset for X. Other garments
        ' shift by the front side hip's X with no vertical move.
        Select Case giGarmentType
            Case gtJumpsuit  'Jumpsuit
                Select Case udtStyle.ULength
                    Case 1, 3
                        dpP0.Y = -(CfWaistPt.Y + 3.0)
                    Case 2
                        dpP0.Y = -(CfWaistPt.Y + 7.0)
                    Case Else
                        dpP0.Y = -CfWaistPt.Y
                        ChangeJumpsuitLayers(lyLFront, lyUFront)
                End Select
                dpP0.X = gdBackXOffset
            Case Else
                dpP0.X = FSideHip.X
                dpP0.Y = 0.0
        End Select
        Call SeparatePieces(lyLBack, dpP0)
        ' The X offset is recorded on every path, jumpsuit or not.
        gdSloperXOffset = gdBackXOffset

    End Sub

    ''' <summary>
    ''' Drafts a peg-top front by rotating everything above the knee outward around two knee-level
    ''' pivots. The leg below the knee keeps its original straight lines.
    ''' </summary>
    Friend Sub PegTopPantFront()

        Dim dX As Double = 0.0

        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                              FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, _
                              BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, _
                              FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, _
                             SsAtKnee, InseamAtKnee)

            ' Despite its name, dX holds the knee-level Y coordinate used for every lower-leg
            ' point.
            dX = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            gdFWaistLength = FWaist
            ' The pivots sit half the hem width plus KneeCir on either side of the grainline. For
            ' example, with FSideHip.X = 10, FGrain 2, FHem 8 and KneeCir 0.5, the inseam pivot is
            ' at X 16.5 and the side-seam pivot at X 7.5.
            INPivotPt.X = FSideHip.X + FGrain + FHem / 2.0 + udtSetting.KneeCir
            INPivotPt.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            SsPivotPt.X = FSideHip.X + FGrain - FHem / 2.0 - udtSetting.KneeCir
            SsPivotPt.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

            ' CrotchInt comes from FindInt applied to the center-front segment (dpP0 to dpP1) and
            ' the crotch segment from FCrotchPt to a point 0.25 inside the crotch extension.
            dpP0.X = 0.0
            dpP0.Y = CfWaistPt.Y
            dpP1.X = 0.0
            dpP1.Y = FCrotchPt.Y
            P0.X = FCrotchExt - 0.25
            P0.Y = FCrotchPt.Y
            FindInt(dpP0, dpP1, FCrotchPt, P0, CrotchInt)

            ' FMidHip is re-derived as a midpoint, then raised by a third of the hip depth,
            ' replacing the value from GetPantDimensions.
            LocateMid(dpP1, CrotchInt, FMidHip)
            LocateMid(FCrotchPt, CrotchInt, MidCrotch)
            FMidHip.Y = FMidHip.Y + udtSetting.HipDepth / 3.0
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2.0

            ' One rotation angle, derived from the grainline by INCHtoRAD with 4.0, is used for
            ' every rotated point.
            dAngle = INCHtoRAD(dpP1, dpP0, 4.0)
            LegLength = LINELENGTH(SsPivotPt, FSideWaist)
            ' LegLength serves as a scratch radius. Each LinePt call keeps a point's distance from
            ' its pivot while turning it by the angle.
            LinePt(SsPivotPt, FSideWaist, LegLength, dAngle, FSideWaist)
            dpP0.X = 0.0
            dpP0.Y = CfWaistPt.Y
            LegLength = LINELENGTH(INPivotPt, dpP0)
            ' The center-front side turns by -dAngle around the inseam pivot, opposite to the side
            ' waist. This spreads the top of the piece.
            LinePt(INPivotPt, dpP0, LegLength, -dAngle, P0)
            dpP0.X = P0.X - 0.25
            dpP0.Y = P0.Y + 0.05
            ' The new waist is a shallow arc through a point offset -0.25 in X and +0.05 in Y from
            ' the rotated center front.
            Call AddArcBP(P0, dpP0, FSideWaist)
            LegLength = LINELENGTH(INPivotPt, FMidHip)
            LinePt(INPivotPt, FMidHip, LegLength, -dAngle, FMidHip)
            Call AddLineBP(P0, FMidHip)
            ' The crotch length starts from the rotated center-front segment, and the crotch arc
            ' is added to it below.
            gdFCrotchLength = LINELENGTH(P0, FMidHip)
            dpP0.X = FCrotchExt
            dpP0.Y = FCrotchPt.Y
            LegLength = LINELENGTH(INPivotPt, dpP0)
            ' P0 is overwritten with the rotated crotch-extension point, so the waist point it
            ' held is no longer available.
            LinePt(INPivotPt, dpP0, LegLength, -dAngle, P0)
            P1.X = P0.X - 0.25
            P1.Y = P0.Y + 0.1
            Call AddArcBP(FMidHip, P1, P0)
            gdFCrotchLength = LENGTHOFARC(FMidHip, P1, P0) + gdFCrotchLength
            dpP1.X = FSideHip.X + FGrain + FHem / 2.0 + udtSetting.KneeCir
            dpP1.Y = dX + 0.25
            dpP2.X = FSideHip.X + FGrain + FHem / 2.0 + udtSetting.KneeCir
            dpP2.Y = dX
            ' The inseam curves from the crotch point to the inseam knee pivot through a point a
            ' quarter unit above knee level.
            Call AddArcBP(P0, dpP1, dpP2)

            DrawKneeline(InseamAtKnee, SsAtKnee)
            gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            ' The side seam runs straight from the rotated side waist to the side knee pivot. Both
            ' seams then continue unrotated down to the hem points.
            dpP1.X = FSideHip.X + FGrain - FHem / 2.0 - udtSetting.KneeCir
            dpP1.Y = dX
            Call AddLineBP(FSideWaist, dpP1)
            dpP0.X = FSideHip.X + FGrain - FHem / 2.0 - udtSetting.KneeCir
            dpP0.Y = dX
            Call AddLineBP(dpP0, Ss)
            dpP1.X = FSideHip.X + FGrain + FHem / 2.0 + udtSetting.KneeCir
            dpP1.Y = dX
            Call AddLineBP(Inseam, dpP1)

            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2.0
            DrawGrainline(dpP0, dpP1)

            ' The hem options match the pegged front, except that the straight-leg cuff's second
            ' anchor is the side-seam pivot, which subtracts KneeCir.
            If udtStyle.PantsHemline = 5 Then
                Select Case udtStyle.PantLegStyle
                    Case 2
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1.0 + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - 0.75
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        RolledCuff(dpP0, Ss, dpP1, Inseam)
                    Case 1, 4
                        dpP0.X = FSideHip.X + FGrain + FHem / 2.0 + udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = FSideHip.X + FGrain - FHem / 2.0 - udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select
            Else
                DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If

            'Add the seams
            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

            'Add the text
            dpP0.X = FSideHip.X / 2.0
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1.0)
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyLFront)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try

    End Sub

End Module
