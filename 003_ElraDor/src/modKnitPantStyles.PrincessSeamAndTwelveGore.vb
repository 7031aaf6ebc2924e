' Drafts the back and front of a paneled knit pant on the active CAD drawing. The back is split
' into a back and a side back piece; the front is split into front, center front and side front
' pieces. Each routine must first call GetPantDimensions, the slack-length routine and the
' knee-line routine, because every later step reads the shared module points these fill. The
' routines then place dart points and draw each piece on its own layer, recording waist, crotch
' and knee lengths in globals. Seams are added when SeamAll is above zero, and SeparatePieces then
' shifts the layers apart.
Partial Module modKnitPantStyles

    Friend Sub PrincessSeamPantBack()

        Dim dLength As Double
        dLength = 0

        ' Fills the module-level waist, hip, crotch and hem points that everything below reads, so
        ' it must run first.
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        ' Sets Ss and Inseam. Their Y values serve as the bottom end of every vertical split line
        ' and grainline below.
        SlackBackPantLength(Ss, Inseam)
        ' Gives SsAtKnee and InseamAtKnee, the outer ends of the knee-line segments drawn later.
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        ' Jumpsuits with ULength 0 get a dart of computed width. ULength 3 takes its dart legs
        ' from the gdpEmpireBRDart and gdpEmpireBLDart globals. Every other case gets a zero-width
        ' dart that only marks where the back is split.
        If giGarmentType = gtJumpsuit Then
            If udtStyle.ULength = 0 Then
                GetBackDartPoint(DartPt1, dpP0)
                dLength = GetBackDartWidth(BWaist, gdBodyWidth - Math.Abs(BSideHip.X))
                'Apply the back dart width
                If dLength <> 0 Then dLength /= 2
                ' The halved width is laid either side of DartPt1. For example, a width of 2 puts
                ' LDart1 at DartPt1.X - 1 and RDart1 at DartPt1.X + 1.
                LDart1.X = DartPt1.X - dLength
                LDart1.Y = CbWaistPt.Y
                RDart1.X = DartPt1.X + dLength
                RDart1.Y = LDart1.Y

                ' The dart point sits LBDartLength lower in Y than the waist, since Y decreases
                ' toward the hem. For example, a waist Y of 0 and a length of 4 give -4.
                DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
            ElseIf udtStyle.ULength = 3 Then
                GetBackDartPoint(DartPt1, dpP0)
                RDart1.X = gdpEmpireBRDart.X
                RDart1.Y = CbWaistPt.Y
                LDart1.X = gdpEmpireBLDart.X
                LDart1.Y = RDart1.Y
                DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
            Else
                ' Locate puts LDart1 BDartPosition along the center-back-to-side waist. The Y is
                ' then forced to the waist level, and both legs and the point share one X.
                Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
                LDart1.Y = CbWaistPt.Y
                RDart1.X = LDart1.X
                RDart1.Y = LDart1.Y
                DartPt1.X = RDart1.X
                DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
            End If
        Else
            ' Non-jumpsuit backs always use the zero-width split placed at BDartPosition.
            Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
            LDart1.Y = CbWaistPt.Y
            RDart1.X = LDart1.X
            RDart1.Y = LDart1.Y
            DartPt1.X = RDart1.X
            DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
        End If

        ' This point, 0.25 above the side hip, is the middle point of the curved side seam arc.
        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + 0.25

        ' This hem point is passed as both hem-end arguments to the inseam and hemline routines.
        BCenterHem.X = LDart1.X
        BCenterHem.Y = Ss.Y

