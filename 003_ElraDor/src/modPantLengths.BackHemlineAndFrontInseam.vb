' Draws the back hemline and the front side seam and inseam of a pant pattern, choosing the
' geometry from the leg style, the hemline style, the style text and the garment type.
' DrawPantsBackHemline works out a hem start inset and the shared HemAllowance, draws a straight,
' arced, cuffed or stirrup hemline, and stores gdBHemline and gdRuffleLength. gdRuffleLength adds
' the gdFHemline value held at that moment, so it reflects whatever front hemline length is stored
' when the back is drawn. DrawPantsFrontSSInseam draws the side seam from 1 + HipShape below the
' hip point down to the hem, then the crotch curve and the inseam, with gusset, godet and pleat
' markings. For leg styles 3 and 5 it swings Ss and Inseam outward by half the flare, and because
' both are ByRef the caller gets the moved hem points. Both subs reuse the module-level scratch
' points dpP0, dpP1, dpP2, P0, P1 and P2, so their values hold only until the next assignment.
Partial Module modPantLengths
    '--------------------------------------------------------------------------------------------------------------------


    '-----------------------------------------------------------------------------------------
    '   Draws the back hemline with its hem allowance and sets the back hemline length
    '-----------------------------------------------------------------------------------------
    Friend Sub DrawPantsBackHemline(ByVal Ss As Point2d, ByVal Inseam As Point2d, ByVal BSideHip As Point2d, ByVal BSideWaist As Point2d)
        Dim dHemStart As Double
        Dim BSideHemStart As Point2d

        ' dHemStart is how far from Ss the hem-allowance lines begin. Side Placket clears the
        ' placket: with ButtonWidth 0.5 and SeamAll 0.5 it is 0.5 + 0.375 + 1 = 1.875. Every other
        ' style starts one seam allowance in.
        dHemStart = 0

        Select Case udtStyleText.LStyle
            Case "Side Placket"
                dHemStart = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll * 2
            Case Else
                dHemStart = udtSetting.SeamAll
        End Select


        ' Any positive hemline style turns the hem with just a seam allowance. Style 0, or a
        ' negative value, uses the full HemWidth. HemAllowance is not declared here, so the value
        ' stays set for later code that reads it.
        If udtStyle.PantsHemline > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If

        ' These panel styles bypass the seated-figure curve and go straight to the main panel
        ' drawing.
        Select Case udtStyleText.LStyle
            Case "Side Panel", "Panel", "Sailor"
                GoTo NextPart
        End Select

        ' A seated figure, unless the garment is a jumpsuit, gets a curved hem whose control point
        ' sits CbExtension off the Ss–Inseam midpoint in Y. A zero extension is raised to 1 in the
        ' shared settings, so later readers also see 1.
        If udtMeas.SeatedFigure And Not (giGarmentType = gtJumpsuit) Then
            If udtSetting.CbExtension = 0 Then udtSetting.CbExtension = 1
            LocateMid(Ss, Inseam, P0)
            P0.Y = P0.Y + udtSetting.CbExtension
            AddArcBP(Ss, P0, Inseam)
            ' The seated branch sets gdBHemline and gdRuffleLength, then returns before the
            ' straight hemline is drawn.
            gdBHemline = LINELENGTH(Ss, Inseam)
            gdRuffleLength = gdFHemline + gdBHemline
            Exit Sub
        End If

