' Drafts skirt pattern pieces on the active CAD drawing: a ruched back split into three panels, a
' pegged front and back, and a straight gathered front and back. Every routine first fills the
' module-wide points (waist, hip and hem corners, dart points) from GetKnitSkirtDimensions or from
' udtSetting. It then reshapes them from udtStyle choices and draws lines, arcs, markings,
' grainlines and labels on the current layer. SetLayer and SetColor must come before each piece's
' drawing so its entities land on that piece's layer. Seams are then added per layer, and
' SeparatePieces moves each layer to its own X offset.
Partial Module modSkirtStylesNEW

    Friend Sub NEWRuchedSkirtBack()

        ' Layer and colour are set first so that everything up to the next SetLayer call belongs
        ' to the centre back panel.
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        Call GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        ' The first panel seam sits BDartPosition from centre back toward the side waist. The
        ' second is placed from the first using half the remaining back waist; for example, BWaist
        ' 7 and BDartPosition 2 give (7 − 2) / 2 = 2.5.
        Call Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
        Call Locate(LDart1, BSideWaist, (BWaist - udtSetting.BDartPosition) / 2, LDart2)
        ' The centre back hem is forced straight below the centre back waist on the hem line Y =
        ' 0, which overrides what CalcBackSkirtHemline returned.
        CbHem.X = CbWaistPt.X
        CbHem.Y = 0
        ' The R points start as copies of the L points, so adjacent panels share waist corners.
        ' LDart1/LDart2 are used by the back and outer side panel, RDart1/RDart2 by the side back
        ' panel. Only the L points are moved by the yoke case, and the R Y values are copied there
        ' separately.
        RDart1.X = LDart1.X
        RDart1.Y = LDart1.Y
        RDart2.X = LDart2.X
        RDart2.Y = LDart2.Y
        ' Both panel seams end at the same height, LBDartLength below the waist, and drop
        ' vertically from there to the hem points set below.
        DartPt1.X = LDart1.X
        DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
        DartPt2.X = LDart2.X
        DartPt2.Y = DartPt1.Y
        BCenterHem.X = DartPt1.X
        BCenterHem.Y = 0
        BPanelHem.X = DartPt2.X
        BPanelHem.Y = 0
        ' BMidHip is a third point 0.25 above the side hip, so that the side waist to hip curve
        ' can be drawn as a three-point arc.
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                If giGarmentType = gtDress Then
                    Select Case udtStyle.ULength
                        Case 3
                            Call EmpireTenGoredBack(CbWaistPt, LDart1, LDart2)
                        Case Else
                            Call AddLineBP(CbWaistPt, LDart1)
                    End Select
                Else
                    Call DrawSkirtTenGoredBackCasing(CbWaistPt, BSideWaist, LDart1, LDart2, BSideHip)
                End If
            Case 2, 6
                Call AddLineBP(CbWaistPt, LDart1)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            ' With a yoke, the waist length is measured before the side waist moves. The side
            ' waist is lowered by LYokeDepth, either straight down (WaistFit 3) or along the hip
            ' arc. Every waist point and both dart points then take the same drop so the panels
            ' stay aligned.
            Case 4
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                Select Case udtStyle.WaistFit
                    Case 3
                        BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth
                    Case Else
                        Call LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, BSideWaist)
                End Select
                CbWaistPt.Y = BSideWaist.Y
                LDart1.Y = CbWaistPt.Y
                RDart1.Y = LDart1.Y
                RDart2.Y = LDart1.Y
                LDart2.Y = LDart1.Y
                DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth
                DartPt2.Y = DartPt1.Y
                Call AddLineBP(CbWaistPt, LDart1)
        End Select

        ' Centre back seams use the final CbWaistPt, so they must come after any yoke lowering
        ' above.
        Call SkirtBackSeams(CbWaistPt, CbHem)
        Call AddLineBP(LDart1, DartPt1)
        Call FilledRectangleMarking(DartPt1)

        If udtStyle.BKickPleat = True Then Call DrawBackKickPleat(0)

        ' The label X is measured from gdBodyWidth, and every label sits 4 below the centre back
        ' waist.
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, lyLBack)

        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        ' The side back waist edge is drawn only for a dress without ULength 3, or for a skirt
        ' with LWaist 2, 4 or 6. For the other waist styles, casing or empire routines above
        ' produce the waist edge.
        If giGarmentType = gtDress Then
            If udtStyle.ULength <> 3 Then Call AddLineBP(LDart1, RDart2)
        Else
            Select Case udtStyle.LWaist
                Case 2, 4, 6
                    Call AddLineBP(LDart1, RDart2)
            End Select
        End If
        Call AddLineBP(RDart1, DartPt1)
        Call FilledRectangleMarking(DartPt1)
        Call AddLineBP(LDart2, DartPt2)
        Call FilledRectangleMarking(DartPt2)
        ' The grainline runs vertically from 1 below the side waist down to Y = 1, offset 1 to the
        ' right of the first dart point.
        dpP0.X = DartPt1.X + 1
        dpP0.Y = BSideWaist.Y - 1
        dpP1.X = DartPt1.X + 1
        dpP1.Y = 1
        Call DrawGrainline(dpP0, dpP1)
        dpP0.X = DartPt1.X + 0.5
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        Call DrawText(dpP0, lyLSBack)

        gActiveCAD.SetLayer(-1, lyLSSBack)
        gActiveCAD.SetColor(-1, colLSSBack)

        If giGarmentType = gtDress Then
            If udtStyle.ULength <> 3 Then Call AddLineBP(BSideWaist, LDart2)
        Else
            Select Case udtStyle.LWaist
                Case 2, 4, 6
                    Call AddLineBP(BSideWaist, LDart2)
            End Select
        End If
        Call AddLineBP(RDart2, DartPt2)
        Call FilledRectangleMarking(DartPt2)

        ' With WaistFit 3 the side waist to hip edge is straight, and closure 15 swaps that edge
        ' for markings. Any other WaistFit draws it as a curve through BMidHip.
        Select Case udtStyle.WaistFit
            Case 3
                Select Case udtStyle.LClosure
                    Case 15
                        Call DrawMarkings(BSideWaist, BSideHip)
                    Case Else
                        Call AddLineBP(BSideWaist, BSideHip)
                End Select
            Case Else
                Call AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select
        ' HemlineSweep 3 moves the side hem 1 left of the hip, which pegs the side seam inward
        ' toward the hem. Otherwise the side seam drops straight down.
        If udtStyle.HemlineSweep = 3 Then
            BSideHem.X = BSideHip.X - 1
        Else
            BSideHem.X = BSideHip.X
        End If
        BSideHem.Y = 0

        If udtStyle.SsBoxPleat = True Then
            Call DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            Call AddLineBP(BSideHip, BSideHem)
        End If
        Call FilledRectangleMarking(BSideHip)
        dpP0.X = BSideHip.X - 2
        dpP0.Y = BSideWaist.Y - 1
        dpP1.X = BSideHip.X - 2
        dpP1.Y = 1
        Call DrawGrainline(dpP0, dpP1)
        dpP0.X = DartPt2.X + 0.5
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        Call DrawText(dpP0, lyLSSBack)

        ' The hem shaping receives every panel corner and dart point, so it must run after all
        ' three panels' points are final.
        Call SkirtBackRuchedHemShapes(CbHem, BCenterHem, BPanelHem, _
        LDart1, RDart1, RDart2, LDart2, DartPt1, DartPt2, _
        BSideHip, BSideHem)

        If udtStyle.LClosure = 15 Then Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)

        ' Seam allowances are added per layer, and each of the three panel layers gets its own
        ' pass.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyLBack, colLBack, True)
            Call AddSeams(lyLSBack, colLSBack, True)
            Call AddSeams(lyLSSBack, colLSSBack, True)
        End If

        ' Each panel layer is moved to its own X offset from the front side hip (−19, −13 and −9
        ' for the back, side back and outer side panels) so the pieces do not overlap.
        dpP0.X = FSideHip.X - 13
        dpP0.Y = 0
        Call SeparatePieces(lyLSBack, dpP0)
        dpP0.X = FSideHip.X - 19
        dpP0.Y = 0
        Call SeparatePieces(lyLBack, dpP0)
        dpP0.X = FSideHip.X - 9
        dpP0.Y = 0
        Call SeparatePieces(lyLSSBack, dpP0)

    End Sub

    Friend Sub NEWPeggedSkirtFront()

        ' FHipArc keeps the unrotated side hip so that the side hem can go back to its original X
        ' after the rotation below.
        Dim FHipArc As Point2d
        Dim SweepArc As Double
        Dim SideLine As Double

        Try

            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            Call GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            Call SkirtFrontSeams(CfWaistPt, CfHem)

            ' For LWaist 2, 4 and 6 the front waist length is recorded before the pegging
            ' rotation, so it reflects the unrotated waist.
            Select Case udtStyle.LWaist
                Case 2, 4, 6
                    gdFWaistLength = (LINELENGTH(CfWaistPt, FSideWaist))
            End Select
            FHipArc.X = FSideHip.X
            FHipArc.Y = FSideHip.Y
            ' Before rotating, the code records the arc length of the side waist to hip curve
            ' (through a point 0.25 above the hip) and the straight length from hip to hem. These
            ' two lengths are restored after the rotation.
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 0.25
            SweepArc = LENGTHOFARC(FSideWaist, dpP0, FSideHip)
            FSideHem.X = FSideHip.X
            FSideHem.Y = 0
            SideLine = LINELENGTH(FSideHip, FSideHem)
            ' The pivot, DartPoint, lies 3 left of centre front on the hem line Y = 0. INCHtoRAD
            ' turns the SkirtGathers amount at the waist into an angle about that pivot.
            DartPt1.X = -3
            DartPt1.Y = CfWaistPt.Y
            DartPoint.X = DartPt1.X
            DartPoint.Y = 0
            DartAngle = INCHtoRAD(DartPt1, DartPoint, udtSetting.SkirtGathers)
            ' Each side point is swung about the pivot by DartAngle at its own distance from it.
            ' This widens the waist by roughly the gather amount while the hem corner stays put.
            LegLength = LINELENGTH(DartPoint, FSideWaist)
            Call LinePt(DartPoint, FSideWaist, LegLength, DartAngle, FSideWaist)
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 0.25
            LegLength = LINELENGTH(DartPoint, dpP0)
            Call LinePt(DartPoint, dpP0, LegLength, DartAngle, FMidHip)
            LegLength = LINELENGTH(DartPoint, FSideHip)
            Call LinePt(DartPoint, FSideHip, LegLength, DartAngle, FSideHip)
            ' The hip is then placed from the unmoved hem at the original SideLine length. The
            ' mid-hip is rebuilt 0.25 above it, and the waist is placed along the arc using the
            ' recorded SweepArc. This keeps both side seam lengths unchanged.
            Call Locate(FSideHem, FSideHip, SideLine, FSideHip)
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            Call LocatePtArc(FSideHip, FMidHip, FSideWaist, SweepArc, FSideWaist)


            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    If giGarmentType = gtDress Then
                        Call AddLineBP(CfWaistPt, FSideWaist)
                    Else
                        Call DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                    End If
                Case 2, 4, 6
                    Call AddLineBP(CfWaistPt, FSideWaist)
            End Select
            Call AddArcBP(FSideWaist, FMidHip, FSideHip)
            Call FilledRectangleMarking(FSideHip)

            If udtMeas.SeatedFigure = True Then Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)

            ' The side hem is reset to the original hip X at Y = 0, so the seam runs from the
            ' moved hip back to the unmoved hem.
            FSideHem.X = FHipArc.X
            FSideHem.Y = 0
            Call AddLineBP(FSideHip, FSideHem)

            Select Case udtStyleText.TrainStyle
                Case "Cut On"
                    Call CutOnTrainStraightFront(CfHem, FSideHem)
                Case Else
                    Call SkirtFrontHemShapes(CfHem, FSideHem)
            End Select

            ' Seated-figure adjustments (hip dart above and crotch tuck here) use the final,
            ' rotated side points.
            If udtMeas.SeatedFigure = True Then Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyLFront, colLFront, True)

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, lyLFront)

            ' After the front is finished, PeggedSkirtBack is called to draft the back piece.
            Call PeggedSkirtBack()

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try

    End Sub

    Friend Sub NEWPeggedSkirtBack()

        ' MidHip is a local that holds the rotated mid-hip. BMidHip is set to the module-wide
        ' point only after the side is redrawn.
        Dim MidHip As Point2d
        Dim BHipArc As Point2d
        Dim SweepArc As Double
        Dim SideLine As Double

        Try
            gActiveCAD.SetLayer(-1, lyLBack)
            gActiveCAD.SetColor(-1, colLBack)
            Call GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
            Call SkirtBackSeams(CbWaistPt, CbHem)

            Select Case udtStyle.LWaist
                Case 2, 4, 6
                    gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            End Select
            ' This mirrors the front: the side curve arc length and the hip to hem length are
            ' recorded before rotation so they can be restored afterward.
            BHipArc.X = BSideHip.X
            BHipArc.Y = BSideHip.Y
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y + 0.25
            SweepArc = LENGTHOFARC(BSideWaist, dpP0, BSideHip)
            BSideHem.X = BSideHip.X
            BSideHem.Y = 0
            SideLine = LINELENGTH(BSideHip, BSideHem)
            ' The back pivot sits 3 in from the centre back, which is at −gdBodyWidth. The angle
            ' is negated because the back side lies on the opposite side of its pivot from the
            ' front.
            DartPt1.X = -(gdBodyWidth - 3)
            DartPt1.Y = CbWaistPt.Y
            DartPoint.X = DartPt1.X
            DartPoint.Y = 0
            DartAngle = INCHtoRAD(DartPt1, DartPoint, udtSetting.SkirtGathers)
            LegLength = LINELENGTH(DartPoint, BSideWaist)
            Call LinePt(DartPoint, BSideWaist, LegLength, -DartAngle, BSideWaist)
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y + 0.25
            LegLength = LINELENGTH(DartPoint, dpP0)
            Call LinePt(DartPoint, dpP0, LegLength, -DartAngle, MidHip)
            LegLength = LINELENGTH(DartPoint, BSideHip)
            Call LinePt(DartPoint, BSideHip, LegLength, -DartAngle, BSideHip)
            ' The rotated hip is pulled back to the original side-line length from the hem. The
            ' waist is then refitted along the arc with the original arc length.
            Call Locate(BSideHem, BSideHip, SideLine, BSideHip)
            MidHip.X = BSideHip.X
            MidHip.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideHip, MidHip, BSideWaist, SweepArc, BSideWaist)

            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    If giGarmentType = gtDress Then
                        Call AddLineBP(CbWaistPt, BSideWaist)
                    Else
                        Call DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
                    End If
                Case 2, 4, 6
                    Call AddLineBP(CbWaistPt, BSideWaist)
            End Select

            ' WaistFit 3 gives a straight side from waist to hip. Other values draw an arc through
            ' a point 0.25 above the hip, which is then stored in BMidHip.
            Select Case udtStyle.WaistFit
                Case 3
                    Call AddLineBP(BSideWaist, BSideHip)
                Case Else
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    Call AddArcBP(BSideWaist, dpP1, BSideHip)
            End Select
            Call FilledRectangleMarking(BSideHip)
            BMidHip.X = BSideHip.X
            BMidHip.Y = BSideHip.Y + 0.25

            If udtMeas.SeatedFigure = True Then Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
            If udtStyle.SsBoxPleat = True Then
                Call DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
            Else
                Call AddLineBP(BSideHip, BSideHem)
            End If

            Call FilledRectangleMarking(BSideHip)

            Select Case udtStyleText.TrainStyle
                Case "Cut On"
                    Call CutOnTrainStraightBack(CbHem, BSideHem)
                Case Else
                    Call SkirtBackHemShapes(CbHem, BSideHem)
            End Select

            If udtSetting.SeamAll > 0 Then Call AddSeams(lyLBack, colLBack, True)

            If udtStyle.BKickPleat = True Then Call DrawBackKickPleat(0)

            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CbWaistPt.Y - 4
            gsPieceName = "Skirt Back"
            Call DrawText(dpP0, lyLBack)

            ' The finished back layer is moved to the front side hip X so it does not sit over the
            ' front piece.
            dpP0.X = FSideHip.X
            dpP0.Y = 0
            Call SeparatePieces(lyLBack, dpP0)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try

    End Sub

    Friend Sub NEWStraightGatheredSkirtFront()

        Dim GatherSpacing As Double
        Dim ButtonSpacing As Double

        Try

            ' ButtonSpacing becomes 0.25 for buttons narrower than 0.75 and 0.5 otherwise. Exactly
            ' 0.75 falls in the second case.
            If udtSetting.ButtonWidth < 0.75 Then ButtonSpacing = 0.25
            If udtSetting.ButtonWidth >= 0.75 Then ButtonSpacing = 0.5
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            ' The front width is a quarter of the eased waist multiplied by SkirtGathers. For
            ' example, waist 28, ease 1 and gathers 2 give 2 × 29 / 4 = 14.5, so the side waist
            ' sits at X = −14.5.
            GatherSpacing = udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 4
            CfWaistPt.X = 0

            ' ULength 3 raises only the waist by RaiseWaist. The hip below is measured from
            ' FinLength alone, so raising the waist does not move the hip.
            If udtStyle.ULength = 3 Then
                CfWaistPt.Y = udtSetting.FinLength + udtSetting.RaiseWaist
            Else
                CfWaistPt.Y = udtSetting.FinLength
            End If

            FSideWaist.X = -GatherSpacing
            FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = FSideWaist.X
            FSideHip.Y = udtSetting.FinLength - udtSetting.HipDepth

            ' FWaistStyle 2 raises and 3 lowers only the centre front waist. This runs after the
            ' side waist has copied the unmodified height, so the waist line slopes.
            Select Case udtStyle.FWaistStyle
                Case 2
                    CfWaistPt.Y = CfWaistPt.Y + udtSetting.CfWaistDepth
                Case 3
                    CfWaistPt.Y = CfWaistPt.Y - udtSetting.CfWaistDepth
            End Select

            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            Call SkirtFrontSeams(CfWaistPt, CfHem)
            ' Both waist lengths are set to the ungathered quarter waist, for example 29 / 4 =
            ' 7.25, not to the gathered piece width.
            gdFWaistLength = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)
            gdBWaistLength = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)

            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    If giGarmentType = gtDress Then
                        Call AddLineBP(CfWaistPt, FSideWaist)
                    Else
                        Call DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                    End If
                Case 2, 4, 6
                    Call AddLineBP(CfWaistPt, FSideWaist)
            End Select

            ' The side hem is placed directly under the side waist, keeping the side seam vertical
            ' whatever CalcFrontSkirtHemline returned.
            FSideHem.X = -GatherSpacing

            ' Closure 15 splits the side at the hip: markings from waist to hip, a seam line from
            ' hip to hem, then the button closure. Otherwise one straight line runs from waist to
            ' hem.
            If udtStyle.LClosure = 15 Then
                Call DrawMarkings(FSideWaist, FSideHip)
                Call AddLineBP(FSideHip, FSideHem)
                Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            Else
                Call AddLineBP(FSideWaist, FSideHem)
            End If

            Select Case udtStyleText.TrainStyle
                Case "Cut On"
                    Call CutOnTrainStraightFront(CfHem, FSideHem)
                Case Else
                    Call SkirtFrontHemShapes(CfHem, FSideHem)
            End Select

            If udtSetting.SeamAll > 0 Then Call AddSeams(lyLFront, colLFront, True)
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, lyLFront)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try

    End Sub

    Friend Sub NEWStraightGatheredSkirtBack()

        Dim GatherSpacing As Double

        Try
            gActiveCAD.SetLayer(-1, lyLBack)
            gActiveCAD.SetColor(-1, colLBack)
            ' The back width matches the front: SkirtGathers times a quarter of the eased waist,
            ' measured rightward from the centre back at −gdBodyWidth.
            GatherSpacing = udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 4
            CbWaistPt.X = -gdBodyWidth

            If udtStyle.ULength = 3 Then
                CbWaistPt.Y = udtSetting.FinLength + udtSetting.RaiseWaist
            Else
                CbWaistPt.Y = udtSetting.FinLength
            End If

            ' With gdBodyWidth 20 and GatherSpacing 14.5, the side sits at −(20 − 14.5) = −5.5.
            BSideWaist.X = -(gdBodyWidth - GatherSpacing)
            BSideWaist.Y = CbWaistPt.Y
            BSideHip.X = BSideWaist.X
            BSideHip.Y = udtSetting.FinLength - udtSetting.HipDepth

            Select Case udtStyle.BWaistStyle
                Case 2
                    CbWaistPt.Y = CbWaistPt.Y + udtSetting.CbWaistDepth
                Case 3
                    CbWaistPt.Y = CbWaistPt.Y - udtSetting.CbWaistDepth
            End Select

            CbHem.X = CbWaistPt.X
            CbHem.Y = 0

            ' HemShape 7 lowers the centre back hem by FrontHemDepth before the hemline is
            ' calculated, so CalcBackSkirtHemline sees the deeper hem.
            Select Case udtStyle.HemShape
                Case 7
                    CbHem.Y = CbHem.Y - udtSetting.FrontHemDepth
            End Select

            Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
            Call SkirtBackSeams(CbWaistPt, CbHem)
            ' The side hem X is reset to the side waist after the hemline calculation so the back
            ' side seam stays vertical.
            BSideHem.X = BSideWaist.X

            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    If giGarmentType = gtDress Then
                        Call AddLineBP(CbWaistPt, BSideWaist)
                    Else
                        Call DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
                    End If
                Case 2, 4, 6
                    Call AddLineBP(CbWaistPt, BSideWaist)
            End Select

            If udtStyle.LClosure = 15 Then
                Call DrawMarkings(BSideWaist, BSideHip)
                Call AddLineBP(BSideHip, BSideHem)
                Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
            Else
                Call AddLineBP(BSideWaist, BSideHem)
            End If

            Select Case udtStyleText.TrainStyle
                Case "Cut On"
                    Call CutOnTrainStraightBack(CbHem, BSideHem)
                Case Else
                    Call SkirtBackHemShapes(CbHem, BSideHem)
            End Select

            If udtSetting.SeamAll > 0 Then Call AddSeams(lyLBack, colLBack, True)
            ' The label goes 4 inside the centre back and 4 below its waist.
            dpP0.X = CbWaistPt.X + 4
            dpP0.Y = CbWaistPt.Y - 4
            gsPieceName = "Skirt Back"
            Call DrawText(dpP0, lyLBack)
            ' The back layer is moved to −1.5 × GatherSpacing (for example −21.75 when
            ' GatherSpacing is 14.5), which scales with the piece width.
            dpP0.X = -(GatherSpacing * 1.5)
            dpP0.Y = 0
            Call SeparatePieces(lyLBack, dpP0)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try

    End Sub


End Module
