' Draws the pattern pieces for two straight-skirt styles, a plain two-piece skirt and a gored
' skirt split at a dart line, front and back, into the active CAD drawing. Each routine follows
' the same path: set the piece's layer and color, fill the shared waist and hip points with
' GetKnitSkirtDimensions, compute the hemline, then draw the waist, the center seam, the side seam
' and the hem shapes, each chosen by codes in udtStyle and udtStyleText. After that come optional
' seated-figure markings, seam allowances, piece labels and SeparatePieces offsets. The points,
' dpP0/dpP1 and the gd* lengths are shared module or global state, so each routine recomputes its
' points instead of relying on an earlier call. Only the two front routines trap exceptions and
' report them through GeneralError.
Partial Module modSkirtStylesNEW




    '******************************************************************************
    'Draws the NEW Straight Skirt Styles
    '******************************************************************************

    'Draws the front of the straight skirt
    Friend Sub NEWStraightSkirtFront()

        Try

            'draw the front pattern

            gActiveCAD.SetLayer(-1, lyLFront)                     'Front layer
            ' Layer and color are set before anything is drawn, because AddLineBP and the other
            ' drawing calls below take no layer argument.
            gActiveCAD.SetColor(-1, colLFront)


            'calculate the Front and back waist and hip points
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            'Draw Hemline
            'The Hemline is a quadrant of an ellipse

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)                                'calculate the hemline

            'Draw the Waistline seams, Front
            FMidHip.X = FSideHip.X
            ' The Y axis falls down the piece (the gored dart tip is waist Y minus dart length).
            ' This point therefore sits 0.25 above the side hip: a hip at Y = -8 gives -7.75. It
            ' is the middle point for the fitted-style side-seam arc.
            FMidHip.Y = FSideHip.Y + 0.25

            'Draw the casing or seam
            Select Case udtStyle.LWaist

                ' Codes 1, 3, 5 and 7 get a casing. Codes 2 and 6 get a plain waist seam. Any
                ' other code draws no waistline in this routine.
                Case 1, 3, 5, 7                                                 'Internal Casing
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)

                Case 2, 6                                                       'Seamed
                    AddLineBP(CfWaistPt, FSideWaist)
                    ' The front waist length is stored globally only for seamed waists; casing
                    ' styles leave gdFWaistLength as it was.
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)


            End Select


            'draw the CF seam
            SkirtFrontSeams(CfWaistPt, CfHem)

            'draw the front side seam
            Select Case udtStyle.WaistFit

                ' WaistFit 3 is a straight side seam from waist to hip. Every other fit goes
                ' through FMidHip as a three-point arc.
                Case 3                                              'regular fit

                    Select Case udtStyle.LClosure

                        ' A crossover closure (15) gets markings instead of a cut line here, and
                        ' the button closure is added further down.
                        Case 15                                 'Crossover
                            DrawMarkings(FSideWaist, FSideHip)

                        Case Else

                            AddLineBP(FSideWaist, FSideHip)

                    End Select

                Case Else                                       'If any of the fitted styles

                    AddArcBP(FSideWaist, FMidHip, FSideHip)

            End Select

            ' Sloper garments get a marking across the hip line, running from X = 0 to the side
            ' hip.
            If giGarmentType = gtSloper Then

                dpP0.X = 0
                dpP0.Y = FSideHip.Y
                DrawMarkings(dpP0, FSideHip)

            End If

            ' The hip point is marked in every case, before the hip-to-hem part of the side seam
            ' is chosen.
            FilledRectangleMarking(FSideHip)

            If udtStyle.SsBoxPleat Then

                'draw the box pleat
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)


            Else

                ' This is an exact string match on the style name, so a placket side shows
                ' markings instead of a seam line below the hip.
                If udtStyleText.LStyle = "Side Placket" Then

                    DrawMarkings(FSideHip, FSideHem)

                Else

                    AddLineBP(FSideHip, FSideHem)

                End If

            End If

            ' A cut-on train replaces the normal hem shape. Every other train style, including
            ' none, uses SkirtFrontHemShapes.
            Select Case udtStyleText.TrainStyle

                Case "Cut On"

                    CutOnTrainStraightFront(CfHem, FSideHem)

                Case Else

                    SkirtFrontHemShapes(CfHem, FSideHem)

            End Select


            If udtMeas.SeatedFigure Then

                LegLength = LINELENGTH(dpP0, FSideHip)

                ' For seated figures, a center line is drawn across the hip from the CF X to the
                ' side hip. Arc markings then go 0.5 above and 0.5 below it, each bending through
                ' a point 0.25 to the left of CF.
                dpP0.X = CfWaistPt.X
                dpP0.Y = FSideHip.Y
                DrawDartCenter(dpP0, FSideHip)

                dpP0.X = CfWaistPt.X
                dpP0.Y = FSideHip.Y - 0.5

                dpP1.X = CfWaistPt.X - 0.25
                dpP1.Y = FSideHip.Y - 0.5
                DrawArcMarkings(dpP0, dpP1, FSideHip)

                dpP0.X = CfWaistPt.X
                dpP0.Y = FSideHip.Y + 0.5

                dpP1.X = CfWaistPt.X - 0.25
                dpP1.Y = FSideHip.Y + 0.5
                DrawArcMarkings(dpP0, dpP1, FSideHip)

            End If

            If udtMeas.SeatedFigure Then DrawSkirtCrotchTuck(CfWaistPt, FSideHip)


            If udtStyle.LClosure = 15 Then FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)

            ' The numeric argument is passed to DrawFrontHipDart as is, together with the front
            ' color.
            If udtMeas.SeatedFigure Then DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)

            ' Seam allowances are added only when the global SeamAll setting is positive.
            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

            ' The label goes 6 units left of X = 0 and 4 units below the CF waist.
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)

            If udtStyle.FKickPleat Then DrawFrontKickPleat(0)

        Catch ex As Exception

            Dim sProcName As String = (System.Reflection.MethodInfo.GetCurrentMethod().Name)
            GeneralError(sProcName, ex)

        End Try

    End Sub

    'Draws the back of the straight skirt
    Friend Sub NEWStraightSkirtBack()

        'draw the back pattern

        gActiveCAD.SetLayer(-1, lyLBack)                     'Back layer
        ' This routine has no Try/Catch, so any exception from the drawing calls passes up to the
        ' caller.
        gActiveCAD.SetColor(-1, colLBack)

        ' The dimensions are recomputed here, so the back does not depend on the front routine
        ' having run first.
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        'draw the waistline
        BMidHip.X = BSideHip.X
        ' This is the same 0.25-above-hip midpoint as on the front, used by the fitted back side
        ' arc.
        BMidHip.Y = BSideHip.Y + 0.25

        Select Case udtStyle.LWaist


            Case 1, 3, 5, 7        'Internal Casing
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)

            Case 2, 6   'Seamed
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)


        End Select

        SkirtBackSeams(CbWaistPt, CbHem)

        'draw the side back

        Select Case udtStyle.WaistFit

            Case 3  'Regular

                Select Case udtStyle.LClosure


                    Case 15                                 'Crossover
                        DrawMarkings(BSideWaist, BSideHip)

                    Case Else

                        AddLineBP(BSideWaist, BSideHip)

                End Select

            Case Else

                AddArcBP(BSideWaist, BMidHip, BSideHip)

        End Select

        If giGarmentType = gtSloper Then

            ' The sloper hip marking on the back starts at minus the body width and runs to the
            ' back side hip.
            dpP0.X = -gdBodyWidth
            dpP0.Y = BSideHip.Y
            DrawMarkings(dpP0, BSideHip)

        End If

        If udtStyle.SsBoxPleat Then

            'draw the box pleat
            DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)

        Else

            If udtStyleText.LStyle = "Side Placket" Then

                DrawMarkings(BSideHip, BSideHem)

            Else

                AddLineBP(BSideHip, BSideHem)

            End If


        End If

        ' Here the hip marking comes after the hip-to-hem seam is drawn, where the front routine
        ' draws it before.
        FilledRectangleMarking(BSideHip)


        Select Case udtStyleText.TrainStyle

            Case "Cut On"

                CutOnTrainStraightBack(CbHem, BSideHem)

            Case Else

                SkirtBackHemShapes(CbHem, BSideHem)

        End Select


        If udtStyle.LClosure = 15 Then BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)

        ' The seated-figure hip dart is drawn on the back layer with its own numeric argument.
        If udtMeas.SeatedFigure Then DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)


        If udtStyle.BKickPleat Then DrawBackKickPleat(0)

        ' The label is placed 2 units in from minus the body width and 4 below the CB waist. Note
        ' that DrawText is used here, not DrawStyleText.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        ' The whole back layer is passed an offset whose X equals the front side hip X, as just
        ' recomputed by GetKnitSkirtDimensions.
        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)


    End Sub


    'Draws the front of the straight goored skirt
    Friend Sub NEWStraightGoredSkirtFront()

        ' Errors anywhere in the gored front, including both the center and side pieces, are
        ' caught and reported under this routine's name.
        Try

            'draw the front pattern

            gActiveCAD.SetLayer(-1, lyLFront)                     'Front layer
            gActiveCAD.SetColor(-1, colLFront)

            'calculate the Front and back waist and hip points
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            'Draw Hemline
            'The Hemline is a quadrant of an ellipse

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)                                'calculate the hemline

            'calculate the positions of the waist and the dart
            Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)


            'assign the right and left dart pts 
            LDart1.X = RDart1.X
            ' The left and right dart points coincide, so the gore line has no width at the waist.
            ' The center panel uses RDart1 and the side gore uses LDart1.
            LDart1.Y = RDart1.Y

            'assign the dart pt
            DartPt1.X = RDart1.X
            ' The dart tip lies LFDartLength below the waist, straight down from the dart point.
            DartPt1.Y = RDart1.Y - udtSetting.LFDartLength

            'CF
            FCenterHem.X = RDart1.X
            ' FCenterHem is the hem-level point under the dart, used for the cut-on train line and
            ' for the hem shapes.
            FCenterHem.Y = CfHem.Y


            'Draw the Waistline seams, Front
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            gdpEmpireFRDart.X = RDart1.X
            ' The dart X positions are copied into the empire dart globals for use outside this
            ' routine.
            gdpEmpireFLDart.X = LDart1.X

            Select Case udtStyle.LWaist

                Case 1, 3, 5, 7                                                 'Internal Casing
                    DrawSkirtGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, FSideHip)


                Case 2, 6                                                       'Seam


                    AddLineBP(CfWaistPt, RDart1)
                    ' Only CF to the dart is drawn on the front layer, but the stored length spans
                    ' CF to the side waist, which is the whole front waist.
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)


                Case 4                                                          'yoke


                    ' The waist length is measured before the yoke lowers the waist, so it keeps
                    ' the full waist measurement.
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                    Select Case udtStyle.WaistFit


                        ' With a regular fit, the side waist drops straight down by the yoke
                        ' depth. Fitted styles move it along the side-seam arc by that depth with
                        ' LocatePtArc.
                        Case 3

                            FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth

                        Case Else


                            LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, FSideWaist)

                    End Select

                    CfWaistPt.Y = FSideWaist.Y
                    RDart1.Y = CfWaistPt.Y
                    LDart1.Y = RDart1.Y
                    ' The dart tip drops by the same amount as the waist, so the dart length below
                    ' the new waist is unchanged. For example, waist Y 0, dart length 4 and yoke 3
                    ' give a waist at -3 and a tip moved from -4 to -7.
                    DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth


                    AddLineBP(CfWaistPt, RDart1)

            End Select

            'draw the CF seam
            SkirtFrontSeams(CfWaistPt, CfHem)

            'add a line from dart pt 1 to dart pt 2
            AddLineBP(RDart1, DartPt1)

            'cut on
            If udtStyleText.TrainStyle = "Cut On" Then AddLineBP(DartPt1, FCenterHem)


            FilledRectangleMarking(DartPt1)

            'calculate the length of the hemline
            dpP1.X = DartPt1.X
            ' dpP1 ends up on the hem under the dart, so gdHemLength is the hem width of the
            ' center panel alone.
            dpP1.Y = FCenterHem.Y


            gdHemLength = LINELENGTH(CfHem, dpP1)

            ' The first seated block marks the hip line from X = 0 to the dart, with straight
            ' markings 0.5 above and below between the dart and CF.
            If udtMeas.SeatedFigure Then


                dpP0.X = 0
                dpP0.Y = FSideHip.Y

                dpP1.X = RDart1.X
                dpP1.Y = FSideHip.Y
                DrawDartCenter(dpP0, dpP1)


                dpP0.X = RDart1.X
                dpP0.Y = FSideHip.Y + 0.5

                dpP1.X = CfWaistPt.X
                dpP1.Y = FSideHip.Y + 0.5
                DrawMarkings(dpP0, dpP1)

                dpP0.X = RDart1.X
                dpP0.Y = FSideHip.Y - 0.5

                dpP1.X = CfWaistPt.X
                dpP1.Y = FSideHip.Y - 0.5
                DrawMarkings(dpP0, dpP1)


            End If

            ' draw the hip dart right
            If udtMeas.SeatedFigure Then

                dpP0.X = CfWaistPt.X
                dpP0.Y = FSideHip.Y

                dpP1.X = DartPt1.X
                dpP1.Y = FSideHip.Y
                DrawDartCenter(dpP0, dpP1)

                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y + 0.5

                dpP1.X = CfWaistPt.X
                dpP1.Y = FSideHip.Y + 0.5
                DrawMarkings(dpP0, dpP1)

                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y - 0.5

                dpP1.X = CfWaistPt.X
                dpP1.Y = FSideHip.Y - 0.5
                DrawMarkings(dpP0, dpP1)

            End If

            If udtStyle.FKickPleat Then DrawFrontKickPleat(0)


            'draw the side goring
            gActiveCAD.SetLayer(-1, lyLSFront)                     'Front side layer
            ' Everything from here up to the seams is drawn on the side-front layer, so it forms
            ' the separate side gore.
            gActiveCAD.SetColor(-1, colLSFront)


            Select Case giGarmentType

                ' Dresses draw the side waist-to-dart line unless ULength is 3. Other garments
                ' draw it only for waist codes 2, 4 and 6, so casing codes skip it.
                Case gtDress

                    If Not udtStyle.ULength = 3 Then
                        AddLineBP(FSideWaist, LDart1)
                    End If

                Case Else

                    Select Case udtStyle.LWaist

                        Case 2, 4, 6

                            AddLineBP(FSideWaist, LDart1)

                    End Select

            End Select


            ' The gore's dart edge mirrors the center panel's edge from the same waist point to
            ' the same tip.
            AddLineBP(LDart1, DartPt1)

            FilledRectangleMarking(DartPt1)


            'draw the front side seam
            Select Case udtStyle.WaistFit

                Case 3                                              'regular fit

                    Select Case udtStyle.LClosure

                        Case 15                                 'Crossover
                            DrawMarkings(FSideWaist, FSideHip)

                        Case Else

                            AddLineBP(FSideWaist, FSideHip)

                    End Select

                Case Else                                       'If any of the fitted styles

                    AddArcBP(FSideWaist, FMidHip, FSideHip)

            End Select


            ' Sweep 3 flares the side hem 1 unit outward from the hip (hip X 10 gives hem X 11).
            ' Any other sweep keeps the side hem vertical, overriding the X from
            ' CalcFrontSkirtHemline.
            Select Case udtStyle.HemlineSweep

                Case 3
                    FSideHem.X = FSideHip.X + 1

                Case Else

                    FSideHem.X = FSideHip.X

            End Select

            If udtStyle.SsBoxPleat Then

                'draw the box pleat
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)


            Else

                AddLineBP(FSideHip, FSideHem)

            End If


            'cut on
            If udtStyleText.TrainStyle = "Cut On" Then AddLineBP(DartPt1, FCenterHem)

            dpP1.X = FSideHip.X + 0.25
            dpP1.Y = FSideHip.Y
            FilledRectangleMarking(FSideHip)

            If udtStyle.LClosure = 15 Then FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)

            ' draw the hip dart left
            If udtMeas.SeatedFigure Then

                ' The seated hip markings for the gore run from the side hip to the dart line,
                ' with arc markings 0.5 above and below bending 0.25 left of the dart.
                dpP1.X = LDart1.X
                dpP1.Y = FSideHip.Y
                DrawDartCenter(FSideHip, dpP1)

                dpP0.X = LDart1.X
                dpP0.Y = FSideHip.Y - 0.5

                dpP1.X = LDart1.X - 0.25
                dpP1.Y = dpP0.Y
                DrawArcMarkings(dpP0, dpP1, FSideHip)


                dpP0.X = LDart1.X
                dpP0.Y = FSideHip.Y + 0.5

                dpP1.X = LDart1.X - 0.25
                dpP1.Y = dpP0.Y
                DrawArcMarkings(dpP0, dpP1, FSideHip)

            End If

            ' The grainline sits 3 units right of the side hip. It runs from 1 below the side
            ' waist to 2 above the side hem, so it stays inside the gore.
            dpP0.X = FSideHip.X + 3
            dpP0.Y = FSideWaist.Y - 1

            dpP1.X = FSideHip.X + 3
            dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)


            Select Case udtStyleText.TrainStyle

                Case "Cut On"

                    CutOnTrainPrincessFront(CfHem, FCenterHem, FSideHem)

                Case Else

                    ' The princess hem routine receives both dart points and the tip, so it can
                    ' shape the center and side hems separately.
                    SkirtFrontPrincessHemShapes(CfHem, FCenterHem, RDart1, LDart1, DartPt1, FSideHip, FSideHem)

            End Select


            If udtMeas.SeatedFigure Then DrawSkirtCrotchTuck(DartPt1, FSideHip)


            If udtMeas.SeatedFigure Then DrawFrontHipDart(FSideWaist, FSideHip, 109, colLSFront)

            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
            ' Seam allowances are added for each layer in turn, because each piece lives on its
            ' own layer.
            If udtSetting.SeamAll > 0 Then AddSeams(lyLSFront, colLSFront, True)


            ' The center panel label is placed 1 unit right of the dart.
            dpP0.X = DartPt1.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)


            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, lyLSFront)

            'separate the pieces
            GetSeparatePiecesFrontOffset(dpP0)
            ' The side-front layer is moved by the offset GetSeparatePiecesFrontOffset fills in.
            ' The X of that offset is kept in gdSideFrontXOffset for later use.
            SeparatePieces(lyLSFront, dpP0)

            gdSideFrontXOffset = dpP0.X

        Catch ex As Exception

            Dim sProcName As String = (System.Reflection.MethodInfo.GetCurrentMethod().Name)
            GeneralError(sProcName, ex)

        End Try

    End Sub

    'Draws the back of the straight goring skirt
    Friend Sub NEWStraightGoredSkirtBack()


        ' Like the plain back routine, this one has no error trap.
        gActiveCAD.SetLayer(-1, lyLBack)                     'Back layer
        gActiveCAD.SetColor(-1, colLBack)

        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        'DartPosition Left
        Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)

        'assign the right and left pts 
        RDart1.X = LDart1.X
        RDart1.Y = LDart1.Y

        'assign the dart pt
        DartPt1.X = RDart1.X
        ' The back dart tip lies LBDartLength below the waist.
        DartPt1.Y = LDart1.Y - udtSetting.LBDartLength

        'CB
        BCenterHem.X = RDart1.X
        BCenterHem.Y = CbHem.Y

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        'draw the back waistline
        Select Case udtStyle.LWaist

            Case 1, 3, 5, 7        'Internal Casing
                DrawSkirtGoredBackCasing(CbWaistPt, BSideWaist, LDart1, BSideHip)

            Case 2, 6

                AddLineBP(CbWaistPt, RDart1)
                ' This stores the full CB-to-side waist length, while only CB to the dart is drawn
                ' on the back layer.
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

            Case 4                                                          'yoke


                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)


                Select Case udtStyle.WaistFit

                    Case 3

                        BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth

                    Case Else

                        LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, BSideWaist)

                End Select

                CbWaistPt.Y = BSideWaist.Y
                LDart1.Y = CbWaistPt.Y
                RDart1.Y = LDart1.Y
                ' The yoke lowers the CB waist, both dart points and the tip by the same amount,
                ' just as on the front.
                DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth

                AddLineBP(CbWaistPt, LDart1)


        End Select

        'draw the CB seam
        SkirtBackSeams(CbWaistPt, CbHem)

        AddLineBP(LDart1, DartPt1)

        'cut on
        If udtStyleText.TrainStyle = "Cut On" Then AddLineBP(DartPt1, BCenterHem)

        FilledRectangleMarking(DartPt1)

        If udtStyle.BKickPleat Then
            ' The kick pleat is drawn only when the back closure or the lower closure code is 1.
            ' Or evaluates both sides.
            If udtStyle.BClosure = 1 Or udtStyle.LClosure = 1 Then

                DrawBackKickPleat(0)

            End If
        End If

        gActiveCAD.SetLayer(-1, lyLSBack)                     'Back side layer
        gActiveCAD.SetColor(-1, colLSBack)

        'draw the CB to the dart
        Select Case giGarmentType

            ' For dresses nothing is drawn from the side waist to the dart, whatever ULength is.
            ' Other garments draw it only for waist codes 2, 4 and 6.
            Case gtDress

                If Not udtStyle.ULength = 3 Then


                End If

            Case Else

                Select Case udtStyle.LWaist

                    Case 2, 4, 6

                        AddLineBP(BSideWaist, RDart1)


                End Select

        End Select

        ' The side-back gore's dart edge runs from the same waist point to the same tip as the
        ' back panel's edge.
        AddLineBP(RDart1, DartPt1)

        FilledRectangleMarking(DartPt1)

        'draw the back side seam
        If udtStyle.WaistFit = 3 Then

            Select Case udtStyle.LClosure
                Case 15

                    DrawMarkings(BSideWaist, BSideHip)

                Case Else


                    AddLineBP(BSideWaist, BSideHip)



            End Select


        Else


            AddArcBP(BSideWaist, BMidHip, BSideHip)

        End If

        Select Case udtStyle.HemlineSweep

            Case 3

                ' On the back, sweep 3 moves the side hem 1 unit toward negative X, the mirror of
                ' the front's +1.
                BSideHem.X = BSideHip.X - 1


            Case Else

                BSideHem.X = BSideHip.X

        End Select

        If udtStyle.SsBoxPleat Then

            'draw the box pleat
            DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)


        Else

            AddLineBP(BSideHip, BSideHem)


        End If

        'cut on
        If udtStyleText.TrainStyle = "Cut On" Then AddLineBP(DartPt1, BCenterHem)

        FilledRectangleMarking(BSideHip)

        ' The grainline sits 3 units left of the back side hip, spanning from 1 below the waist to
        ' 2 above the hem.
        dpP0.X = BSideHip.X - 3
        dpP0.Y = BSideWaist.Y - 1

        dpP1.X = BSideHip.X - 3
        dpP1.Y = BSideHem.Y + 2
        DrawGrainline(dpP0, dpP1)

        If udtStyle.LClosure = 15 Then BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)

        If udtMeas.SeatedFigure Then DrawBackHipDart(BSideWaist, BSideHip, 113, colLSBack)


        Select Case udtStyleText.TrainStyle


            Case "Cut On"



                CutOnTrainPrincessBack(CbHem, BCenterHem, BSideHem)

            Case Else


                SkirtBackPrincessHemShapes(CbHem, BCenterHem, LDart1, RDart1, DartPt1, BSideHip, BSideHem)


        End Select

        If udtSetting.SeamAll > 0 Then

            AddSeams(lyLBack, colLBack, True)
            AddSeams(lyLSBack, colLSBack, True)

        End If


        ' Both labels sit 4 below the CB waist, measured in from minus the body width: 0.5 in for
        ' the back panel and 5 in for the side back.
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        dpP0.X = -(gdBodyWidth - 5)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, lyLSBack)

        'separate the pieces
        GetSeparatePiecesBackOffset(dpP0)

        SeparatePieces(lyLSBack, dpP0)


        If udtStyle.SsBoxPleat Then

            'scoot the back of the skirt column over
            dpP0.X = dpP0.X - (udtSetting.PleatWidth * 3)

        Else


            dpP0.X = dpP0.X - 3


        End If

        ' Y is zeroed, so the back panel moves only horizontally, whatever Y the side-back offset
        ' had.
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)


    End Sub


End Module