Move_Back_Pattern:

        ' draw and format the waist line

        'FrontCasing  1 - Casing: Mid Back
        '             2 - No Casing
        '            3 - Casing: Midback
        '           4 - No Casing
        '            5 - Casing: Side Seam
        '            6 - No casing
        '            7 - Casing: Side Seam
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        ' Odd LWaist values hand the waist to the casing routine. Even values draw only the
        ' segment up to the dart and record the full back waist length. Values outside 1 to 7 draw
        ' no waist line.
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                DrawPantsGoredBackCasing(CbWaistPt, BSideWaist, LDart1, RDart1, BSideHip)
            Case 2, 4, 6
                AddLineBP(CbWaistPt, LDart1)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        ' Reselects the back layer so the dart and split lines that follow belong to the back
        ' piece.
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        AddLineBP(LDart1, DartPt1)

        ' The split line drops straight from the dart point to hem level.
        dpP1.X = DartPt1.X
        dpP1.Y = Ss.Y
        AddLineBP(DartPt1, dpP1)

        ' A knee line is drawn only when the finished length reaches past the knee. For example,
        ' KneeDepth 22 and crotch depth 10 need a PantsFinLength above 12.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            dpP1.X = DartPt1.X
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawBackKneeline(InseamAtKnee, dpP1)
            ' Starts the back knee width with the back segment. The side back segment is added
            ' further down.
            gdBKneeWidth = LINELENGTH(InseamAtKnee, dpP1)

        End If

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        ' LegLength holds the crotch-curve length for the crotch-length total below.
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        ' Jumpsuits with ULength 0 get no center back line above the hip.
        If giGarmentType = gtJumpsuit Then
            If udtStyle.ULength <> 0 Then
                AddLineBP(BMidHip, CbWaistPt)
            End If
        Else
            AddLineBP(BMidHip, CbWaistPt)
        End If

        ' Crotch length is the straight center back from waist to mid hip plus the curve. It is
        ' recorded even when that line is not drawn.
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        ' The back grainline sits BGrain + 2 left of the side hip and ends 2 units above hem
        ' level.
        dpP0.X = BSideHip.X - (BGrain + 2)
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - (BGrain + 2)
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)

        ' draw side section of back
