' Draws the lower front and lower back pant pattern pieces for two slacks styles, a chevron cut
' and a side-panel cut, on the active CAD document. Each sub fills the shared pant points through
' GetPantDimensions, gets the hem and knee points, then draws in a fixed order: waistline, side
' seam, hip marking and alteration line, grainline, crotch curve, side seam and inseam, and
' hemline. It finishes with seam allowances, labels and SeparatePieces offsets. The subs share
' module-level points such as CfWaistPt, FSideHip and Ss, reuse the scratch points dpP0 and dpP1,
' and write measured lengths into globals such as gdFWaistLength and gdBCrotchLength. The two
' front subs catch exceptions and pass them to GeneralError, while the two back subs let
' exceptions reach their caller.
Partial Module modKnitPantStyles

    Friend Sub ChevronSlacksFront()

        Try

            ' Layer and color are set before anything is drawn, because the Add calls below take
            ' no layer argument and rely on this active state.
            Call gActiveCAD.SetLayer(-1, lyLFront)
            Call gActiveCAD.SetColor(-1, colLFront)

            ' Every sub in this module starts with this call, so each one works from the values it
            ' returns rather than from points moved by an earlier sub.
            Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

            ' Ss and Inseam are the side-seam and inseam hem points; the knee-line call and the
            ' seam and hem routines below all take them.
            Call SlackFrontPantLength(Ss, Inseam)

            Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' FSideHip moved 0.25 upward gives the middle point of the three-point side-seam arc.
            ' For example, a hip point of (10, -8) gives (10, -7.75).
            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25#

            ' Overrides the Y that GetFrontKneeLine returned and keeps its X. The knee is
            ' KneeDepth below the side waist, raised by SsDrop: a waist Y of 0, KneeDepth 22 and
            ' SsDrop 0.5 give -21.5.
            SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

            '   DRAW FRONT WAISTLINE
            Select Case udtStyle.LWaist
                ' Odd styles 1, 3, 5 and 7 use the casing routine and even styles 2, 4 and 6 draw
                ' the waist here. Any other value draws no front waist and leaves gdFWaistLength
                ' unchanged.
                Case 1, 3, 5, 7
                    Call DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4, 6
                    ' For a seated figure with a centre-front drop, the waist is two arcs that
                    ' meet at the waist midpoint dpP0. Each arc also uses a point 0.25 beside one
                    ' end, and gdFWaistLength is the sum of both arc lengths.
                    If udtMeas.SeatedFigure And udtSetting.CfDrop > 0 Then
                        Call LocateMid(CfWaistPt, FSideWaist, dpP0)
                        dpP1.X = FSideWaist.X + 0.25
                        dpP1.Y = FSideWaist.Y
                        Call AddArcBP(FSideWaist, dpP1, dpP0)
                        gdFWaistLength = LENGTHOFARC(FSideWaist, dpP1, dpP0)
                        dpP1.X = CfWaistPt.X - 0.25
                        dpP1.Y = CfWaistPt.Y
                        Call AddArcBP(CfWaistPt, dpP1, dpP0)
                        gdFWaistLength = gdFWaistLength + LENGTHOFARC(CfWaistPt, dpP1, dpP0)
                    Else
                        ' Without the seated drop the waist is a straight line, so the stored
                        ' length is the chord between the two waist points.
                        Call AddLineBP(CfWaistPt, FSideWaist)
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
            End Select

            '   FRONT SIDE SEAM
            Select Case udtStyle.WaistFit
                ' Only WaistFit 3 gives a straight side seam, and closure 15 replaces that line
                ' with DrawMarkings. Every other fit uses the arc through FMidSideHip.
                Case 3
                    If udtStyle.LClosure = 15 Then
                        Call DrawMarkings(FSideWaist, FSideHip)
                    Else
                        Call AddLineBP(FSideWaist, FSideHip)
                    End If

                Case Else
                    Call AddArcBP(FSideWaist, FMidSideHip, FSideHip)
            End Select
            ' This check is separate from WaistFit, so closure 15 with a curved side seam gets
            ' both the arc and the button closure.
            If udtStyle.LClosure = 15 Then
                Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If
            Call FilledRectangleMarking(FSideHip)

            ' The hip alteration line drops straight down by 1 plus HipShape. A HipShape of 0.5
            ' gives a 1.5 drop.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            Call AddLineBP(FSideHip, dpP1)

            ' The grainline sits FGrain to the right of the side hip and runs from hip level down
            ' to 2 above the knee Y set earlier.
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = SsAtKnee.Y + 2.0#
            Call DrawGrainline(dpP0, dpP1)

            ' The crotch curve length is kept in LegLength and added to the straight centre-front
            ' segment to give gdFCrotchLength.
            Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            ' Jumpsuits get the front closures instead of the centre-front line, but
            ' gdFCrotchLength still counts the CfWaistPt to FMidHip distance.
            If giGarmentType = gtJumpsuit Then
                Call DrawJumpsuitFrontClosures()
            Else
                Call AddLineBP(CfWaistPt, FMidHip)
            End If
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            ' A seated figure gets both the crotch tuck and the front hip dart, with the tuck
            ' drawn first.
            If udtMeas.SeatedFigure Then
                Call DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If

            If udtMeas.SeatedFigure Then
                Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            End If

            ' This is the chevron-specific side seam and inseam routine, fed with the hem points
            ' from SlackFrontPantLength.
            Call DrawChevronPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)

            ' A hemline is drawn here only for leg styles 1, 2 and 5; the other leg styles get
            ' none from this sub.
            Select Case udtStyle.PantLegStyle
                Case 1, 2, 5
                    Call DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End Select

            ' For jumpsuits the offsets depend on ULength. Styles 1 and 3 move the front by
            ' -(CfWaistPt.Y + 3) and the lower-section layer 6 further. For example, CfWaistPt.Y =
            ' 2 gives -5 and -11.
            Select Case giGarmentType
                Case gtJumpsuit
                    Select Case udtStyle.ULength
                        Case 1, 3
                            ' In the ULength 1, 3 and 2 branches, seams are added on both layers
                            ' before the pieces are moved.
                            If udtSetting.SeamAll > 0 Then
                                Call AddSeams(lyLFront, colLFront, True)
                            End If
                            If udtSetting.SeamAll > 0 Then
                                Call AddSeams(lyLSFront, colLSFront, True)
                            End If
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 3)
                            Call SeparatePieces(lyLFront, dpP0)
                            dpP0.X = 0
                            dpP0.Y = dpP0.Y - 6
                            Call SeparatePieces(lyLSFront, dpP0)

                        Case 2
                            If udtSetting.SeamAll > 0 Then
                                Call AddSeams(lyLFront, colLFront, True)
                            End If
                            If udtSetting.SeamAll > 0 Then
                                Call AddSeams(lyLSFront, colLSFront, True)
                            End If
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 7)
                            Call SeparatePieces(lyLFront, dpP0)
                            dpP0.X = 0
                            dpP0.Y = dpP0.Y - 6
                            Call SeparatePieces(lyLSFront, dpP0)

                        ' In this branch the pieces are moved first, then ChangeJumpsuitLayers
                        ' runs and the seams go on lyUFront instead of lyLFront. Only this branch
                        ' sets gdSloperYOffset.
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y)
                            Call SeparatePieces(lyLFront, dpP0)
                            dpP0.X = 0
                            dpP0.Y = dpP0.Y - 6
                            Call SeparatePieces(lyLSFront, dpP0)
                            Call ChangeJumpsuitLayers(lyLFront, lyUFront)
                            gdSloperYOffset = CfWaistPt.Y
                            If udtSetting.SeamAll > 0 Then
                                Call AddSeams(lyUFront, colUFront, True)
                            End If
                            If udtSetting.SeamAll > 0 Then
                                Call AddSeams(lyLSFront, colLSFront, True)
                            End If
                    End Select

                ' The front label sits at half the side-hip X and LFDartLength + 1 below the
                ' waist. gsPieceName is set just before each text call so each label gets its own
                ' name.
                Case Else
                    dpP0.X = FSideHip.X / 2
                    dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
                    gsPieceName = "Front"
                    Call DrawStyleText(dpP0, lyLFront)

                    dpP0.X = FSideHip.X / 2
                    ' The lower-section label is placed 6 below the knee Y.
                    dpP0.Y = SsAtKnee.Y - 6
                    gsPieceName = "Lower Front"
                    Call DrawText(dpP0, lyLSFront)

                    If udtSetting.SeamAll > 0 Then
                        Call AddSeams(lyLFront, colLFront, True)
                    End If
                    If udtSetting.SeamAll > 0 Then
                        Call AddSeams(lyLSFront, colLSFront, True)
                    End If
                    ' Outside jumpsuits, only the lower-section layer is moved, 6 straight down;
                    ' the main front stays where it was drawn.
                    dpP0.X = 0
                    dpP0.Y = -6
                    Call SeparatePieces(lyLSFront, dpP0)
            End Select


        Catch ex As Exception
            ' The method name is passed with the exception so GeneralError can report where the
            ' failure happened.
            Dim sMethod As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors ChevronSlacksFront on the back layers but has no Try block. Even waist styles are
    ''' always a straight line, WildCut forces a straight side seam, the grainline is offset to the
    ''' left, and no crotch tuck is drawn.
    ''' </summary>
    Friend Sub ChevronSlacksBack()

        Call gActiveCAD.SetLayer(-1, lyLBack)
        Call gActiveCAD.SetColor(-1, colLBack)

        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        Call SlackBackPantLength(Ss, Inseam)

        Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + 0.25#

        ' Same knee-height rule as the front, measured from the back side waist.
        SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        '   DRAW BACK WAISTLINE
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                Call DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6
                Call AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select


        '   BACK SIDE SEAM
        If udtStyle.WildCut Then
            If udtStyle.LClosure = 15 Then
                Call DrawMarkings(BSideWaist, BSideHip)
            Else
                Call AddLineBP(BSideWaist, BSideHip)
            End If
        Else
            Select Case udtStyle.WaistFit
                Case 3
                    If udtStyle.LClosure = 15 Then
                        Call DrawMarkings(BSideWaist, BSideHip)
                    Else
                        Call AddLineBP(BSideWaist, BSideHip)
                    End If

                Case Else
                    Call AddArcBP(BSideWaist, BMidSideHip, BSideHip)
            End Select
        End If
        If udtStyle.LClosure = 15 Then
            Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If
        Call FilledRectangleMarking(BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        Call AddLineBP(BSideHip, dpP1)


        ' DRAW GRAINLINE
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y

        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = SsAtKnee.Y + 2.0#
        Call DrawGrainline(dpP0, dpP1)

        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)


        '   BACK WAISTLINE
        If Int(giGarmentType) = 5 Then
            If Int(udtStyle.ULength) <> 0 Then
                Call AddLineBP(BMidHip, CbWaistPt)
            End If
        Else
            Call AddLineBP(BMidHip, CbWaistPt)
        End If
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength


        '   BACK HIP DART
        If udtMeas.SeatedFigure Then
            ' Seated figures get a back hip dart; the front uses 108 where this call passes 112.
            Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
        End If


        Call DrawChevronPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)

        Select Case udtStyle.PantLegStyle
            Case 1, 2, 5
                Call DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End Select

        ' The jumpsuit offsets follow the same ULength cases as the front, but use gdBackXOffset
        ' for X. Unlike the front, this branch never sets gdSloperYOffset.
        Select Case giGarmentType
            Case gtJumpsuit
                Select Case udtStyle.ULength
                    Case 1, 3
                        If udtSetting.SeamAll > 0 Then Call AddSeams(lyLBack, colLBack, True)
                        If udtSetting.SeamAll > 0 Then Call AddSeams(lyLSBack, colLSBack, True)
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -(CfWaistPt.Y + 3)
                        Call SeparatePieces(lyLBack, dpP0)
                        dpP0.Y = dpP0.Y - 6
                        Call SeparatePieces(lyLSBack, dpP0)

                    Case 2
                        If udtSetting.SeamAll > 0 Then Call AddSeams(lyLBack, colLBack, True)
                        If udtSetting.SeamAll > 0 Then Call AddSeams(lyLSBack, colLSBack, True)
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -(CfWaistPt.Y + 7)
                        Call SeparatePieces(lyLBack, dpP0)
                        dpP0.Y = dpP0.Y - 6
                        Call SeparatePieces(lyLSBack, dpP0)

                    Case Else
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -(CfWaistPt.Y)
                        Call SeparatePieces(lyLBack, dpP0)
                        dpP0.Y = dpP0.Y - 6
                        Call SeparatePieces(lyLSBack, dpP0)
                        Call ChangeJumpsuitLayers(lyLBack, lyUBack)
                        If udtSetting.SeamAll > 0 Then
                            Call AddSeams(lyUBack, colUBack, True)
                        End If
                        If udtSetting.SeamAll > 0 Then
                            Call AddSeams(lyLSBack, colLSBack, True)
                        End If
                End Select
            Case Else

                ' Back labels sit at X = -(gdBodyWidth - 2). A body width of 10 places them at -8.
                dpP0.X = -(gdBodyWidth - 2)
                dpP0.Y = CbWaistPt.Y - 4
                gsPieceName = "Back"
                Call DrawText(dpP0, lyLBack)

                dpP0.X = -(gdBodyWidth - 2)
                dpP0.Y = SsAtKnee.Y - 6
                gsPieceName = "Lower Back"
                Call DrawText(dpP0, lyLSBack)

                If udtSetting.SeamAll > 0 Then Call AddSeams(lyLBack, colLBack, True)
                If udtSetting.SeamAll > 0 Then Call AddSeams(lyLSBack, colLSBack, True)
                ' Outside jumpsuits, both back layers are moved right by FSideHip.X, and the lower
                ' section also moves 6 down.
                dpP0.X = FSideHip.X
                dpP0.Y = 0
                Call SeparatePieces(lyLBack, dpP0)
                dpP0.Y = dpP0.Y - 6
                Call SeparatePieces(lyLSBack, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' Draws a slacks front with a side panel taken out and measures the remaining side seam into
    ''' dFSideseamLength. It then hands the shifted side hip to SlacksSidePanel. The layer is set
    ''' only after the point adjustments, and those adjustments do not draw anything.
    ''' </summary>
    Friend Sub SidePanelSlacksFront()

        Try
            Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

            Call SlackFrontPantLength(Ss, Inseam)

            '   Get Adjusted Knee Markings
            Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' The side points move right by half the panel width while FGrain shrinks by the same
            ' amount, so the grainline X, FSideHip.X + FGrain, does not change. For example, 10 +
            ' 5 with a panel of 2 becomes 11 + 4.
            FSideWaist.X = FSideWaist.X + udtSetting.PantPanelWidth / 2
            FSideHip.X = FSideHip.X + udtSetting.PantPanelWidth / 2
            Ss.X = Ss.X + udtSetting.PantPanelWidth / 2
            FGrain = FGrain - udtSetting.PantPanelWidth / 2
            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25

            ' Both knee points are recomputed around the grain X at half the hem plus KneeCir on
            ' each side, and the side-seam knee moves a further half panel right. With a grain X
            ' of 15, FHem 8, KneeCir 0.5 and a panel of 2, this gives 11.5 and 19.5.
            SsAtKnee.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir + udtSetting.PantPanelWidth / 2
            SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

            InseamAtKnee.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
            InseamAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

            '   DRAW FRONT WAISTLINE
            Call gActiveCAD.SetLayer(-1, lyLFront)
            Call gActiveCAD.SetColor(-1, colLFront)
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    Call DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4, 6
                    Call AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' dFSideseamLength starts as the waist-to-hip side seam length, using the same
            ' line-or-arc choice as the drawing, and is extended further down.
            Select Case udtStyle.WaistFit
                Case 3
                    Call AddLineBP(FSideWaist, FSideHip)
                    dFSideseamLength = LINELENGTH(FSideWaist, FSideHip)
                Case Else
                    Call AddArcBP(FSideWaist, FMidSideHip, FSideHip)
                    dFSideseamLength = LENGTHOFARC(FSideWaist, FMidSideHip, FSideHip)
            End Select

            Call FilledRectangleMarking(FSideHip)

            '   Draws Hip Alteration line
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            Call AddLineBP(FSideHip, dpP1)

            '   Draw Knee Line if available
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                Call DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            ' DRAW GRAINLINE
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + FGrain
            ' Unlike the chevron front, this grainline runs down to 2 above the hem point Ss
            ' instead of the knee.
            dpP1.Y = Ss.Y + 2.0#
            Call DrawGrainline(dpP0, dpP1)

            Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            Select Case giGarmentType
                Case gtJumpsuit
                    Call DrawJumpsuitFrontClosures()
                Case Else
                    Call AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            ' The shifted Ss and reduced FGrain are passed here, so the seam and inseam follow the
            ' narrowed front.
            Call DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)

            '   Calculate Seamlin for Panel pattern front
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            dFSideseamLength = dFSideseamLength + LINELENGTH(FSideHip, dpP1)

            ' Leg styles 2 and 4 measure straight from the alteration end to the hem. Styles 1, 3
            ' and 5 measure through the knee point, adding alteration end to knee and knee to hem.
            ' Other styles add nothing.
            Select Case udtStyle.PantLegStyle
                Case 2, 4
                    dFSideseamLength = dFSideseamLength + LINELENGTH(dpP1, Ss)
                Case 1, 3, 5
                    dFSideseamLength = dFSideseamLength + LINELENGTH(dpP1, SsAtKnee)
                    dFSideseamLength = dFSideseamLength + LINELENGTH(Ss, SsAtKnee)
            End Select

            ' Hemline style 5 draws a rolled cuff instead of the normal hemline. Only leg styles
            ' 1, 2 and 4 are handled, so other leg styles with hemline 5 get no hem.
            If udtStyle.PantsHemline = 5 Then
                Select Case udtStyle.PantLegStyle
                    Case 2
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - 0.75
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        Call RolledCuff(dpP0, Ss, dpP1, Inseam)
                    Case 1, 4
                        ' These points use the same knee formula as above, but the side-seam point
                        ' leaves out the extra half-panel shift that SsAtKnee has.
                        dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        Call StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select
            Else
                Call DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If
            ' Only lyLFront gets seams here, before the label and any separation.
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyLFront, colLFront, True)

            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyLFront)

            ' Only jumpsuits are moved. Every jumpsuit case records gdSloperYOffset, unlike the
            ' chevron front.
            Select Case giGarmentType
                Case gtJumpsuit
                    Select Case udtStyle.ULength
                        Case 1, 3
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 3)
                        Case 2
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 7)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y)
                    End Select
                    Call SeparatePieces(lyLFront, dpP0)
                    gdSloperYOffset = CfWaistPt.Y
            End Select

            ' Runs last, once dFSideseamLength holds the full waist-to-hem side seam length and
            ' FSideHip still carries the half-panel shift.
            Call SlacksSidePanel(FSideHip)

        Catch ex As Exception
            Dim sMethod As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors SidePanelSlacksFront for the back, without a Try block, with no side-seam length
    ''' total and no panel call. The side points move left, and BGrain shrinks so BSideHip.X -
    ''' BGrain stays the same.
    ''' </summary>
    Friend Sub SidePanelSlacksBack()

        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        Call SlackBackPantLength(Ss, Inseam)

        Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        BSideWaist.X = BSideWaist.X - udtSetting.PantPanelWidth / 2
        BSideHip.X = BSideHip.X - udtSetting.PantPanelWidth / 2
        Ss.X = Ss.X - udtSetting.PantPanelWidth / 2
        BGrain = BGrain - udtSetting.PantPanelWidth / 2
        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + 0.25

        ' Knee points are centred on the back grain X, with the inseam on the left and the side
        ' seam on the right. The side-seam point is pulled back by half a panel.
        InseamAtKnee.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
        InseamAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        SsAtKnee.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir - udtSetting.PantPanelWidth / 2
        SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        '   DRAW BACK WAISTLINE
        Call gActiveCAD.SetLayer(-1, lyLBack)
        Call gActiveCAD.SetColor(-1, colLBack)
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                Call DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6
                Call AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        If udtStyle.WildCut Then
            If udtStyle.LClosure = 15 Then
                Call DrawMarkings(BSideWaist, BSideHip)
            Else
                Call AddLineBP(BSideWaist, BSideHip)
            End If
        Else
            Select Case udtStyle.WaistFit
                Case 3
                    If udtStyle.LClosure = 15 Then
                        Call DrawMarkings(BSideWaist, BSideHip)
                    Else
                        Call AddLineBP(BSideWaist, BSideHip)
                    End If

                Case Else
                    Call AddArcBP(BSideWaist, BMidSideHip, BSideHip)
            End Select
        End If
        Call FilledRectangleMarking(BSideHip)

        '   Draws Hip Alteration line
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        Call AddLineBP(BSideHip, dpP1)

        ' DRAW GRAINLINE
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y

        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2.0#
        Call DrawGrainline(dpP0, dpP1)
        ' Same knee-line rule as the front, checked after the grainline is drawn; gdBKneeWidth is
        ' set only when the line is drawn.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            Call DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        Call AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        Call DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)

        ' For the back rolled cuff, style 2 starts HipDepth + 1 below the side waist and uses the
        ' crotch point directly.
        If udtStyle.PantsHemline = 5 Then
            Select Case udtStyle.PantLegStyle
                Case 2
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1)
                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y

                    Call RolledCuff(dpP0, Ss, dpP1, Inseam)
                Case 1, 4
                    dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                    Call StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            End Select
        Else
            Call DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End If
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyLBack, colLBack, True)

        ' Back label placement matches ChevronSlacksBack.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        Call DrawText(dpP0, lyLBack)

        ' Outside jumpsuits, the back moves right by FSideHip.X as returned by this sub's
        ' GetPantDimensions call. Only the back side points were shifted here, not FSideHip.
        Select Case giGarmentType
            Case gtJumpsuit
                Select Case udtStyle.ULength
                    Case 1, 3
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -(CfWaistPt.Y + 3)
                    Case 2
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -(CfWaistPt.Y + 7)
                    Case Else
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -(CfWaistPt.Y)
                End Select
            Case Else
                dpP0.X = FSideHip.X
                dpP0.Y = 0
        End Select
        Call SeparatePieces(lyLBack, dpP0)

    End Sub


End Module
