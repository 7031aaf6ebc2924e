' Draws the pattern pieces for inset-pleat skirts in two layouts. In the first, each front and
' back half has a notch below dPanelHeight that runs from the side seam in to a vertical edge, and
' a separate pleated panel spans both notch widths plus five pleats. In the second, a zero-width
' dart line splits each half into a centre piece and a side piece. Each routine loads body points
' with GetKnitSkirtDimensions, draws waist, seams, side and hem, adds seam allowances only when
' SeamAll is positive, then labels the pieces and moves them apart with SeparatePieces. The
' routines share module-level state: NEWInsetPleatsSkirtSideFront sets dPanelHeight, DartPt1 and
' FInsetLength, NEWInsetPleatsSkirtSideBack reads dPanelHeight and sets BInsetLength, and
' NEWSideseamInsetPanel reads all of them, so this order of calls matters. Every line goes onto
' the layer chosen by the last SetLayer call, so the placement of those calls decides which piece
' owns a line.
Partial Module modSkirtStylesNEW

    ''' <summary>
    ''' Draws the front half for the notch layout. The side seam runs from waist to hip and then
    ''' down only to dPanelHeight. From there a horizontal edge goes in to DartPt1.X and a vertical
    ''' edge drops to the hem at Y = 0. The notch width, FInsetLength, later sizes the pleated
    ''' panel. Exceptions are caught and passed to GeneralError with this method's name.
    ''' </summary>
    Friend Sub NEWInsetPleatsSkirtSideFront()
        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            Call GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)


            ' FMidHip sits 0.25 above the side hip and is the middle point of the curved
            ' waist-to-hip seam, both where it is drawn and where LocatePtArc lowers the waist.
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            ' The notch top is the kick pleat height, clamped so it never rises above the side
            ' hip: KickPleatHeight 12 with FSideHip.Y 9 gives dPanelHeight 9. The back routine
            ' reuses this value.
            dPanelHeight = udtSetting.KickPleatHeight
            If dPanelHeight > FSideHip.Y Then dPanelHeight = FSideHip.Y
            ' The inner notch edge and the end of the front hem sit at the negated FDartPosition;
            ' FDartPosition 3 puts them at X = -3.
            DartPt1.X = -udtSetting.FDartPosition

            ' Only the listed waist types draw a waist line here; any other LWaist value leaves
            ' the waist undrawn and gdFWaistLength unchanged.
            Select Case udtStyle.LWaist

                Case enumWaist.ElasticCasing, enumWaist.InverseCasing, enumWaist.InsetBandWBFastener, enumWaist.ElasticBand 'Elastic casing / Inverse casing
                    Call DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)

                Case enumWaist.Elastic, enumWaist.IvSkirtynkle 'Elastic / Inverse skinkle straight Waist
                    Call AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                Case enumWaist.SkirtBand  'contoured waist
                    ' The length is taken before the yoke depth lowers the side waist, so it
                    ' measures the full waist rather than the lowered line.
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                    ' A straight side seam drops the waist point straight down by LYokeDepth.
                    ' Otherwise LocatePtArc recomputes FSideWaist from LYokeDepth and the same
                    ' waist, mid-hip and hip points that the side arc below is drawn through.
                    Select Case udtStyle.WaistFit

                        Case enumWaistType.Straight
                            FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth

                        Case Else
                            Call LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, FSideWaist)
                    End Select

                    ' Raising or lowering the centre front waist to the new side height keeps the
                    ' lowered waist line horizontal.
                    CfWaistPt.Y = FSideWaist.Y
                    Call AddLineBP(CfWaistPt, FSideWaist)
            End Select

            Call SkirtFrontSeams(CfWaistPt, CfHem)

            ' The side seam starts from FSideWaist, so in the SkirtBand case it begins at the
            ' lowered waist, not the original one.
            Select Case udtStyle.WaistFit

                Case enumWaistType.Straight
                    Call AddLineBP(FSideWaist, FSideHip)

                Case Else
                    Call AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select

            ' The side seam continues from the hip down to the notch top, then runs across to the
            ' inner edge. FInsetLength is that horizontal width: a side hip X of -10 with an inner
            ' edge at -3 gives 7.
            dpP0.X = FSideHip.X
            dpP0.Y = dPanelHeight
            Call AddLineBP(FSideHip, dpP0)
            dpP0.X = FSideHip.X
            dpP0.Y = dPanelHeight
            dpP1.X = DartPt1.X
            dpP1.Y = dPanelHeight
            Call AddLineBP(dpP0, dpP1)
            FInsetLength = LINELENGTH(dpP0, dpP1)
            dpP0.X = DartPt1.X
            dpP0.Y = dPanelHeight
            dpP1.X = DartPt1.X
            dpP1.Y = 0
            Call AddLineBP(dpP0, dpP1)

            ' The hem starts at the inner notch edge, not at the side seam, so gdHemLength holds
            ' the shortened length.
            FSideHem.X = DartPt1.X
            FSideHem.Y = 0
            Call DrawHemline(FSideHem, CfHem)
            gdHemLength = LINELENGTH(FSideHem, CfHem)

            ' A zero or negative SeamAll leaves only the net outline with no allowances.
            If udtSetting.SeamAll > 0 Then
                Call DrawStraightFrontHemline(FSideHem)
                Call AddSeams(lyLFront, colLFront, True)
            End If

            If udtMeas.SeatedFigure Then Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            If udtMeas.SeatedFigure Then Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            If udtStyle.FKickPleat Then Call DrawFrontKickPleat(0)
            ' The label is anchored 4 below the centre front waist height, at X = -4.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, lyLFront)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the back half the same way on the back layer, with BDartPt1 as the inner notch edge.
    ''' It has no Try block, so exceptions reach the caller. It ends by moving the back piece aside
    ''' and calling SideseamInsetPanel.
    ''' </summary>
    Friend Sub NEWInsetPleatsSkirtSideBack()
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        Call GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        ' The inner edge is measured from -gdBodyWidth: gdBodyWidth 20 and BTorsoDartPosition 4
        ' put it at X = -16.
        BDartPt1.X = -gdBodyWidth + udtSetting.BTorsoDartPosition

        ' As on the front, the arc middle point is 0.25 above the side hip.
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        Select Case udtStyle.LWaist

            Case enumWaist.ElasticCasing, enumWaist.InverseCasing, enumWaist.InsetBandWBFastener, enumWaist.ElasticBand  'Elastic casing / Inverse casing
                Call DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)

            Case enumWaist.Elastic, enumWaist.IvSkirtynkle 'Elastic / Inverse skinkle contoured Waist
                'MODIFICATION 4/1/09 to add angled lines from waist to CB instead of center
                Call AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

            Case enumWaist.SkirtBand 'contoured waist
                ' The back waist length is recorded before any yoke lowering, for the same reason
                ' as on the front.
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

                Select Case udtStyle.WaistFit

                    Case enumWaistType.Straight
                        BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth

                    Case Else
                        Call LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, BSideWaist)
                End Select

                ' The centre back waist follows the lowered side waist so the waist line stays
                ' horizontal.
                CbWaistPt.Y = BSideWaist.Y
                Call AddLineBP(CbWaistPt, BSideWaist)
        End Select

        Call SkirtBackSeams(CbWaistPt, CbHem)
        Select Case udtStyle.WaistFit

            Case enumWaistType.Straight
                Call AddLineBP(BSideWaist, BSideHip)

            Case Else
                Call AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select
        ' dPanelHeight is not recomputed here. It still holds the value clamped against the front
        ' hip, so both notches share one top height.
        dpP0.X = BSideHip.X
        dpP0.Y = dPanelHeight
        Call AddLineBP(BSideHip, dpP0)
        dpP0.X = BSideHip.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = dPanelHeight
        Call AddLineBP(dpP0, dpP1)
        ' BInsetLength, together with FInsetLength, sets the width of the pleated panel.
        BInsetLength = LINELENGTH(dpP0, dpP1)
        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        BSideHem.X = BDartPt1.X
        BSideHem.Y = 0
        Call DrawHemline(CbHem, BSideHem)
        ' The stored back hem length adds gdBHemlineExt to the drawn hem, which runs from centre
        ' back to the inner edge.
        gdBHemline = LINELENGTH(CbHem, BSideHem) + gdBHemlineExt

        If udtMeas.SeatedFigure Then Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)

        If udtSetting.SeamAll > 0 Then
            Call DrawStraightBackHemline(CbHem, BSideHem)
            Call AddSeams(lyLBack, colLBack, True)
        End If

        ' The back kick pleat is drawn only when the style asks for it.
        If udtStyle.BKickPleat Then
            Call DrawBackKickPleat(0)
        End If

        dpP0.X = -gdBodyWidth + 2
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, lyLBack)

        ' The back layer is shifted left by FInsetLength plus seven pleat widths: FInsetLength 7
        ' with PleatWidth 1 gives X = -14.
        dpP0.X = -(FInsetLength + 7 * udtSetting.PleatWidth)
        dpP0.Y = 0
        Call SeparatePieces(lyLBack, dpP0)
        Call SideseamInsetPanel()
    End Sub

    ''' <summary>
    ''' Draws the pleated panel as a rectangle from DartPt1.X leftwards to a new BDartPt1.X, and
    ''' from the hem at Y = 0 up to dPanelHeight. It holds five pleats, each a centre line with dart
    ''' legs pw/2 to either side. It needs FInsetLength, BInsetLength, DartPt1 and FSideHip from the
    ''' earlier routines, and it overwrites BDartPt1.X.
    ''' </summary>
    Friend Sub NEWSideseamInsetPanel()

        gActiveCAD.SetLayer(-1, lyLSFront)
        gActiveCAD.SetColor(-1, colLSFront)
        ' The clamp is repeated so the panel matches the notch height, provided FSideHip has not
        ' changed since the front was drawn.
        dPanelHeight = udtSetting.KickPleatHeight
        If dPanelHeight > FSideHip.Y Then dPanelHeight = FSideHip.Y

        Dim pw As Double
        Dim numpleats As Integer = 5
        Dim Tlength As Double

        pw = udtSetting.PleatWidth
        ' The panel width is both notch widths plus one pleat width per pleat: 7 + 6 + 5 × 1 = 18.
        Tlength = FInsetLength + BInsetLength + numpleats * pw
        Dim p1Ldart As Point2d
        ' The middle pleat sits where the front share ends, at the front notch width plus half the
        ' pleat allowance: 7 + 2.5 = 9.5. With DartPt1.X = -3, that puts it at X = -12.5.
        Dim flen As Double = FInsetLength + numpleats * pw / 2
        Dim blen As Double = BInsetLength + numpleats * pw / 2
        p1Ldart.X = DartPt1.X - flen
        p1Ldart.Y = dPanelHeight
        ' BDartPt1.X becomes the panel's left edge, -3 - 18 = -21, replacing the back notch
        ' position.
        BDartPt1.X = DartPt1.X - Tlength

        dpP0.X = DartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = DartPt1.X
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = DartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = dPanelHeight
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = DartPt1.X
        dpP0.Y = 0
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        ' gdFHemline stores the panel hem plus gdFHemlineExt.
        Call DrawHemline(dpP0, dpP1)
        gdFHemline = LINELENGTH(dpP0, dpP1) + gdFHemlineExt

        dpP1.X = p1Ldart.X
        dpP1.Y = 0

        ' Middle pleat: a centre line at -12.5 with legs at -12 and -13.
        Call DrawPleatCenter(p1Ldart, dpP1)

        dpP0.X = p1Ldart.X + pw / 2
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X + pw / 2
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = p1Ldart.X - pw / 2
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X - pw / 2
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = DartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X
        dpP1.Y = dPanelHeight
        ' LegLength is the distance from the front edge to the middle pleat, 9.5 in the example.
        ' Two more pleats go a third and two thirds of that distance toward the front edge: about
        ' -9.33 and -6.17.
        LegLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = p1Ldart.X + LegLength / 3
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X + LegLength / 3
        dpP1.Y = 0

        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = p1Ldart.X + LegLength / 3 - pw / 2
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X + LegLength / 3 - pw / 2
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = p1Ldart.X + LegLength / 3 + pw / 2
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X + LegLength / 3 + pw / 2
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = p1Ldart.X + LegLength / 3 * 2
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X + LegLength / 3 * 2
        dpP1.Y = 0

        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = p1Ldart.X + LegLength / 3 * 2 - pw / 2
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X + LegLength / 3 * 2 - pw / 2
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = p1Ldart.X + LegLength / 3 * 2 + pw / 2
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X + LegLength / 3 * 2 + pw / 2
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X
        dpP1.Y = dPanelHeight
        ' LegLength is now the distance from the back edge to the middle pleat, 18 - 9.5 = 8.5.
        ' The last two pleats go a third and two thirds of it toward the back edge: about -15.33
        ' and -18.17. That makes five pleats in all.
        LegLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = p1Ldart.X - LegLength / 3
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X - LegLength / 3
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = p1Ldart.X - LegLength / 3 - pw / 2
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X - LegLength / 3 - pw / 2
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = p1Ldart.X - LegLength / 3 + pw / 2
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X - LegLength / 3 + pw / 2
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = p1Ldart.X - LegLength / 3 * 2
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X - LegLength / 3 * 2
        dpP1.Y = 0

        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = p1Ldart.X - LegLength / 3 * 2 - pw / 2
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X - LegLength / 3 * 2 - pw / 2
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = p1Ldart.X - LegLength / 3 * 2 + pw / 2
        dpP0.Y = dPanelHeight
        dpP1.X = p1Ldart.X - LegLength / 3 * 2 + pw / 2
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        ' With allowances, both side edges are extended outward by SeamAll and down to -HemWidth,
        ' and a bottom line joins them at -HemWidth. AddSeams is then called with False, unlike
        ' the other pieces, which pass True.
        If udtSetting.SeamAll > 0 Then

            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = 0
            dpP1.X = DartPt1.X + udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = BDartPt1.X - udtSetting.SeamAll
            dpP0.Y = 0
            dpP1.X = BDartPt1.X - udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = -udtSetting.HemWidth
            dpP1.X = BDartPt1.X - udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)
            Call AddSeams(lyLSFront, colLSFront, False)
        End If

        ' The label sits 3 in from the front edge and 2 below the panel top.
        dpP0.X = DartPt1.X - 3
        dpP0.Y = dPanelHeight - 2
        gsPieceName = "Pleated Panel"
        Call DrawText(dpP0, lyLSFront)
        dpP0.X = -4
        dpP0.Y = -2

        ' The panel layer is moved by 4 left and 2 down.
        Call SeparatePieces(lyLSFront, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the front for the split layout. RDart1 and LDart1 start at the same waist point, so
    ''' the centre front and side front pieces share the line from there to DartPt1 and straight on
    ''' down to the hem. Lines drawn before the switch to lyLSFront belong to the centre front
    ''' piece, and lines drawn after it belong to the side front. Exceptions go to GeneralError.
    ''' </summary>
    Friend Sub NEWInsetPleatsSkirtFront()

        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            Call GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' Locate fills RDart1 from the centre front waist, the side waist and FDartPosition.
            ' LDart1 copies it, giving a dart of zero width, and DartPt1 lies LFDartLength below
            ' it.
            Call Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
            LDart1.X = RDart1.X
            LDart1.Y = RDart1.Y
            DartPt1.X = RDart1.X
            DartPt1.Y = RDart1.Y - udtSetting.LFDartLength
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            Select Case udtStyle.LWaist

                Case enumWaist.ElasticCasing, enumWaist.InverseCasing, enumWaist.InsetBandWBFastener, enumWaist.ElasticBand 'Elastic casing / Inverse casing
                    Call DrawSkirtGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, FSideHip)

                Case enumWaist.Elastic, enumWaist.IvSkirtynkle 'Elastic / Inverse skinkle contoured Waist
                    ' Only the centre front part of the waist, from CF to RDart1, is drawn here,
                    ' but gdFWaistLength still spans CF to the side waist.
                    Call AddLineBP(CfWaistPt, RDart1)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                Case enumWaist.SkirtBand  'contoured waist
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                    Select Case udtStyle.WaistFit

                        Case enumWaistType.Straight
                            FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth

                        Case Else
                            ' FMidHip is set from the side hip near the top of this procedure.
                            Call LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, FSideWaist)
                    End Select

                    ' All waist points follow the lowered side waist, and the dart tip drops by
                    ' LYokeDepth with them.
                    CfWaistPt.Y = FSideWaist.Y
                    RDart1.Y = CfWaistPt.Y
                    LDart1.Y = RDart1.Y
                    DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth

                    Call AddLineBP(CfWaistPt, RDart1)
            End Select

            ' The centre front piece's dividing line runs from the waist to the tip, marked with a
            ' filled rectangle, then straight down to the hem.
            Call SkirtFrontSeams(CfWaistPt, CfHem)
            Call AddLineBP(RDart1, DartPt1)
            dpP1.X = DartPt1.X
            dpP1.Y = 0
            Call AddLineBP(DartPt1, dpP1)

            dpP0.X = DartPt1.X
            dpP0.Y = DartPt1.Y
            Call FilledRectangleMarking(dpP0)

            dpP1.X = DartPt1.X
            dpP1.Y = 0
            Call DrawHemline(CfHem, dpP1)

            ' For a seated figure, a dart centre is drawn at hip height across the centre front
            ' piece, with markings 0.5 above and below it.
            If udtMeas.SeatedFigure Then
                dpP0.X = CfWaistPt.X
                dpP0.Y = FSideHip.Y
                dpP1.X = DartPt1.X
                dpP1.Y = FSideHip.Y
                Call DrawDartCenter(dpP0, dpP1)

                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y + 0.5
                dpP1.X = CfWaistPt.X
                dpP1.Y = FSideHip.Y + 0.5
                Call DrawMarkings(dpP0, dpP1)

                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y - 0.5
                dpP1.X = CfWaistPt.X
                dpP1.Y = FSideHip.Y - 0.5
                Call DrawMarkings(dpP0, dpP1)
            End If

            ' From here on, lines belong to the side front piece.
            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)
            ' The casing waist types draw no side front waist line at this point.
            Select Case udtStyle.LWaist
                Case enumWaist.Elastic, enumWaist.SkirtBand, enumWaist.IvSkirtynkle
                    Call AddLineBP(FSideWaist, LDart1)
            End Select

            Call AddLineBP(LDart1, DartPt1)
            dpP1.X = DartPt1.X
            dpP1.Y = 0
            Call AddLineBP(DartPt1, dpP1)
            Call FilledRectangleMarking(DartPt1)

            Select Case udtStyle.WaistFit

                Case enumWaistType.Straight
                    Call AddLineBP(FSideWaist, FSideHip)

                Case Else
                    Call AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select

            ' The side seam goes straight down from the hip to the hem at the hip's X.
            FSideHem.X = FSideHip.X
            FSideHem.Y = 0
            Call AddLineBP(FSideHip, FSideHem)
            Call FilledRectangleMarking(FSideHip)

            dpP1.X = DartPt1.X
            dpP1.Y = 0
            Call DrawHemline(FSideHem, dpP1)

            If udtMeas.SeatedFigure Then Call DrawSkirtCrotchTuck(DartPt1, FSideHip)
            If udtMeas.SeatedFigure Then Call DrawFrontHipDart(FSideWaist, FSideHip, 109, colLSFront)

            ' The front layer gets its allowances before DrawStraightSideFrontHemline runs, and
            ' the side front gets its allowances after it.
            If udtSetting.SeamAll > 0 Then

                Call AddSeams(lyLFront, colLFront, True)
                Call DrawStraightSideFrontHemline(DartPt1.X, FSideHip, 0)
                Call AddSeams(lyLSFront, colLSFront, True)

            End If

            dpP0.X = DartPt1.X + 0.5
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, lyLFront)
            dpP0.X = FSideHip.X + 2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"
            Call DrawText(dpP0, lyLSFront)
            ' Only the side front layer is moved, 3 to the left.
            dpP0.X = -3
            dpP0.Y = 0
            Call SeparatePieces(lyLSFront, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the back for the split layout. The centre back piece on the back layer stops at
    ''' KickPleatHeight, closed by a horizontal edge from the dividing line to centre back. The side
    ''' back piece on its own layer runs down to the hem. This routine has no Try block, makes no
    ''' hemline calculation call, and ends by calling BackInsetPanelBtns.
    ''' </summary>
    Friend Sub NEWInsetPleatsSkirtBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        Call GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        ' LDart1 is located from the centre back side, and RDart1 and DartPt1 are derived from it
        ' as on the front.
        Call Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
        RDart1.X = LDart1.X
        RDart1.Y = LDart1.Y
        DartPt1.X = RDart1.X
        DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        ' The centre back line runs from the waist down only to KickPleatHeight, which is not
        ' clamped here. A ButtonZipper closure draws a plain line; any other closure uses DrawCB.
        dpP1.X = CbWaistPt.X
        dpP1.Y = udtSetting.KickPleatHeight
        If udtStyle.LClosure = enumClosure.ButtonZipper Then
            Call AddLineBP(CbWaistPt, dpP1) 'Regular closure
        Else
            Call DrawCB(CbWaistPt, dpP1) 'Slash pocket closure
        End If

        Select Case udtStyle.LWaist

            Case enumWaist.ElasticCasing, enumWaist.InverseCasing, enumWaist.InsetBandWBFastener, enumWaist.ElasticBand 'Elastic casing / Inverse casing
                Call DrawSkirtGoredBackCasing(CbWaistPt, BSideWaist, LDart1, BSideHip)

            Case enumWaist.Elastic, enumWaist.IvSkirtynkle 'Elastic / Inverse skinkle contoured Waist
                ' Only the centre back part of the waist is drawn, while gdBWaistLength spans the
                ' whole back waist.
                Call AddLineBP(CbWaistPt, RDart1)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

            Case enumWaist.SkirtBand  'contoured waist
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

                Select Case udtStyle.WaistFit

                    Case enumWaistType.Straight
                        BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth

                    Case Else
                        ' BMidHip is set from the side hip near the top of this procedure.
                        Call LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, BSideWaist)
                End Select

                ' The waist points and the dart tip follow the yoke lowering, as on the front.
                CbWaistPt.Y = BSideWaist.Y
                LDart1.Y = CbWaistPt.Y
                RDart1.Y = LDart1.Y
                DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth
                Call AddLineBP(CbWaistPt, LDart1)
        End Select

        ' On the back piece, the dividing line stops at KickPleatHeight, and a horizontal edge
        ' closes it to centre back.
        Call AddLineBP(LDart1, DartPt1)
        dpP0.X = DartPt1.X
        dpP0.Y = udtSetting.KickPleatHeight
        Call AddLineBP(dpP0, DartPt1)
        Call FilledRectangleMarking(DartPt1)
        dpP0.X = DartPt1.X
        dpP0.Y = udtSetting.KickPleatHeight
        dpP1.X = CbWaistPt.X
        dpP1.Y = udtSetting.KickPleatHeight
        Call AddLineBP(dpP0, dpP1)
        ' The centre back allowance is two short DrawCB extensions at X = -gdBodyWidth: SeamAll
        ' above the waist and SeamAll below the kick pleat height.
        If udtSetting.SeamAll > 0 Then

            dpP1.X = -gdBodyWidth
            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
            Call DrawCB(CbWaistPt, dpP1)
            dpP0.X = -gdBodyWidth
            dpP0.Y = udtSetting.KickPleatHeight
            dpP1.X = -gdBodyWidth
            dpP1.Y = udtSetting.KickPleatHeight - udtSetting.SeamAll
            Call DrawCB(dpP0, dpP1)
        End If

        ' From here on, lines belong to the side back piece, which repeats the dividing line down
        ' to the hem.
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        Select Case udtStyle.LWaist
            Case enumWaist.Elastic, enumWaist.SkirtBand, enumWaist.IvSkirtynkle
                Call AddLineBP(BSideWaist, RDart1)
        End Select

        Call AddLineBP(DartPt1, RDart1)
        dpP1.X = DartPt1.X
        dpP1.Y = 0
        Call AddLineBP(DartPt1, dpP1)
        Call FilledRectangleMarking(DartPt1)

        Select Case udtStyle.WaistFit

            Case enumWaistType.Straight
                Call AddLineBP(BSideWaist, BSideHip)

            Case Else
                Call AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select
        BSideHem.X = BSideHip.X
        BSideHem.Y = 0
        Call AddLineBP(BSideHip, BSideHem)
        Call FilledRectangleMarking(BSideHip)

        ' The side back hem runs from the side seam to the dividing line.
        dpP1.X = DartPt1.X
        dpP1.Y = 0
        Call DrawHemline(BSideHem, dpP1)
        If udtMeas.SeatedFigure Then Call DrawBackHipDart(BSideWaist, BSideHip, 113, colLSBack)
        ' The back layer gets its allowances before the side back hemline is drawn, and the side
        ' back after it.
        If udtSetting.SeamAll > 0 Then

            Call AddSeams(lyLBack, colLBack, True)
            Call DrawStraightSideBackHemline(DartPt1.X, BSideHip, 0)
            Call AddSeams(lyLSBack, colLSBack, True)

        End If

        dpP0.X = -gdBodyWidth + 0.5
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, lyLBack)

        ' The side back label shares the X offset BTorsoDartPosition from -gdBodyWidth.
        dpP0.X = -gdBodyWidth + udtSetting.BTorsoDartPosition
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        Call DrawText(dpP0, lyLSBack)

        ' The side back layer is moved to X = FSideHip.X and the back layer to 3 less, both at Y =
        ' 0, before the button markings are added.
        dpP0.X = FSideHip.X
        dpP0.Y = 0
        Call SeparatePieces(lyLSBack, dpP0)
        dpP0.X = FSideHip.X - 3
        dpP0.Y = 0
        Call SeparatePieces(lyLBack, dpP0)
        Call BackInsetPanelBtns()
    End Sub
End Module