Move_Side_Back_Pattern:

        ' The side back piece is drawn on its own layer and color.
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        Select Case udtStyle.LWaist

            ' Only no-casing styles draw the side back waist segment here.
            Case 2, 4, 6
                AddLineBP(BSideWaist, RDart1)

        End Select

        ' WaistFit 3 gives a straight side seam, or markings for closure 15. All other fits get
        ' the arc through BMidSideHip.
        Select Case udtStyle.WaistFit

            Case 3

                Select Case udtStyle.LClosure

                    Case 15

                        DrawMarkings(BSideWaist, BSideHip)

                    Case Else

                        AddLineBP(BSideWaist, BSideHip)

                End Select

            Case Else

                AddArcBP(BSideWaist, BMidSideHip, BSideHip)

        End Select

        FilledRectangleMarking(BSideHip)
        AddLineBP(RDart1, DartPt1)
        FilledRectangleMarking(DartPt1)

        ' A short line continues below the hip for 1 + HipShape. For example, HipShape 0.5 gives
        ' 1.5.
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)


        If udtStyleText.LStyle = "Side Placket" Then

            DrawMarkings(BSideHip, dpP1)

        Else

            AddLineBP(BSideHip, dpP1)

        End If

        ' The split line is drawn again on the side back layer so each piece has its own edge.
        dpP1.X = DartPt1.X
        dpP1.Y = Ss.Y
        AddLineBP(DartPt1, dpP1)

        ' Adds the side back knee segment, from the split line to the side seam, to the back knee
        ' width.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            dpP0.X = DartPt1.X
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawBackKneeline(SsAtKnee, dpP0)
            gdBKneeWidth = gdBKneeWidth + LINELENGTH(dpP0, SsAtKnee)
        End If

        ' BGrain - 2 puts this grainline 4 units to the right of the back grainline.
        dpP0.X = BSideHip.X - (BGrain - 2)
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - (BGrain - 2)
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)

        If udtStyle.LClosure = 15 Then BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)

        ' BCenterHem fills both hem-end arguments, so the side seam and inseam run down to the
        ' split line at the hem.
        DrawPrincessPantsBackSSInseam(BCenterHem, BCenterHem, BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)

        'Pants Leg Length = 1, Capri = 3, Short = 2, Skirt = 4, Dress = 5
        Select Case udtStyle.PantLegStyle

            ' Hemlines are drawn only for leg styles 1, 2 and 5 with a seam allowance. Jumpsuits
            ' with ULength 0 get none.
            Case 1, 2, 5 ' only draw if these are the pant types
                If udtSetting.SeamAll > 0 Then
                    If giGarmentType = gtJumpsuit Then
                        If udtStyle.ULength <> 0 Then
                            DrawPrincessPantsBackHemline(BCenterHem, BCenterHem, Ss, Inseam, BSideHip)
                        End If
                    Else
                        DrawPrincessPantsBackHemline(BCenterHem, BCenterHem, Ss, Inseam, BSideHip)
                    End If


                End If
        End Select

        ' Seated figures get a hip dart drawn with the side back color.
        If udtMeas.SeatedFigure Then
            DrawBackHipDart(BSideWaist, BSideHip, 113, colLSBack)
        End If

        ' Jumpsuit ULength 1 and 3 add seams, then move both pieces down to -(CfWaistPt.Y + 3);
        ' ULength 2 uses +7. Other lengths move the pieces first, retag them to the upper back
        ' layers when ULength is 0, and then seam the upper layers.
        If giGarmentType = gtJumpsuit Then
            Select Case udtStyle.ULength
                Case 1, 3

                    If udtSetting.SeamAll > 0 Then
                        AddSeams(lyLBack, colLBack, True)
                    End If
                    If udtSetting.SeamAll > 0 Then
                        AddSeams(lyLSBack, colLSBack, True)
                    End If
                    dpP0.X = gdBackXOffset - 3
                    dpP0.Y = -(CfWaistPt.Y + 3)
                    ' Setting the side back offset equal to the back offset moves both pieces the
                    ' same horizontal amount.
                    gdSideBackXOffset = gdBackXOffset

                    SeparatePieces(lyLBack, dpP0)

                    dpP0.X = gdSideBackXOffset
                    SeparatePieces(lyLSBack, dpP0)

                Case 2 'Shorts
                    If udtSetting.SeamAll > 0 Then
                        AddSeams(lyLBack, colLBack, True)
                    End If
                    If udtSetting.SeamAll > 0 Then
                        AddSeams(lyLSBack, colLSBack, True)
                    End If
                    dpP0.X = gdBackXOffset - 3
                    dpP0.Y = -(CfWaistPt.Y + 7)
                    gdSideBackXOffset = gdBackXOffset

                    SeparatePieces(lyLBack, dpP0)

                    dpP0.X = gdSideBackXOffset
                    SeparatePieces(lyLSBack, dpP0)
                Case Else
                    ' This branch uses the back offset unchanged and moves the pieces down by
                    ' CfWaistPt.Y with no extra gap.
                    dpP0.X = gdBackXOffset
                    dpP0.Y = -CfWaistPt.Y
                    SeparatePieces(lyLBack, dpP0)

                    dpP0.X = gdSideBackXOffset
                    SeparatePieces(lyLSBack, dpP0)
                    If udtStyle.ULength = 0 Then
                        ChangeJumpsuitLayers(lyLBack, lyUBack)
                    End If
                    If udtStyle.ULength = 0 Then
                        ChangeJumpsuitLayers(lyLSBack, lyUSBack)
                    End If
                    If udtSetting.SeamAll > 0 Then
                        AddSeams(lyUBack, colUBack, True)
                    End If
                    If udtSetting.SeamAll > 0 Then
                        AddSeams(lyUSBack, colUSBack, True)
                    End If
            End Select

        Else

            ' Labels sit 4 units below the waist. The side back label is 3 units to the right of
            ' the back label.
            dpP0.X = -(gdBodyWidth - 1)
            dpP0.Y = CbWaistPt.Y - 4
            gsPieceName = "Back"
            DrawText(dpP0, lyLBack)


            dpP0.X = -(gdBodyWidth - 4)
            dpP0.Y = CbWaistPt.Y - 4
            gsPieceName = "Side Back"
            DrawText(dpP0, lyLSBack)

            If udtSetting.SeamAll > 0 Then
                AddSeams(lyLBack, colLBack, True)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(lyLSBack, colLSBack, True)
            End If

            ' The two pieces are shifted horizontally only, by FSideHip.X - 5 and FSideHip.X - 2,
            ' which leaves them 3 units apart.
            dpP0.X = FSideHip.X - 5
            dpP0.Y = 0

            SeparatePieces(lyLBack, dpP0)

            dpP0.X = FSideHip.X - 2
            dpP0.Y = 0

            SeparatePieces(lyLSBack, dpP0)

        End If

    End Sub

    ''' <summary>
    ''' Builds the three front pieces from two zero-width darts. The whole body runs in a Try, so
    ''' any failure goes to GeneralError instead of the caller.
    ''' </summary>
    Friend Sub TwelveGorePantFront()

        ' These are the hem-level ends of the two split lines, passed to the inseam and hemline
        ' routines.
        Dim dprightdart2a As Point2d
        Dim dprightdart2b As Point2d

        Try

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' RDart1 sits FDartPosition from the center front. RDart2 sits half the remaining
            ' FWaist beyond it; for example, FWaist 8 and FDartPosition 3 put RDart2 2.5 past
            ' RDart1.
            Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
            Locate(RDart1, FSideWaist, (FWaist - udtSetting.FDartPosition) / 2, RDart2)

            ' Both darts have matching legs, so they are vertical split lines, not shaped darts.
            LDart1.X = RDart1.X
            LDart1.Y = RDart1.Y

            DartPt1.X = RDart1.X
            DartPt1.Y = RDart1.Y - udtSetting.LFDartLength

            LDart1.X = RDart1.X
            LDart1.Y = RDart1.Y

            LDart2.X = RDart2.X
            LDart2.Y = RDart2.Y

            ' Both dart points share the first dart's depth, so both split lines start at the same
            ' level.
            DartPt2.X = RDart2.X
            DartPt2.Y = DartPt1.Y

            dprightdart2a.X = RDart1.X
            dprightdart2a.Y = Ss.Y

            dprightdart2b.X = DartPt2.X
            dprightdart2b.Y = Ss.Y

            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25

