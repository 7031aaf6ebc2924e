' Drafts the skirt pieces for inset-pleat styles on the CAD drawing: a front and side front, a
' centre back and side back, a back cut away at the side for a pleated panel, and the five-pleat
' panel itself. Y = 0 is the hem level, the pieces rise from it, and back positions are written as
' negative X offsets. The routines pass points and lengths through module state rather than
' parameters. InsetPleatsSkirtFront leaves DartPt1 at the front dart tip, and
' InsetPleatsSkirtSideBack sets BInsetLength and dPanelHeight. InsetPleatsSkirtSideBack then calls
' SideseamInsetPanel last, which builds the panel from DartPt1, FInsetLength and BInsetLength.
' Each routine sets the layer and colour before drawing and switches them when it moves on to the
' next piece.
Option Strict Off
Option Explicit On

Partial Module modSkirtStyles

    ''' <summary>
    ''' Drafts a back whose side is cut off at panel height, so the pleats sit in a separate panel.
    ''' It records BInsetLength, the width removed, and finishes by drawing that panel.
    ''' </summary>
    Friend Sub InsetPleatsSkirtSideBack()
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist,
                               BWaist)

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' Back edge of the cut-away strip. For example, body width 10 and dart position 3 give X =
        ' -7. SideseamInsetPanel later reassigns BDartPt1.X.
        BDartPt1.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        ' BMidHip sits 0.25 above the side hip on the same X. It serves as the middle point of the
        ' waist-to-hip side arc and of the LocatePtArc search used for the yoke.
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        '
        '   Add Waist and WB to hips and Hem
        '
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            ' Plain waist: a straight line, with gdBWaistLength taken between the same two points.
            Case 2, 6
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            ' Yoke style: the waist length is measured before the side waist is lowered, so it
            ' keeps the full waist. The side waist then drops by LYokeDepth, straight down for
            ' WaistFit 3 or along the hip arc otherwise. The CB waist is moved to the same Y so
            ' the yoke seam stays level.
            Case 4
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                Select Case udtStyle.WaistFit
                    Case 3
                        BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth
                    Case Else
                        LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, BSideWaist)
                End Select
                CbWaistPt.Y = BSideWaist.Y
                AddLineBP(CbWaistPt, BSideWaist)
        End Select
        SkirtBackSeams(CbWaistPt, CbHem)
        ' WaistFit 3 keeps a straight side seam, matching the straight yoke drop above; other fits
        ' curve through BMidHip.
        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(BSideWaist, BSideHip)
            Case Else
                AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select

        '   Extend the side seam below the hips
        dpP0.X = BSideHip.X
        ' dPanelHeight is module state. It is set here by the same rule SideseamInsetPanel uses,
        ' before that sub is called.
        dPanelHeight = udtSetting.KickPleatHeight
        ' Caps the panel top at the front side hip, so KickPleatHeight 10 with the hip at 8 gives
        ' a panel height of 8.
        If dPanelHeight > FSideHip.Y Then dPanelHeight = FSideHip.Y
        dpP0.Y = dPanelHeight
        ' The side seam runs straight down only to the panel top; below that, the pleated panel
        ' takes the place of the skirt side.
        AddLineBP(BSideHip, dpP0)

        dpP0.X = BSideHip.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = dPanelHeight

        '   Inset pleats( box & lap style - lives in side panel)
        '   Draw Back inset box pleat back panel
        AddLineBP(dpP0, dpP1)
        ' BInsetLength is the horizontal distance from the side hip to BDartPt1.X at panel height.
        ' SideseamInsetPanel adds it to the panel width.
        BInsetLength = LINELENGTH(dpP0, dpP1)
        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The side hem is moved to the inset edge at Y = 0, so the hemline and gdBHemline span
        ' only from the CB hem to the panel edge, plus gdBHemlineExt.
        BSideHem.X = BDartPt1.X
        BSideHem.Y = 0
        DrawHemline(CbHem, BSideHem)
        gdBHemline = LINELENGTH(CbHem, BSideHem) + gdBHemlineExt

        If udtMeas.SeatedFigure Then DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)

        If udtSetting.SeamAll > 0 Then
            DrawStraightBackHemline(CbHem, BSideHem)
            AddSeams(lyLBack, colLBack, True)
        End If

        If udtStyle.BKickPleat Then DrawBackKickPleat(0)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        ' Separation point left of both the inset and seven pleat widths: FInsetLength 4 and
        ' PleatWidth 2 give X = -18.
        dpP0.X = -(FInsetLength + 7 * udtSetting.PleatWidth)
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0) 'Separation lines across pleat panels

        ' Called last because the panel reads BInsetLength and dPanelHeight set above and switches
        ' to its own layer.
        SideseamInsetPanel()
    End Sub

    ''' <summary>
    ''' Draws the pleated panel from the front edge at DartPt1.X back to a computed back edge, with
    ''' five box pleats. Its width is both inset lengths plus five pleat widths.
    ''' </summary>
    Friend Sub SideseamInsetPanel()
        gActiveCAD.SetLayer(-1, lyLSFront)
        gActiveCAD.SetColor(-1, colLSFront)

        '   Inset pleats( box & lap style - by itself within side panel)
        '   Draw Front inset box pleat side panel, assume kick pleat heights the same
        dPanelHeight = udtSetting.KickPleatHeight
        ' Same cap as in InsetPleatsSkirtSideBack, so the panel top matches the height cut from
        ' the back.
        If dPanelHeight > FSideHip.Y Then dPanelHeight = FSideHip.Y

        Dim nPleats As Integer = 5
        Dim dPleatWidth As Double = udtSetting.PleatWidth

        ' For example, FInsetLength 4, BInsetLength 4 and PleatWidth 2 give 8 + 10 = 18.
        Dim dPleatTotalWidth As Double = (FInsetLength + BInsetLength) + (nPleats * dPleatWidth)
        '   Lines separating front and back inset panels
        Dim DPosn As Double = FInsetLength + (nPleats * dPleatWidth) / 2
        Dim DPosn1 As Double = BInsetLength + (nPleats * dPleatWidth) / 2
        Dim dP0val As Point2d

        dP0val.X = DartPt1.X - DPosn
        dP0val.Y = dPanelHeight

        ' Replaces the back edge set by the back routine with one measured from the front edge:
        ' DartPt1.X - 18 in the example.
        BDartPt1.X = DartPt1.X - dPleatTotalWidth

        ' draw a line from bottom of FDartPt1 to 
        ' centerline of waist
        dpP0.X = DartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = DartPt1.X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' draw a line from bottom of FDartpt1 to BDartpt1
        dpP0.X = DartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = dPanelHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = DartPt1.X
        dpP0.Y = 0
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        ' The hemline crosses the full panel width at Y = 0. gdFHemline is reset to that width
        ' plus gdFHemlineExt.
        DrawHemline(dpP0, dpP1)
        gdFHemline = LINELENGTH(dpP0, dpP1) + gdFHemlineExt

        dpP1.X = dP0val.X
        dpP1.Y = 0
        ' Centre pleat: a fold line at dP0val with a line half a pleat width on each side, so each
        ' pleat spans PleatWidth.
        DrawPleatCenter(dP0val, dpP1)
        ' draw outer fold
        dpP0.X = dP0val.X + (dPleatWidth / 2)
        dpP0.Y = dPanelHeight
        dpP1.X = dP0val.X + (dPleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        ' draw inner fold
        dpP0.X = dP0val.X - (dPleatWidth / 2)
        dpP0.Y = dPanelHeight
        dpP1.X = dP0val.X - (dPleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        ' draw 2nd line of pleats
        dpP0.X = DartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = dP0val.X
        dpP1.Y = dPanelHeight
        ' LegLength is the distance from the centre pleat to the front edge, which equals DPosn.
        ' The next two pleats sit at one third and two thirds of it: with 9, at +3 and +6, and the
        ' edge at +9.
        LegLength = LINELENGTH(dpP0, dpP1)
        dpP0.X = dP0val.X + (LegLength / 3)
        dpP0.Y = dPanelHeight
        dpP1.X = dP0val.X + (LegLength / 3)
        dpP1.Y = 0
        DrawPleatCenter(dpP0, dpP1) ' draw fold down center
        ' draw outer fold
        dpP0.X = (dP0val.X + (LegLength / 3)) - (dPleatWidth / 2)
        dpP0.Y = dPanelHeight
        dpP1.X = (dP0val.X + (LegLength / 3)) - (dPleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)
        ' draw inner fold
        dpP0.X = (dP0val.X + (LegLength / 3)) + (dPleatWidth / 2)
        dpP0.Y = dPanelHeight
        dpP1.X = (dP0val.X + (LegLength / 3)) + (dPleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        dpP0.X = dP0val.X + ((LegLength / 3) * 2)
        dpP0.Y = dPanelHeight
        dpP1.X = dP0val.X + ((LegLength / 3) * 2)
        dpP1.Y = 0
        DrawPleatCenter(dpP0, dpP1) ' draw fold down center
        ' draw outer fold
        dpP0.X = (dP0val.X + ((LegLength / 3) * 2)) - (dPleatWidth / 2)
        dpP0.Y = dPanelHeight
        dpP1.X = (dP0val.X + ((LegLength / 3) * 2)) - (dPleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)
        ' draw inner fold
        dpP0.X = (dP0val.X + ((LegLength / 3) * 2)) + (dPleatWidth / 2)
        dpP0.Y = dPanelHeight
        dpP1.X = (dP0val.X + ((LegLength / 3) * 2)) + (dPleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = dP0val.X
        dpP1.Y = dPanelHeight
        ' Same split toward the back edge. LegLength is now BInsetLength plus 2.5 pleat widths, 9
        ' in the example, putting pleats at -3 and -6. With the centre pleat this makes the five
        ' pleats that nPleats counts.
        LegLength = LINELENGTH(dpP0, dpP1)
        dpP0.X = dP0val.X - (LegLength / 3)
        dpP0.Y = dPanelHeight
        dpP1.X = dP0val.X - (LegLength / 3)
        dpP1.Y = 0
        DrawPleatCenter(dpP0, dpP1) ' draw fold down center
        ' draw outer fold
        dpP0.X = (dP0val.X - (LegLength / 3)) - (dPleatWidth / 2)
        dpP0.Y = dPanelHeight
        dpP1.X = (dP0val.X - (LegLength / 3)) - (dPleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)
        ' draw inner fold
        dpP0.X = (dP0val.X - (LegLength / 3)) + (dPleatWidth / 2)
        dpP0.Y = dPanelHeight
        dpP1.X = (dP0val.X - (LegLength / 3)) + (dPleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        dpP0.X = dP0val.X - ((LegLength / 3) * 2)
        dpP0.Y = dPanelHeight
        dpP1.X = dP0val.X - ((LegLength / 3) * 2)
        dpP1.Y = 0
        DrawPleatCenter(dpP0, dpP1) ' draw fold down center
        ' draw outer fold
        dpP0.X = (dP0val.X - ((LegLength / 3) * 2)) - (dPleatWidth / 2)
        dpP0.Y = dPanelHeight
        dpP1.X = (dP0val.X - ((LegLength / 3) * 2)) - (dPleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)
        ' draw inner fold
        dpP0.X = (dP0val.X - ((LegLength / 3) * 2)) + (dPleatWidth / 2)
        dpP0.Y = dPanelHeight
        dpP1.X = (dP0val.X - ((LegLength / 3) * 2)) + (dPleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        '   Add Seam allowances
        If udtSetting.SeamAll > 0 Then
            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = 0
            dpP1.X = DartPt1.X + udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = BDartPt1.X - udtSetting.SeamAll
            dpP0.Y = 0
            dpP1.X = BDartPt1.X - udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = -udtSetting.HemWidth
            dpP1.X = BDartPt1.X - udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            AddSeams(lyLSFront, colLSFront, False)
        End If

        '   Add Text
        dpP0.X = DartPt1.X - 3
        dpP0.Y = dPanelHeight - 2
        gsPieceName = "Pleated Panel"
        DrawText(dpP0, lyLSFront)

        dpP0.X = -4
        dpP0.Y = -2
        SeparatePieces(lyLSFront, dpP0) 'Separation lines across pleat panels
    End Sub

    ''' <summary>
    ''' Drafts the front and the side front from one outline split by the dart line, which runs from
    ''' the waist to the hem. Front lines go on lyLFront and side front lines on lyLSFront. Any
    ''' exception is passed to GeneralError with this method's name, and drawing stops at the
    ''' failing step.
    ''' </summary>
    Friend Sub InsetPleatsSkirtFront()
        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist,
                               BWaist)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            '   Add Waist and WB to hips and Hem / Reset FDartPt1 to front parts dartpt
            Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
            LDart1.X = RDart1.X
            LDart1.Y = RDart1.Y
            DartPt1.X = RDart1.X
            DartPt1.Y = RDart1.Y - udtSetting.LFDartLength
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawSkirtGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, FSideHip)
                ' Only the CF-to-dart segment belongs to the front piece, though the waist length
                ' is still measured CF to side. The side segment is added on the side front layer
                ' for styles 2, 4 and 6.
                Case 2, 6
                    AddLineBP(CfWaistPt, RDart1)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                ' Yoke style: the waist points are lowered as in the back. The dart tip also moves
                ' down by LYokeDepth, keeping the dart's length below the yoke seam.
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
                    DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth
                    AddLineBP(CfWaistPt, RDart1)
            End Select

            SkirtFrontSeams(CfWaistPt, CfHem)

            ' The dart leg then continues straight down to Y = 0, forming the seam between the
            ' front and the side front.
            AddLineBP(RDart1, DartPt1)

            ' draw a line from bottom of dartpt1 to 
            ' centerline of waist
            dpP1.X = DartPt1.X
            dpP1.Y = 0
            AddLineBP(DartPt1, dpP1)

            dpP0.X = DartPt1.X
            dpP0.Y = DartPt1.Y
            FilledRectangleMarking(dpP0)

            dpP1.X = DartPt1.X
            dpP1.Y = 0
            ' The front hem runs from CfHem only to the dart line.
            DrawHemline(CfHem, dpP1)
            '   SUB Add Dart Centreline if seated figure
            If udtMeas.SeatedFigure Then
                'Lines at hip level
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
            ' From here the lines belong to the side front, which redraws the shared dart edge so
            ' the piece is closed on its own layer.
            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)

            '   Draw Front inset box pleat side panel
            Select Case udtStyle.LWaist
                Case 2, 4, 6
                    AddLineBP(FSideWaist, LDart1)
            End Select
            AddLineBP(LDart1, DartPt1)

            '   line from bottom of FDartPt1 to
            '   centerline of waist
            dpP1.X = DartPt1.X
            dpP1.Y = 0
            AddLineBP(DartPt1, dpP1)

            ' Notch line
            FilledRectangleMarking(DartPt1)

            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select

            ' Add a line down
            FSideHem.X = FSideHip.X
            FSideHem.Y = 0
            AddLineBP(FSideHip, FSideHem)

            FilledRectangleMarking(FSideHip)

            'Add hemline
            dpP1.X = DartPt1.X
            dpP1.Y = 0
            DrawHemline(FSideHem, dpP1)

            If udtMeas.SeatedFigure Then DrawSkirtCrotchTuck(DartPt1, FSideHip)

            If udtMeas.SeatedFigure Then DrawFrontHipDart(FSideWaist, FSideHip, 109, colLSFront)

            ' Each AddSeams call names its layer, so front seams are added after the layer switch.
            ' The side front hem is drawn between the two calls.
            If udtSetting.SeamAll > 0 Then
                AddSeams(lyLFront, colLFront, True)
                DrawStraightSideFrontHemline(DartPt1.X, FSideHip, 0)
                AddSeams(lyLSFront, colLSFront, True)
            End If

            '   Add Text
            dpP0.X = DartPt1.X + 0.5
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)

            dpP0.X = FSideHip.X + 2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"

            DrawText(dpP0, lyLSFront)

            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(lyLSFront, dpP0) 'Separation lines across pleat panels

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts a centre back that ends at KickPleatHeight instead of the hem, and a side back that
    ''' runs down the dart line to Y = 0. It finishes with BackInsetPanelBtns.
    ''' </summary>
    Friend Sub InsetPleatsSkirtBack()
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        ' Mirror of the front: Locate from the CB waist gives LDart1, and the roles of LDart1 and
        ' RDart1 are swapped.
        Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
        RDart1.X = LDart1.X
        RDart1.Y = LDart1.Y
        DartPt1.X = RDart1.X
        DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        dpP1.X = CbWaistPt.X
        ' The CB line stops at KickPleatHeight; LClosure 1 draws a plain line, and other closures
        ' use DrawCB.
        dpP1.Y = udtSetting.KickPleatHeight

        Select Case udtStyle.LClosure
            Case 1
                AddLineBP(CbWaistPt, dpP1)
            Case Else
                DrawCB(CbWaistPt, dpP1)
        End Select

        '   Draws the back waist & WB and adds
        '   to the back panel.
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                DrawSkirtGoredBackCasing(CbWaistPt, BSideWaist, LDart1, BSideHip)
            Case 2, 6
                AddLineBP(CbWaistPt, RDart1)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            Case 4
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
                DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth
                AddLineBP(CbWaistPt, LDart1)
        End Select

        AddLineBP(LDart1, DartPt1)

        ' The dart leg stops at KickPleatHeight, and the horizontal line below closes the bottom
        ' of the centre back piece back to the CB X.
        dpP0.X = DartPt1.X
        dpP0.Y = udtSetting.KickPleatHeight
        AddLineBP(dpP0, DartPt1)

        FilledRectangleMarking(DartPt1)

        dpP0.X = DartPt1.X
        dpP0.Y = udtSetting.KickPleatHeight
        dpP1.X = CbWaistPt.X
        dpP1.Y = udtSetting.KickPleatHeight
        AddLineBP(dpP0, dpP1)

        '   Add Seam allowances
        If udtSetting.SeamAll > 0 Then
            ' Seam allowance at X = -gdBodyWidth: one extension SeamAll above the CB waist, and
            ' one SeamAll below the kick pleat height.
            dpP1.X = -gdBodyWidth
            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
            DrawCB(CbWaistPt, dpP1)

            dpP0.X = -gdBodyWidth
            dpP0.Y = udtSetting.KickPleatHeight
            dpP1.X = -gdBodyWidth
            dpP1.Y = udtSetting.KickPleatHeight - udtSetting.SeamAll
            DrawCB(dpP0, dpP1)
        End If

        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        Select Case udtStyle.LWaist
            Case 2, 4, 6
                AddLineBP(BSideWaist, RDart1)
        End Select

        ' The side back gets its own copy of the dart leg, and this copy runs the full length to
        ' the hem.
        AddLineBP(DartPt1, RDart1)

        ' draw a line from bottom of dartpt1 to 
        ' centerline of waist
        dpP1.X = DartPt1.X
        dpP1.Y = 0
        AddLineBP(DartPt1, dpP1)


        FilledRectangleMarking(DartPt1)

        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(BSideWaist, BSideHip)
            Case Else
                AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select

        ' Add a line down
        BSideHem.X = BSideHip.X
        BSideHem.Y = 0
        AddLineBP(BSideHip, BSideHem)

        FilledRectangleMarking(BSideHip)

        '
        '   Add Hemline
        '
        dpP1.X = DartPt1.X
        dpP1.Y = 0
        DrawHemline(BSideHem, dpP1)

        If udtMeas.SeatedFigure Then DrawBackHipDart(BSideWaist, BSideHip, 113, colLSBack)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyLBack, colLBack, True)
            DrawStraightSideBackHemline(DartPt1.X, BSideHip, 0)
            AddSeams(lyLSBack, colLSBack, True)
        End If

        '   Add Text
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"

        DrawText(dpP0, lyLBack)

        dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, lyLSBack)

        ' The side back is separated at FSideHip.X and the centre back 3 units further left.
        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(lyLSBack, dpP0) 'Separation lines across pleat panels

        dpP0.X = FSideHip.X - 3
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0) 'Separation lines across pleat panels

        BackInsetPanelBtns()
    End Sub

End Module
