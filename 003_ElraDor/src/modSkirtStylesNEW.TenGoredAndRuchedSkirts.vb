' Drafts pattern pieces for a ten-gored skirt front and back and a ruched skirt front. Each front
' or back is split into a main panel, a center gore and a side gore, each on its own CAD layer.
' Each sub follows the same order: it fills the shared module-level points from the body
' dimensions, places the two seam tops along the waist and their dart points below, and reshapes
' the waist for the chosen waist style. It then draws each gore's edges, markings, grainline and
' label on its layer, and finally adds seams and offsets the gore layers apart. The subs share the
' module-level points, the scratch points dpP0 and dpP1, gsPieceName and the udtStyle and
' udtSetting records, so each call recomputes every point in this order before drawing with it.
Partial Module modSkirtStylesNEW

    ''' <summary>
    ''' Draws the front on three layers: lyLFront (Skirt Front), lyLSFront (Center Front) and
    ''' lyLSSFront (Skirt Side Front). An exception stops drafting at the failing step and is passed
    ''' to GeneralError with this method's name.
    ''' </summary>
    Friend Sub NEWStraightTenGoredSkirtFront()

        Try

            ' The drawing calls below take no layer argument, so the layer and color set here
            ' decide which piece each line belongs to until the next SetLayer.
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            ' Fills the waist and hip points and the FWaist and BWaist widths for both front and
            ' back; the back sub calls it again instead of reusing these values.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' RDart1 is the top of the seam between the main front and the center gore, placed
            ' FDartPosition along the waist from center front toward the side waist.
            Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)

            ' The second seam top is placed from RDart1 by half of the remaining front waist; with
            ' FWaist 8 and FDartPosition 3 the distance passed is (8 - 3) / 2 = 2.5.
            Locate(RDart1, FSideWaist, (FWaist - udtSetting.FDartPosition) / 2, RDart2)

            '` Centers and sides
            CfHem.X = 0
            ' The center-front hem is pinned to the origin, and every hem point in this sub uses Y
            ' = 0, so waist points have positive Y and distances downward are subtractions.
            CfHem.Y = 0

            ' Each L point copies its R point, because every gore seam is drawn once on each
            ' neighbouring layer, giving both pieces a closed edge.
            LDart1.X = RDart1.X
            LDart1.Y = RDart1.Y

            DartPt1.X = RDart1.X
            DartPt1.Y = RDart1.Y - udtSetting.LFDartLength

            LDart1.X = RDart1.X
            LDart1.Y = RDart1.Y

            LDart2.X = RDart2.X
            LDart2.Y = RDart2.Y

            DartPt2.X = RDart2.X
            ' DartPt2 takes DartPt1's height instead of measuring down from RDart2, so both seams
            ' end at the same level even if the waist slopes between the tops.
            DartPt2.Y = DartPt1.Y

            ' Dropping the seam lines straight to the hem gives the center gore's hem corners,
            ' which the hem-shape routine receives at the end.
            FCenterHem.X = RDart1.X
            FCenterHem.Y = CfHem.Y

            FPanelHem.X = DartPt2.X
            FPanelHem.Y = CfHem.Y

            FMidHip.X = FSideHip.X
            ' FMidHip sits 0.25 above the side hip on the same X; it is the middle point for the
            ' side-seam arc and for the yoke point search on that arc.
            FMidHip.Y = FSideHip.Y + 0.25

            ' The waist style picks how the main front's waist edge is drawn; LWaist values
            ' outside 1 to 7 draw no waist segment here.
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7

                If giGarmentType = gtDress Then

                    Select Case udtStyle.ULength
                        Case 3
                            ' A dress with ULength 3 gets its waist edge from EmpireTenGoredFront,
                            ' and the gore waist segments below are skipped in the same case.
                            EmpireTenGoredFront(CfWaistPt, RDart1, RDart2)
                        Case Else
                            AddLineBP(CfWaistPt, RDart1)
                    End Select
                Else

                    ' Skirts with a casing waist hand both seam tops, the side waist and the side
                    ' hip to the casing routine instead of drawing a line.
                    DrawSkirtTenGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, RDart2, FSideHip)

                End If

                Case 2, 6
                AddLineBP(CfWaistPt, RDart1)

                ' Records the full front waist length from center front to side waist in a shared
                ' global.
                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                Case 4
                ' The length is taken before the yoke lowering below, so gdFWaistLength keeps the
                ' unlowered waist.
                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                Select Case udtStyle.WaistFit
                    Case 3
                    ' WaistFit 3 lowers the side waist straight down by LYokeDepth; any other fit
                    ' lets LocatePtArc find the new point along the curve through FMidHip.
                    FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth

                    Case Else
                    LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, FSideWaist)

                End Select

                ' Every waist point takes the lowered side-waist height, so the yoke line is
                ' level; side waist Y 24 with LYokeDepth 3 under WaistFit 3 gives 21 for center
                ' front and both seam tops.
                CfWaistPt.Y = FSideWaist.Y
                RDart1.Y = CfWaistPt.Y
                LDart1.Y = RDart1.Y
                RDart2.Y = RDart1.Y
                LDart2.Y = RDart1.Y

                ' Dart points drop by LYokeDepth too; with DartPt1 at 20 and the numbers above it
                ' moves to 17.
                DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth
                DartPt2.Y = DartPt1.Y

                AddLineBP(CfWaistPt, RDart1)
            End Select

            ' The center-front seam uses the waist height as adjusted by the yoke case.
            SkirtFrontSeams(CfWaistPt, CfHem)

            AddLineBP(RDart1, DartPt1)

            ' This marker is measured down from the current center-front waist rather than taken
            ' from DartPt1, so after a yoke it follows the lowered waist.
            dpP0.X = DartPt1.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            FilledRectangleMarking(dpP0)
            If udtStyle.FKickPleat Then DrawFrontKickPleat(0)
            dpP0.X = DartPt1.X + 0.5
            dpP0.Y = CfWaistPt.Y - 4

            ' gsPieceName is a shared global read by the text routine, so it is set just before
            ' each DrawStyleText or DrawText call.
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)


            ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            ' ------------Skirt l front Left Center Front-----------------
            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)

            ' The center gore's waist segment is drawn for dresses unless ULength is 3, and for
            ' skirts only with LWaist 2, 4 or 6.
            If giGarmentType = gtDress Then

                If Not udtStyle.ULength = 3 Then AddLineBP(LDart1, RDart2)
            Else

                Select Case udtStyle.LWaist
                    Case 2, 4, 6
                    AddLineBP(LDart1, RDart2)
                End Select
            End If

            AddLineBP(LDart1, DartPt1)
            FilledRectangleMarking(DartPt1)

            AddLineBP(RDart2, DartPt2)
            FilledRectangleMarking(DartPt2)

            dpP0.X = DartPt2.X + 0.5
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Center Front"
            DrawText(dpP0, lyLSFront)

            ' The grainline runs from 1 below the side waist down to Y = 1, just above the hem,
            ' offset 1 right of the second dart point so it lies inside the center gore.
            dpP0.X = DartPt2.X + 1
            dpP0.Y = FSideWaist.Y - 1

            dpP1.X = DartPt2.X + 1
            dpP1.Y = 1

            DrawGrainline(dpP0, dpP1)

            ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            ' --------------skirt front left side front--------------------------
            gActiveCAD.SetLayer(-1, lyLSSFront)
            gActiveCAD.SetColor(-1, colLSSFront)

            ' The side gore's waist segment follows the same garment-type and waist-style rule as
            ' the center gore.
            If giGarmentType = gtDress Then

                If Not udtStyle.ULength = 3 Then AddLineBP(FSideWaist, LDart2)
            Else

                Select Case udtStyle.LWaist
                    Case 2, 4, 6
                    AddLineBP(FSideWaist, LDart2)
                End Select
            End If

            AddLineBP(LDart2, DartPt2)
            FilledRectangleMarking(DartPt2)

            ' WaistFit 3 gives a straight side seam from waist to hip, drawn as markings when
            ' LClosure is 15, the value that also adds the side button closure; any other fit uses
            ' the curve.
            Select Case udtStyle.WaistFit
                Case 3

                    Select Case udtStyle.LClosure
                        Case 15
                        DrawMarkings(FSideWaist, FSideHip)

                        Case Else
                        AddLineBP(FSideWaist, FSideHip)
                End Select

                Case Else
                AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select

            ' HemlineSweep 3 moves the side hem 1 unit further along X than the hip; otherwise the
            ' hem sits straight below the hip.
            If udtStyle.HemlineSweep = 3 Then
                FSideHem.X = FSideHip.X + 1
            Else
                FSideHem.X = FSideHip.X
            End If

            FSideHem.Y = 0

            ' A box pleat replaces the side seam below the hip; without one, the Side Placket
            ' style draws markings instead of a plain line.
            If udtStyle.SsBoxPleat Then
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)

            Else

                If udtStyleText.LStyle = "Side Placket" Then
                    DrawMarkings(FSideHip, FSideHem)
                Else
                    AddLineBP(FSideHip, FSideHem)
                End If
            End If

            dpP1.X = FSideHip.X + 0.25
            dpP1.Y = FSideHip.Y
            FilledRectangleMarking(FSideHip)

            ' The side gore's grainline sits 1.5 right of the side hip, between 1 below the waist
            ' and Y = 1.
            dpP0.X = FSideHip.X + 1.5
            dpP0.Y = FSideWaist.Y - 1

            dpP1.X = FSideHip.X + 1.5
            dpP1.Y = 1

            DrawGrainline(dpP0, dpP1)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4

            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, lyLSSFront)

            ' The hem-shape routine receives every hem corner, seam top and dart point computed
            ' above, so it runs only after FSideHem is final.
            SkirtFrontPrincessPanelHemShapes(CfHem, FCenterHem, FPanelHem, RDart1, LDart1, RDart2,
                                         LDart2, DartPt1, DartPt2, FSideHip, FSideHem)

            If udtStyle.LClosure = 15 Then

                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If

            ' Seams are added per layer only when SeamAll is positive, and before the gore layers
            ' are separated.
            If udtSetting.SeamAll > 0 Then
                AddSeams(lyLFront, colLFront, True)
                AddSeams(lyLSFront, colLSFront, True)
                AddSeams(lyLSSFront, colLSSFront, True)
            End If

            ' Each gore layer gets an X offset with zero Y: -6 for the center gore and -11 for the
            ' side gore; lyLFront is not passed, so the main front stays where it was drafted.
            dpP0.X = -6
            dpP0.Y = 0
            SeparatePieces(lyLSFront, dpP0)

            dpP0.X = -11
            dpP0.Y = 0
            SeparatePieces(lyLSSFront, dpP0)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Back counterpart with mirrored names: LDart1 and LDart2 are the computed seam tops and the R
    ''' points copy them. There is no Try block, so an exception goes to the caller instead of
    ''' GeneralError.
    ''' </summary>
    Friend Sub NEWStraightTenGoredSkirtBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' Same placement rule as the front with back values; BWaist 9 and BDartPosition 3 put the
        ' second seam top (9 - 3) / 2 = 3 beyond the first.
        Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)

        Locate(LDart1, BSideWaist, (BWaist - udtSetting.BDartPosition) / 2, LDart2)

        ' ~~~~~~~~~~~~~~~~~` Back Center panel (10 Gored)` (Fabric)
        CbHem.X = CbWaistPt.X
        ' CbHem keeps the center-back X and only drops to Y = 0, unlike the front, where both
        ' coordinates are reset.
        CbHem.Y = 0

        RDart1.X = LDart1.X
        RDart1.Y = LDart1.Y

        RDart2.X = LDart2.X
        RDart2.Y = LDart2.Y

        DartPt1.X = LDart1.X
        ' The back dart points use LBDartLength, and DartPt2 again shares DartPt1's height.
        DartPt1.Y = LDart1.Y - udtSetting.LBDartLength

        DartPt2.X = LDart2.X
        DartPt2.Y = DartPt1.Y

        BCenterHem.X = DartPt1.X
        BCenterHem.Y = 0

        BPanelHem.X = DartPt2.X
        BPanelHem.Y = 0

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        ' The same waist-style branches as the front, applied to the back points and
        ' gdBWaistLength.
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
            If giGarmentType = gtDress Then

                Select Case udtStyle.ULength
                    Case 3
                        EmpireTenGoredBack(CbWaistPt, LDart1, LDart2)
                    Case Else
                        AddLineBP(CbWaistPt, LDart1)
                End Select
            Else

                DrawSkirtTenGoredBackCasing(CbWaistPt, BSideWaist, LDart1, LDart2, BSideHip)
            End If

            Case 2, 6
            AddLineBP(CbWaistPt, LDart1)

            gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

            Case 4

            ' Measured before the yoke lowering, so gdBWaistLength keeps the unlowered back waist.
            gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

            Select Case udtStyle.WaistFit
                Case 3
                BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth

                Case Else
                LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, BSideWaist)

            End Select

            ' Every back waist point takes the lowered side-waist height, and the dart points then
            ' drop by LYokeDepth.
            CbWaistPt.Y = BSideWaist.Y
            LDart1.Y = CbWaistPt.Y
            RDart1.Y = LDart1.Y
            RDart2.Y = LDart1.Y
            LDart2.Y = LDart1.Y

            DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth
            DartPt2.Y = DartPt1.Y

            AddLineBP(CbWaistPt, LDart1)
        End Select

        SkirtBackSeams(CbWaistPt, CbHem)

        AddLineBP(LDart1, DartPt1)

        FilledRectangleMarking(DartPt1)

        If udtStyle.BKickPleat Then DrawBackKickPleat(0)
        ' The back label's X comes from the body width; gdBodyWidth 9 puts it at -8.5, 4 below the
        ' center-back waist.
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 4

        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        ' ~~~~~~~~~~~~~~~` Back 10 Gored Left Center Panel` (Fabric)
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        ' The center-back gore's waist segment follows the same garment-type and waist-style rule
        ' as the front gores.
        If giGarmentType = gtDress Then

            If Not udtStyle.ULength = 3 Then AddLineBP(LDart1, RDart2)
        Else

            Select Case udtStyle.LWaist
                Case 2, 4, 6
                AddLineBP(LDart1, RDart2)
            End Select
        End If

        ' The center-back gore's edges use RDart1 and LDart2, and the side back gore uses RDart2,
        ' so each seam appears on both neighbouring layers.
        AddLineBP(RDart1, DartPt1)

        FilledRectangleMarking(DartPt1)

        AddLineBP(LDart2, DartPt2)

        FilledRectangleMarking(DartPt2)

        dpP0.X = DartPt1.X + 1
        dpP0.Y = BSideWaist.Y - 1

        dpP1.X = DartPt1.X + 1
        dpP1.Y = 1

        DrawGrainline(dpP0, dpP1)

        dpP0.X = DartPt1.X + 0.5
        dpP0.Y = CbWaistPt.Y - 4

        gsPieceName = "Center Back"
        DrawText(dpP0, lyLSBack)

        ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~' 10 Gored back left outside panel
        gActiveCAD.SetLayer(-1, lyLSSBack)
        gActiveCAD.SetColor(-1, colLSSBack)

        If giGarmentType = gtDress Then

            If Not udtStyle.ULength = 3 Then AddLineBP(BSideWaist, LDart2)
        Else

            Select Case udtStyle.LWaist
                Case 2, 4, 6
                AddLineBP(BSideWaist, LDart2)
            End Select
        End If

        AddLineBP(RDart2, DartPt2)
        FilledRectangleMarking(DartPt2)

        ' The side seam follows the front's WaistFit and LClosure rules; the back has no Side
        ' Placket check.
        Select Case udtStyle.WaistFit
            Case 3

                Select Case udtStyle.LClosure
                    Case 15
                    DrawMarkings(BSideWaist, BSideHip)

                    Case Else
                    AddLineBP(BSideWaist, BSideHip)
                End Select

            Case Else
            AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select

        ' HemlineSweep 3 moves the back side hem 1 unit toward negative X, the opposite direction
        ' to the front's +1.
        If udtStyle.HemlineSweep = 3 Then
            BSideHem.X = BSideHip.X - 1
        Else
            BSideHem.X = BSideHip.X
        End If

        BSideHem.Y = 0

        If udtStyle.SsBoxPleat Then
            DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)

        Else
            AddLineBP(BSideHip, BSideHem)
        End If

        FilledRectangleMarking(BSideHip)

        ' The side back grainline sits 2 left of the side hip, while the label at 435 is placed
        ' from DartPt2.
        dpP0.X = BSideHip.X - 2
        dpP0.Y = BSideWaist.Y - 1

        dpP1.X = BSideHip.X - 2
        dpP1.Y = 1

        DrawGrainline(dpP0, dpP1)

        dpP0.X = DartPt2.X + 0.5
        dpP0.Y = CbWaistPt.Y - 4

        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, lyLSSBack)

        SkirtBackPrincessPanelHemShapes(CbHem, BCenterHem, BPanelHem, LDart1, RDart1, RDart2,
                                        LDart2, DartPt1, DartPt2, BSideHip, BSideHem)

        If udtStyle.LClosure = 15 Then

            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If

        ' Seated figures get an extra hip dart between the side waist and side hip on the main
        ' back's color.
        If udtMeas.SeatedFigure Then

            DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)

        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyLBack, colLBack, True)
            AddSeams(lyLSBack, colLSBack, True)
            AddSeams(lyLSSBack, colLSSBack, True)
        End If

        ' The back layers are offset from the front side hip's X: center gore -15, main back -22,
        ' side gore -9; unlike the front, the main layer is moved too.
        dpP0.X = FSideHip.X - 15
        dpP0.Y = 0
        SeparatePieces(lyLSBack, dpP0)

        dpP0.X = FSideHip.X - 22
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

        dpP0.X = FSideHip.X - 9
        dpP0.Y = 0
        SeparatePieces(lyLSSBack, dpP0)

    End Sub

    ''' <summary>
    ''' Repeats NEWStraightTenGoredSkirtFront step for step, including error handling, and differs
    ''' only in the hem-shape routine called at the end, so a change to a shared step has to be made
    ''' in both.
    ''' </summary>
    Friend Sub NEWRuchedSkirtFront()

        Try

            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)

            ' Same second-seam rule as the ten-gored front: half of FWaist minus FDartPosition
            ' beyond RDart1.
            Locate(RDart1, FSideWaist, (FWaist - udtSetting.FDartPosition) / 2, RDart2)

            '` Centers and sides
            CfHem.X = 0
            CfHem.Y = 0

            LDart1.X = RDart1.X
            LDart1.Y = RDart1.Y

            DartPt1.X = RDart1.X
            DartPt1.Y = RDart1.Y - udtSetting.LFDartLength

            LDart1.X = RDart1.X
            LDart1.Y = RDart1.Y

            LDart2.X = RDart2.X
            LDart2.Y = RDart2.Y

            DartPt2.X = RDart2.X
            DartPt2.Y = DartPt1.Y

            FCenterHem.X = RDart1.X
            FCenterHem.Y = CfHem.Y

            FPanelHem.X = DartPt2.X
            FPanelHem.Y = CfHem.Y

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            ' The waist-style branches match the ten-gored front, including the yoke lowering in
            ' case 4.
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7

                If giGarmentType = gtDress Then

                    Select Case udtStyle.ULength
                        Case 3
                            EmpireTenGoredFront(CfWaistPt, RDart1, RDart2)
                        Case Else
                            AddLineBP(CfWaistPt, RDart1)
                    End Select
                Else

                    DrawSkirtTenGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, RDart2, FSideHip)

                End If

                Case 2, 6
                AddLineBP(CfWaistPt, RDart1)

                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                Case 4
                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                Select Case udtStyle.WaistFit
                    Case 3
                    FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth

                    Case Else
                    LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, FSideWaist)

                End Select

                CfWaistPt.Y = FSideWaist.Y
                RDart1.Y = CfWaistPt.Y
                LDart1.Y = RDart1.Y
                RDart2.Y = RDart1.Y
                LDart2.Y = RDart1.Y

                DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth
                DartPt2.Y = DartPt1.Y

                AddLineBP(CfWaistPt, RDart1)
            End Select

            ' The center-front seam is drawn after any yoke adjustment to the waist height.
            SkirtFrontSeams(CfWaistPt, CfHem)

            AddLineBP(RDart1, DartPt1)

            dpP0.X = DartPt1.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            FilledRectangleMarking(dpP0)
            If udtStyle.FKickPleat Then DrawFrontKickPleat(0)
            dpP0.X = DartPt1.X + 0.5
            dpP0.Y = CfWaistPt.Y - 4

            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)


            ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            ' ------------Skirt l front Left Center Front-----------------
            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)

            If giGarmentType = gtDress Then

                If Not udtStyle.ULength = 3 Then AddLineBP(LDart1, RDart2)
            Else

                Select Case udtStyle.LWaist
                    Case 2, 4, 6
                    AddLineBP(LDart1, RDart2)
                End Select
            End If

            AddLineBP(LDart1, DartPt1)
            FilledRectangleMarking(DartPt1)

            AddLineBP(RDart2, DartPt2)
            FilledRectangleMarking(DartPt2)

            dpP0.X = DartPt2.X + 0.5
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Center Front"
            DrawText(dpP0, lyLSFront)

            dpP0.X = DartPt2.X + 1
            dpP0.Y = FSideWaist.Y - 1

            dpP1.X = DartPt2.X + 1
            dpP1.Y = 1

            DrawGrainline(dpP0, dpP1)

            ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            ' --------------skirt front left side front--------------------------
            gActiveCAD.SetLayer(-1, lyLSSFront)
            gActiveCAD.SetColor(-1, colLSSFront)

            If giGarmentType = gtDress Then

                If Not udtStyle.ULength = 3 Then AddLineBP(FSideWaist, LDart2)
            Else

                Select Case udtStyle.LWaist
                    Case 2, 4, 6
                    AddLineBP(FSideWaist, LDart2)
                End Select
            End If

            AddLineBP(LDart2, DartPt2)
            FilledRectangleMarking(DartPt2)

            Select Case udtStyle.WaistFit
                Case 3

                    Select Case udtStyle.LClosure
                        Case 15
                        DrawMarkings(FSideWaist, FSideHip)

                        Case Else
                        AddLineBP(FSideWaist, FSideHip)
                End Select

                Case Else
                AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select

            If udtStyle.HemlineSweep = 3 Then
                FSideHem.X = FSideHip.X + 1
            Else
                FSideHem.X = FSideHip.X
            End If

            FSideHem.Y = 0

            If udtStyle.SsBoxPleat Then
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)

            Else

                If udtStyleText.LStyle = "Side Placket" Then
                    DrawMarkings(FSideHip, FSideHem)
                Else
                    AddLineBP(FSideHip, FSideHem)
                End If
            End If

            dpP1.X = FSideHip.X + 0.25
            dpP1.Y = FSideHip.Y
            FilledRectangleMarking(FSideHip)

            dpP0.X = FSideHip.X + 1.5
            dpP0.Y = FSideWaist.Y - 1

            dpP1.X = FSideHip.X + 1.5
            dpP1.Y = 1

            DrawGrainline(dpP0, dpP1)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4

            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, lyLSSFront)


            ' The only step that differs from the ten-gored front: the same hem corners, seam tops
            ' and dart points go to the ruched hem routine.
            SkirtFrontRuchedHemShapes(CfHem, FCenterHem, FPanelHem, RDart1, LDart1, RDart2,
                                         LDart2, DartPt1, DartPt2, FSideHip, FSideHem)

            If udtStyle.LClosure = 15 Then

                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(lyLFront, colLFront, True)
                AddSeams(lyLSFront, colLSFront, True)
                AddSeams(lyLSSFront, colLSSFront, True)
            End If

            ' Same gore offsets as the ten-gored front; the main front layer is not moved.
            dpP0.X = -6
            dpP0.Y = 0
            SeparatePieces(lyLSFront, dpP0)

            dpP0.X = -11
            dpP0.Y = 0
            SeparatePieces(lyLSSFront, dpP0)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
End Module