Move_Front_Pattern:

            ' Draw waist line and front dart
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            ' For casing styles, Empire jumpsuits (ULength 3) use the empire front routine and
            ' other jumpsuits draw a plain segment. Non-jumpsuits use the casing routine.
            Select Case udtStyle.LWaist
                    'Pants Skirt Front Casing

                Case 1, 3, 5, 7    ' Casing - Front
                    If giGarmentType = gtJumpsuit Then
                        Select Case udtStyle.ULength
                            Case 3
                                EmpireTenGoredFront(CfWaistPt, RDart1, RDart2)
                            Case Else
                                AddLineBP(CfWaistPt, RDart1)
                        End Select
                    Else
                        DrawPantsTenGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, RDart2, FSideHip)
                    End If

                Case 2, 4, 6   ' No casing
                    AddLineBP(CfWaistPt, RDart1)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            AddLineBP(RDart1, DartPt1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            ' Jumpsuits draw their front closures in place of the center front line.
            If giGarmentType = gtJumpsuit Then
                DrawJumpsuitFrontClosures()
            Else
                AddLineBP(CfWaistPt, FMidHip)
            End If

            ' Front crotch length is the straight center front plus the crotch curve.
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            dpP1.X = DartPt1.X
            dpP1.Y = Ss.Y
            AddLineBP(DartPt1, dpP1)

            ' draw and format the knee line
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                ' This knee segment runs from the first split line to the inseam and starts the
                ' front knee width.
                dpP0.X = DartPt1.X
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(dpP0, InseamAtKnee)
                gdFKneeWidth = LINELENGTH(dpP0, InseamAtKnee)

            End If


            ' The front grainline sits 1 unit right of the first split line.
            dpP0.X = DartPt1.X + 1
            dpP0.Y = FSideHip.Y
            dpP1.X = dpP0.X
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)


            ' Side center front
            gActiveCAD.SetLayer(-1, lyLSSFront)
            gActiveCAD.SetColor(-1, colLSSFront)

            ' Dresses and jumpsuits draw the center front waist between the darts unless ULength
            ' is 3. Other garments draw it only for no-casing styles.
            Select Case giGarmentType
                Case gtDress, gtJumpsuit
                    'Skirts and Dresses front
                    If udtStyle.ULength <> 3 Then
                        AddLineBP(LDart1, RDart2)
                    End If
                Case Else
                    'all other front patterns
                    Select Case udtStyle.LWaist
                        Case 2, 4, 6
                            AddLineBP(LDart1, RDart2)
                    End Select
            End Select


            ' The center front piece is closed by both dart legs and the two split lines to hem
            ' level.
            AddLineBP(LDart1, DartPt1)
            AddLineBP(RDart2, DartPt2)

            AddLineBP(DartPt1, dprightdart2a)

            AddLineBP(DartPt2, dprightdart2b)


            ' Adds the knee segment between the two split lines.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then

                dpP0.X = DartPt1.X
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                dpP1.X = DartPt2.X
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(dpP0, dpP1)
                gdFKneeWidth = gdFKneeWidth + LINELENGTH(dpP0, dpP1)

            End If


            ' The center front grainline sits 1 unit right of the second split line.
            dpP0.X = DartPt2.X + 1
            dpP0.Y = FSideHip.Y
            dpP1.X = dpP0.X
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            'draw and format the side front line(s)
            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)

            ' The side front waist follows the same garment and casing rules as the center front.
            Select Case giGarmentType
                Case gtDress, gtJumpsuit
                    'Skirts and Dresses
                    If udtStyle.ULength <> 3 Then
                        AddLineBP(FSideWaist, LDart2)
                    End If
                Case Else
                    'all other front patterns
                    Select Case udtStyle.LWaist
                        Case 2, 4, 6
                            AddLineBP(FSideWaist, LDart2)
                    End Select
            End Select


            AddLineBP(LDart2, DartPt2)


            ' The side seam shape follows the same WaistFit and closure rules as the back.
            Select Case udtStyle.WaistFit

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

            ' Unlike the back, the hip extension is always a line here; no placket check is made.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)

            dpP1.X = DartPt2.X
            dpP1.Y = Ss.Y
            AddLineBP(DartPt2, dpP1)

            ' The third knee segment, from the side seam, completes the front knee width as the
            ' sum of all three segments.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                dpP1.X = DartPt2.X
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(SsAtKnee, dpP1)
                gdFKneeWidth = gdFKneeWidth + LINELENGTH(SsAtKnee, dpP1)

            End If


            ' The side front grainline sits 1 unit left of the second split line.
            dpP0.X = DartPt2.X - 1
            dpP0.Y = FSideHip.Y
            dpP1.X = dpP0.X
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)