NextPart:


        'Main Panels
        'Back: From crotch depth, Sin down back panel, leaving seam allowance.
        BSideHemStart.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
        ' BSideHemStart is used only by hemline style 9 with leg style 1 below. Its depth matches
        ' the front SsDepth: waist Y minus KneeDepth plus SsDrop.
        BSideHemStart.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        ' Boyfriend styles that have a seam allowance draw their own hem box and leave early. With
        ' SeamAll at 0 they fall through to the general leg-style drawing.
        If udtStyleText.LStyle = "Boyfriend" Or udtStyleText.LStyle = "No Ss Boyfriend" Then
            If udtSetting.SeamAll > 0 Then
                Select Case udtStyle.PantsHemline
                    ' Hemline styles 2–4 and 6–8 take only the raw hem edge, with no allowance
                    ' box.
                    Case 2 To 4, 6 To 8
                        AddLineBP(Ss, Inseam)
                    Case Else
                        ' The side-seam edge of the allowance box is left off for No Ss Boyfriend.
                        If Not udtStyleText.LStyle = "No Ss Boyfriend" And Not udtStyleText.LStyle = "Side Placket" Then
                            dpP0.X = Ss.X + dHemStart
                            dpP0.Y = Ss.Y - HemAllowance
                            dpP1.X = Ss.X + dHemStart
                            dpP1.Y = Ss.Y
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                        ' The inseam edge sits one seam allowance inside Inseam and rises
                        ' HemAllowance.
                        dpP0.X = Inseam.X - udtSetting.SeamAll
                        dpP0.Y = Inseam.Y - HemAllowance
                        dpP1.X = Inseam.X - udtSetting.SeamAll
                        dpP1.Y = Inseam.Y
                        DrawHemlineSeam(dpP0, dpP1)

                        ' The top edge joins the upper ends of both edges, each taken from its own
                        ' corner's Y, so it follows any slope of the hem.
                        dpP0.X = Ss.X + dHemStart
                        dpP0.Y = Ss.Y - HemAllowance
                        dpP1.X = Inseam.X - udtSetting.SeamAll
                        dpP1.Y = Inseam.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)

                End Select
                ' The stored length is always the straight Ss–Inseam distance, whatever shape was
                ' drawn.
                gdBHemline = LINELENGTH(Ss, Inseam)
                gdRuffleLength = gdFHemline + gdBHemline
                Exit Sub
            End If
        End If

        ' Leg styles 1, 2 and 5 draw a plain hemline here only for hemline style 0; their other
        ' details come from the second Select below. Leg styles outside 1–5 leave gdBHemline
        ' unchanged, so the ruffle total uses its earlier value.
        Select Case udtStyle.PantLegStyle
            Case 1, 2, 5
                Select Case udtStyle.PantsHemline
                    Case 0
                        DrawHemline(Ss, Inseam)
                End Select
                gdBHemline = LINELENGTH(Ss, Inseam)
            Case 3
                ' This leg style draws the back hemline as an arc; its length is taken between
                ' the end points, as for the other leg styles.
                dpP1.X = Inseam.X + 1
                dpP1.Y = Inseam.Y - 0.25
                AddArcBP(Ss, dpP1, Inseam)
                gdBHemline = LINELENGTH(Ss, Inseam)
            ' Leg style 4 with hemline 10 builds a cuff. Two verticals and a top line enclose a
            ' box two cuff widths high, and a seam line marks the fold at one cuff width. With
            ' PantCuffWidth 1.5 the box is 3 high and the fold sits at 1.5.
            Case 4
                Select Case udtStyle.PantsHemline
                    Case 10
                        DrawMarkings(Ss, Inseam)
                        dpP0.X = Ss.X
                        dpP0.Y = Ss.Y
                        dpP1.X = Ss.X
                        dpP1.Y = Ss.Y - udtSetting.PantCuffWidth * 2 'Extension for detail
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = Inseam.X
                        dpP0.Y = Inseam.Y
                        dpP1.X = Inseam.X
                        dpP1.Y = Inseam.Y - udtSetting.PantCuffWidth * 2
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = Ss.X
                        dpP0.Y = Ss.Y - udtSetting.PantCuffWidth * 2
                        dpP1.X = Inseam.X
                        dpP1.Y = Inseam.Y - udtSetting.PantCuffWidth * 2
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = Ss.X
                        dpP0.Y = Ss.Y - udtSetting.PantCuffWidth
                        dpP1.X = Inseam.X
                        dpP1.Y = Inseam.Y - udtSetting.PantCuffWidth
                        DrawHemlineSeam(dpP0, dpP1)
                    ' Hemline 9 curves the hem. P1 lies FrontHemDepth along from Ss toward a point
                    ' 1 + HipShape below the back side hip, and the arc bends through a control
                    ' 0.25 past Inseam in X.
                    Case 9
                        dpP0.X = BSideHip.X
                        dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                        Locate(Ss, dpP0, udtSetting.FrontHemDepth, P1)
                        P2.X = Inseam.X + 0.25
                        P2.Y = Inseam.Y
                        AddArcBP(P1, P2, Inseam)
                    Case 2 To 4, 6 To 8
                        AddLineBP(Ss, Inseam)
                    Case Else
                        DrawHemline(Ss, Inseam)
                        ' With a seam allowance, the top of the allowance box is level at Inseam.Y
                        ' - HemAllowance and starts dHemStart in from Ss. The side edge uses
                        ' SeamAll as its inset.
                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = Inseam.X - udtSetting.SeamAll
                            dpP0.Y = Inseam.Y - HemAllowance
                            dpP1.X = Ss.X + dHemStart
                            dpP1.Y = Inseam.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                            ' The side-seam edge is skipped for Side Placket and the inseam edge
                            ' for No Inseam.
                            If Not udtStyleText.LStyle = "Side Placket" Then
                                dpP0.X = Ss.X + udtSetting.SeamAll
                                dpP0.Y = Ss.Y
                                dpP1.X = Ss.X + udtSetting.SeamAll
                                dpP1.Y = Ss.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                            If Not udtStyleText.LStyle = "No Inseam" Then
                                dpP0.X = Inseam.X - udtSetting.SeamAll
                                dpP0.Y = Inseam.Y
                                dpP1.X = Inseam.X - udtSetting.SeamAll
                                dpP1.Y = Inseam.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                End Select
                gdBHemline = LINELENGTH(Ss, Inseam)
        End Select

        'Ruf Length
        gdRuffleLength = gdFHemline + gdBHemline

        ' This second pass adds hem details chosen by hemline style alone. For hemline 9, leg
        ' style 1 aims the curve at the knee-depth side point BSideHemStart instead of the
        ' hip-based point.
        Select Case udtStyle.PantsHemline
            Case 9
                Select Case udtStyle.PantLegStyle
                    Case 1
                        Locate(Ss, BSideHemStart, udtSetting.FrontHemDepth, P1)
                    Case Else
                        dpP0.X = BSideHip.X
                        dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                        Locate(Ss, dpP0, udtSetting.FrontHemDepth, P1)
                End Select

                P2.X = Inseam.X + 0.25
                P2.Y = Inseam.Y
                AddArcBP(P1, P2, Inseam)
            Case 1
                ' The two stirrup anchors lie at knee depth, one at grain minus half the hem minus
                ' KneeCir, the other at grain plus half the hem plus KneeCir.
                dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                StirrupsBack(Ss, Inseam, dpP0, dpP1)
            Case 2 To 4, 6 To 8
                AddLineBP(Ss, Inseam)
            ' Only leg styles 1, 2 and 5 get the separate back hem allowance, and only when there
            ' is a seam allowance and the garment is not a sloper.
            Case Else
                Select Case udtStyle.PantLegStyle
                    Case 1, 2, 5
                        If udtSetting.SeamAll > 0 And Not (giGarmentType = gtSloper) Then DrawPantBackHemAllowance(Ss, Inseam, BSideHip)
                End Select
        End Select
    End Sub

    '-----------------------------------------------------------------------------------------
    '   Draws the front side seam and the inseam down to the hem
    '-----------------------------------------------------------------------------------------
    Friend Sub DrawPantsFrontSSInseam(ByVal FSideHip As Point2d, ByVal FSideWaist As Point2d, ByVal FCrotchExt As Double, ByVal FCrotchPt As Point2d, ByVal FGrain As Double, ByVal FHem As Double, ByRef Ss As Point2d, ByRef Inseam As Point2d)
        ' FGrain is ByVal, so the shift applied for leg style 1 stays local. Ss and Inseam are
        ' ByRef, and leg styles 3 and 5 rotate them by half the flare before drawing to them.
        Dim SsDepth As Double
        Dim FSideHemStart, FInseamHemStart As Point2d

        SsDepth = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop       ' get the total depth to the hem + some ease for comfort...

        'Main Panels
        Select Case udtStyleText.LStyle
            Case "Side Panel"
                ' Side Panel moves the side hem start inward by half the panel width instead of
                ' applying PantHemMove.
                FSideHemStart.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir + udtSetting.PantPanelWidth / 2
            Case Else
                FSideHemStart.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir - udtSetting.PantHemMove
        End Select
        FSideHemStart.Y = SsDepth
        ' Knee-level inseam point. With FSideHip.X 0, FGrain 5, FHem 8, KneeCir 0.5 and no hem
        ' move, the side start is 0.5 and the inseam start is 9.5, a knee span of 9.
        FInseamHemStart.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir - udtSetting.PantHemMove
        FInseamHemStart.Y = SsDepth

        ' Knee shaping applies only when the finished length reaches past KneeDepth -
        ' gdCrotchDepth. Shorter legs take the Else branch: a straight side seam and a single
        ' crotch-to-hem arc.
        If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
            Select Case udtStyle.PantLegStyle
                Case 2
                    ' The side seam starts 1 + HipShape below the hip point; the godet mark below
                    ' takes this point even where no side seam is drawn.
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    Select Case giGarmentType
                        Case gtPants
                            ' For pants in the No Sideseam style no side line is drawn.
                            If udtStyleText.LStyle = "No Sideseam" Then
                            Else
                                AddLineBP(dpP0, Ss)
                            End If
                        Case Else
                            AddLineBP(dpP0, Ss)
                    End Select
                    ' Godet hemline: a filled mark sits GodetHeight along from the hem corner
                    ' toward the top of the side seam.
                    If udtStyle.PantsHemline = 3 Then
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If
                    ' Leg styles 2 and 4 take a short crotch curve whose X values come from
                    ' FCrotchExt alone. With FCrotchExt 2 and crotch Y 0, the control point is
                    ' (1.5, -1) and the end is (1.25, -2). A straight inseam then runs to the hem.
                    dpP1.X = FCrotchExt - 0.5
                    dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
                    dpP2.X = FCrotchExt - 0.75
                    dpP2.Y = FCrotchPt.Y - FCrotchExt
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    ' Gusset marks: a filled circle half the gusset length along the curve and an
                    ' open circle at the crotch point.
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If
                    dpP0.X = FCrotchExt - 0.75
                    dpP0.Y = FCrotchPt.Y - FCrotchExt
                    AddLineBP(dpP0, Inseam)
                    If udtStyle.PantsHemline = 3 Then
                        Locate(Inseam, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If

                Case 1
                    ' The knee points were computed above, so this shift moves only the inseam
                    ' arc's control point further down.
                    FGrain = FGrain - udtSetting.PantHemMove    'Shift hem under groin

                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    ' The side seam breaks at the knee: hip to knee, then knee to hem.
                    AddLineBP(dpP0, FSideHemStart)

                    AddLineBP(FSideHemStart, Ss)
                    If udtStyle.PantsHemline = 3 Then
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If


                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    ' A control point 0.25 past knee depth gives the crotch-to-knee inseam a
                    ' slight curve before its straight run to the hem.
                    dpP1.Y = SsDepth + 0.25
                    AddArcBP(FCrotchPt, dpP1, FInseamHemStart)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, FInseamHemStart, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    AddLineBP(FInseamHemStart, Inseam)
                    If udtStyle.PantsHemline = 3 Then
                        Locate(Inseam, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If

                Case 3
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    AddLineBP(dpP0, FSideHemStart)

                    ' Flare: half of PantFlare is turned into an angle, and LinePt swings Ss about
                    ' the knee point keeping the leg length. The inseam below is turned the
                    ' opposite way, so the two hem points spread apart.
                    dAngle = INCHtoRAD(Ss, FSideHemStart, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Ss, FSideHemStart)
                    LinePt(FSideHemStart, Ss, LegLength, -dAngle, Ss)
                    AddLineBP(FSideHemStart, Ss)

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = SsDepth + 0.25
                    AddArcBP(FCrotchPt, dpP1, FInseamHemStart)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, FInseamHemStart, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dAngle = INCHtoRAD(Inseam, FInseamHemStart, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Inseam, FInseamHemStart)
                    LinePt(FInseamHemStart, Inseam, LegLength, dAngle, Inseam)
                    AddLineBP(Inseam, FInseamHemStart)
                Case 4
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    Select Case giGarmentType
                        Case gtPants
                            If udtStyleText.LStyle = "No Sideseam" Then
                            Else
                                If udtStyleText.LStyle = "Side Placket" Then
                                    DrawMarkings(dpP0, Ss)
                                Else
                                    AddLineBP(dpP0, Ss)
                                End If
                            End If
                        Case Else
                            If udtStyleText.LStyle = "Side Placket" Then
                                DrawMarkings(dpP0, Ss)
                            Else
                                AddLineBP(dpP0, Ss)
                            End If
                    End Select
                    If udtStyle.PantsHemline = 3 Then
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If

                    dpP1.X = FCrotchExt - 0.5
                    dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
                    dpP2.X = FCrotchExt - 0.75
                    dpP2.Y = FCrotchPt.Y - FCrotchExt
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If
                    dpP0.X = FCrotchExt - 0.75
                    dpP0.Y = FCrotchPt.Y - FCrotchExt
                    AddLineBP(dpP0, Inseam)
                    If udtStyle.PantsHemline = 3 Then
                        Locate(Inseam, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If
                ' Leg style 5 flares like style 3, but draws each knee-to-hem segment as an arc
                ' with a control 0.25 past the moved hem point.
                Case 5
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP1.Y = SsDepth
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP0.Y = SsDepth
                    dAngle = INCHtoRAD(Ss, dpP0, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Ss, dpP0)
                    LinePt(dpP0, Ss, LegLength, -dAngle, Ss)

                    dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP0.Y = SsDepth
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + 0.25
                    ' When both ends match to one decimal in X, a straight line replaces the arc.
                    If Math.Round(dpP0.X, 1) = Math.Round(Ss.X, 1) Then
                        AddLineBP(dpP0, Ss)
                    Else
                        AddArcBP(dpP0, dpP1, Ss)
                    End If

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = SsDepth + 0.25
                    AddArcBP(FCrotchPt, dpP1, FInseamHemStart)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, FInseamHemStart, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = SsDepth
                    dAngle = INCHtoRAD(Inseam, dpP1, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Inseam, dpP1)
                    LinePt(dpP1, Inseam, LegLength, dAngle, Inseam)

                    dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP0.Y = SsDepth
                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + 0.25
                    If Math.Round(dpP0.X, 1) = Math.Round(Inseam.X, 1) Then
                        AddLineBP(dpP0, Inseam)
                    Else
                        AddArcBP(dpP0, dpP1, Inseam)
                    End If
            End Select
        Else
            ' On short legs, Wrap Pants starts the side seam at the hip point itself and No
            ' Sideseam draws none. The rest start 1 + HipShape below the hip.
            Select Case giGarmentType
                Case gtPants
                    Select Case udtStyleText.LStyle
                        Case "No Sideseam"
                        Case "Wrap Pants"
                            AddLineBP(FSideHip, Ss)
                        Case Else
                            dpP0.X = FSideHip.X
                            dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                            AddLineBP(dpP0, Ss)
                    End Select
                Case Else
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    AddLineBP(dpP0, Ss)
            End Select

            ' A single arc runs from the crotch extension straight to the hem. The gusset's open
            ' circle still marks FCrotchPt rather than this arc's start.
            dpP0.X = FCrotchExt
            dpP0.Y = FCrotchPt.Y
            dpP1.X = Inseam.X
            dpP1.Y = Inseam.Y + 0.25
            AddArcBP(dpP0, dpP1, Inseam)
            If udtStyle.PantGusset Then
                LocatePtArc(dpP0, dpP1, Inseam, gdGussetLength / 2, P0)
                FilledCircleMarking(P0)
                CircleMarking(FCrotchPt)
            End If
        End If

        ' The godet pleat is a triangle centred on the hem, with its apex GodetHeight from the
        ' midpoint in Y and its base one seam allowance to each side. It uses Ss and Inseam after
        ' any flare has moved them.
        If udtStyle.PantsHemline = 3 Then
            LocateMid(Ss, Inseam, P0)   'Locate pleat center on each leg
            dpP1.X = P0.X
            dpP1.Y = P0.Y + udtSetting.GodetHeight
            DrawPleatCenter(dpP1, P0)   'Line to top mark

            dpP0.X = P0.X + udtSetting.SeamAll
            dpP0.Y = P0.Y
            DrawPleatCenter(dpP0, dpP1) 'Side one

            dpP0.X = P0.X - udtSetting.SeamAll
            dpP0.Y = P0.Y
            DrawPleatCenter(dpP0, dpP1) 'Side two

            FilledCircleMarking(dpP1)

        End If
    End Sub
End Module