Center_Front_and_Back:

            If udtStyle.LClosure = 15 Then
                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)

            End If

            DrawPrincessPantsFrontSSInseam(dprightdart2a, dprightdart2b, FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)

            Select Case udtStyle.PantLegStyle 'Pants Leg Length = 1, Capri = 3, Short = 2, Skirt = 4, Dress = 5
                ' Unlike the back, jumpsuits of any ULength get the front hemline when the leg
                ' style and seam allowance allow it.
                Case 1, 2, 5 ' only draw if these are the pant types
                    If udtSetting.SeamAll > 0 Then
                        DrawPrincessPantsFrontHemline(dprightdart2a, dprightdart2b, Ss, FSideHip, Inseam, FCrotchExt, CfWaistPt, FCrotchPt)
                    End If
            End Select

            ' Labels sit 1 unit below the dart depth. The front label uses DrawStyleText, while
            ' the other two use DrawText.
            dpP0.X = DartPt1.X + 0.5
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyLFront)


            dpP0.X = DartPt2.X + 0.5
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Center Front"
            DrawText(dpP0, lyLSSFront)


            dpP0.X = FSideHip.X + 2
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Side Front"
            DrawText(dpP0, lyLSFront)


            ' add seam allowance to the new layers
            If udtSetting.SeamAll > 0 Then
                ' Seams go on all three front layers before any piece is moved.
                AddSeams(lyLFront, colLFront, True)

            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(lyLSFront, colLSFront, True)

            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(lyLSSFront, colLSSFront, True)
            End If


            ' Jumpsuit vertical shifts match the back. The pieces are then spaced 3 units apart
            ' horizontally, and the waist Y is stored in gdSloperYOffset.
            If giGarmentType = gtJumpsuit Then
                Select Case udtStyle.ULength
                    Case 1, 3
                        dpP0.Y = -(CfWaistPt.Y + 3)
                    Case 2
                        dpP0.Y = -(CfWaistPt.Y + 7)
                    Case Else
                        dpP0.Y = -(CfWaistPt.Y)
                End Select

                dpP0.X = 0
                SeparatePieces(lyLFront, dpP0)

                dpP0.X = -3
                SeparatePieces(lyLSSFront, dpP0)

                dpP0.X = -6
                SeparatePieces(lyLSFront, dpP0)
                gdSloperYOffset = CfWaistPt.Y

            Else

                ' The front piece stays in place, and the other two shift left by 3 and 6.
                dpP0.X = -3
                dpP0.Y = 0
                SeparatePieces(lyLSSFront, dpP0)

                dpP0.X = -6
                dpP0.Y = 0
                SeparatePieces(lyLSFront, dpP0)

            End If

            Exit Sub

        Catch ex As Exception
            ' The method name is looked up by reflection and passed with the exception to
            ' GeneralError. The exception is not rethrown, so drawing stops partway through.
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try


    End Sub

End Module
