' Drafts knit pant pattern pieces on CAD layers: bike shorts front and back, their crotch pad and
' pad lining, and a princess-seam pant front. Each routine sets the active layer and colour, fills
' the shared point variables through GetPantDimensions and the slack-length helpers, draws lines,
' arcs and markings, then adds seams and moves the finished pieces apart. BikeShortsFront drives
' the bike-shorts chain: it calls BikeShortsBack and then BikeShortsLiningFront, which calls
' BikeShortsLiningBack. Each back routine aligns its piece to the module-level BikeFCrotchPt and
' BikeFInseam, so the matching front routine must run first.
Imports ElraDor.modCalculations
Imports ElraDor.modCalcPantDarts
Imports ElraDor.modDartCalculations
Imports ElraDor.modLayerConstants
Imports ElraDor.modMarkings
Imports ElraDor.modPantLengths
Imports ElraDor.modSheathWaistDarts
Imports ElraDor.modStructures
Imports ElraDor.modText
Imports ElraDor.modWaistCasings

Partial Module modKnitPantStyles

#Region "BikeShorts"

    ''' <summary>
    ''' Draws the bike-shorts crotch pad on the side-front layer and then starts the back, lining
    ''' front and lining back routines. BikeShortsBack has no Try block of its own, so its
    ''' exceptions are reported here under this routine's name.
    ''' </summary>
    Friend Sub BikeShortsFront()
        Try

            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)

            ' BikeFCrotchPt is passed in the front crotch-point slot, so the pad uses its own
            ' crotch point and FCrotchPt is left for other styles.
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, BikeFCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, BikeFInseam)
            ' The knee point on the inseam lies out from the side hip by the grain offset, half
            ' the hem and the knee setting, at knee depth below the side waist plus the side-seam
            ' drop.
            InseamAtKnee.X = FSideHip.X + FGrain + (FHem / 2) + udtSetting.KneeCir
            InseamAtKnee.Y = (FSideWaist.Y - udtSetting.KneeDepth) + udtSetting.SsDrop

            ' Length options 1 and 2 anchor the inseam arc at the slack inseam point itself. Every
            ' other option anchors it at the knee point. In both cases the middle point sits a
            ' quarter unit off the anchor in Y.
            Select Case udtStyle.PantLenOption
                Case 1, 2
                    dpP0.X = BikeFInseam.X 'Locate a point on the Inseam 
                    dpP0.Y = BikeFInseam.Y + 0.25
                    LocatePtArc(BikeFCrotchPt, dpP0, BikeFInseam, 3, BikeFInseam)
                Case Else
                    dpP0.X = InseamAtKnee.X 'Locate a point on the Inseam 
                    dpP0.Y = InseamAtKnee.Y + 0.25
                    LocatePtArc(BikeFCrotchPt, dpP0, InseamAtKnee, 3, BikeFInseam)
            End Select

            ' Crotch curve from mid hip through mid crotch to the pad's crotch point.
            AddArcBP(FMidHip, FMidCrotch, BikeFCrotchPt)

            ' Both pad outline arcs end at the same point, 5 units left of the crotch point and 1
            ' unit off in Y, so the outline closes. For example, with BikeFCrotchPt at (12, -10)
            ' both arcs end at (7, -9).
            dpP0.X = BikeFCrotchPt.X - 5
            dpP0.Y = BikeFCrotchPt.Y + 2
            dpP1.X = BikeFCrotchPt.X - 5
            dpP1.Y = BikeFCrotchPt.Y + 1
            AddArcBP(FMidHip, dpP0, dpP1)

            ' Moves BikeFInseam a distance of -1 along the line toward the crotch point before it
            ' becomes the start of the lower pad arc.
            Locate(BikeFInseam, BikeFCrotchPt, -1, BikeFInseam)
            dpP0.X = BikeFInseam.X - 1
            dpP0.Y = BikeFInseam.Y + 0.5
            dpP1.X = BikeFCrotchPt.X - 5
            dpP1.Y = BikeFCrotchPt.Y + 1
            AddArcBP(BikeFInseam, dpP0, dpP1)

            ' The label goes 4 units left of the crotch point and 2 units below mid-hip level,
            ' inside the pad outline.
            dpP0.X = BikeFCrotchPt.X - 4
            dpP0.Y = FMidHip.Y - 2
            gsPieceName = "Crotch Padding"
            DrawText(dpP0, lyLSFront)

            'Add Seams
            If udtSetting.SeamAll > 0 Then
                AddSeams(lyLSFront, colLSFront, True)
            End If

            'Separate pieces for Jumpsuits
            Select Case giGarmentType
                Case gtJumpsuit
                    dpP0.X = 10
                    dpP0.Y = -25
                Case Else
                    dpP0.X = 10
                    dpP0.Y = 0
            End Select

            ' The back must run after the front has set BikeFCrotchPt and BikeFInseam, because
            ' AlignPieces there uses them as the target.
            BikeShortsBack()
            BikeShortsLiningFront()
        Catch ex As Exception
            Dim ProcName As String

            ProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' Mirrors the front pad for the back: X offsets change sign, and the finished piece is aligned
    ''' onto the front and then moved with it.
    ''' </summary>
    Friend Sub BikeShortsBack()

        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        ' Unlike the front, this passes FCrotchPt in the front slot, so BikeFCrotchPt keeps the
        ' value the front routine set.
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackBackPantLength(BSs, BInseam)
        ' The back knee point is measured the opposite way in X from the side hip: grain offset,
        ' half the hem and the knee setting are subtracted.
        BInseamAtKnee.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
        BInseamAtKnee.Y = (BSideWaist.Y - udtSetting.KneeDepth) + udtSetting.SsDrop

        Select Case udtStyle.PantLenOption
            Case 1, 2
                dpP0.X = BInseam.X 'Locate a point on the Inseam 
                dpP0.Y = BInseam.Y + 0.25
                LocatePtArc(BCrotchPt, dpP0, BInseam, 3, BInseam)
            Case Else
                dpP0.X = BInseamAtKnee.X  'Locate a point on the Inseam 
                dpP0.Y = BInseamAtKnee.Y + 0.25
                LocatePtArc(BCrotchPt, dpP0, BInseamAtKnee, 3, BInseam)
        End Select

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        ' The outline arcs run 5 units to the right of the back crotch point, mirroring the
        ' front's -5.
        dpP0.X = BCrotchPt.X + 5
        dpP0.Y = BCrotchPt.Y + 2
        dpP1.X = BCrotchPt.X + 5
        dpP1.Y = BCrotchPt.Y + 1
        AddArcBP(BMidHip, dpP0, dpP1)

        ' Shortens the inseam end by the same -1 step used on the front, so the two pads match at
        ' the inseam.
        Locate(BInseam, BCrotchPt, -1, BInseam)
        dpP0.X = BInseam.X + 1
        dpP0.Y = BInseam.Y + 0.5
        dpP1.X = BCrotchPt.X + 5
        dpP1.Y = BCrotchPt.Y + 1
        AddArcBP(BInseam, dpP0, dpP1)

        'Add Seams
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyLSBack, colLSBack, True)
        End If

        'Align pieces
        AlignPieces(lyLSBack, BCrotchPt, BInseam, BikeFCrotchPt, BikeFInseam)
        ' Moves the back geometry onto the side-front layer with the front colour, so the
        ' SeparatePieces call below moves both pieces together.
        ChangeSelectedLayer(lyLSBack, lyLSFront, colLSFront)

        'Separate pieces for Jumpsuits
        Select Case giGarmentType
            Case gtJumpsuit
                dpP0.X = 10
                dpP0.Y = -25
            Case Else
                dpP0.X = 10
                dpP0.Y = 0
        End Select
        SeparatePieces(lyLSFront, dpP0)
    End Sub

    ''' <summary>
    ''' Builds the pad lining front with the same geometry as the pad front, scales it up, labels it
    ''' and hands off to the lining back.
    ''' </summary>
    Friend Sub BikeShortsLiningFront()
        Try

            gActiveCAD.SetLayer(-1, lyLSSFront)
            gActiveCAD.SetColor(-1, colLSSFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, BikeFCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, BikeFInseam)

            InseamAtKnee.X = FSideHip.X + FGrain + (FHem / 2) + udtSetting.KneeCir
            InseamAtKnee.Y = (FSideWaist.Y - udtSetting.KneeDepth) + udtSetting.SsDrop

            Select Case udtStyle.PantLenOption
                Case 1, 2
                    dpP0.X = BikeFInseam.X 'Locate a point on the Inseam 
                    dpP0.Y = BikeFInseam.Y + 0.25
                    LocatePtArc(BikeFCrotchPt, dpP0, BikeFInseam, 3, BikeFInseam)
                Case Else
                    dpP0.X = InseamAtKnee.X 'Locate a point on the Inseam 
                    dpP0.Y = InseamAtKnee.Y + 0.25
                    LocatePtArc(BikeFCrotchPt, dpP0, InseamAtKnee, 3, BikeFInseam)
            End Select

            AddArcBP(FMidHip, FMidCrotch, BikeFCrotchPt)

            dpP0.X = BikeFCrotchPt.X - 5
            dpP0.Y = BikeFCrotchPt.Y + 2
            dpP1.X = BikeFCrotchPt.X - 5
            dpP1.Y = BikeFCrotchPt.Y + 1
            AddArcBP(FMidHip, dpP0, dpP1)

            Locate(BikeFInseam, BikeFCrotchPt, -1, BikeFInseam)
            dpP0.X = BikeFInseam.X - 1
            dpP0.Y = BikeFInseam.Y + 0.5
            dpP1.X = BikeFCrotchPt.X - 5
            dpP1.Y = BikeFCrotchPt.Y + 1
            AddArcBP(BikeFInseam, dpP0, dpP1)
            ' The lining is scaled 1.45 times in X and 1.35 times in Y about dpP0, which still
            ' holds the lower arc's middle point. For example, a pad 4 units wide and 2 tall
            ' becomes 5.8 by 2.7.
            Dim Scale As Point2d
            Scale.X = 1.45
            Scale.Y = 1.35
            ScaleSelectedPieces(lyLSSFront, dpP0, Scale)


            ' The label is positioned from FCrotchPt, not BikeFCrotchPt, at 4 units left and 2
            ' below mid-hip level.
            dpP0.X = FCrotchPt.X - 4
            dpP0.Y = FMidHip.Y - 2
            gsPieceName = "Crotch Pad Lining"
            DrawText(dpP0, lyLSSFront)

            ' No seams are added here. The lining back adds them once, after both lining pieces
            ' share the lining front layer.
            BikeShortsLiningBack()
        Catch ex As Exception
            Dim ProcName As String

            ProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' Lining back: builds the back pad on its own layer, scales it like the lining front, merges
    ''' it onto the lining front layer and adds seams to both.
    ''' </summary>
    Friend Sub BikeShortsLiningBack()

        gActiveCAD.SetLayer(-1, lyLSSBack)
        gActiveCAD.SetColor(-1, colLSSBack)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackBackPantLength(BSs, BInseam)

        BInseamAtKnee.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
        BInseamAtKnee.Y = (BSideWaist.Y - udtSetting.KneeDepth) + udtSetting.SsDrop

        Select Case udtStyle.PantLenOption
            Case 1, 2
                dpP0.X = BInseam.X 'Locate a point on the Inseam 
                dpP0.Y = BInseam.Y + 0.25
                LocatePtArc(BCrotchPt, dpP0, BInseam, 3, BInseam)
            Case Else
                dpP0.X = BInseamAtKnee.X  'Locate a point on the Inseam 
                dpP0.Y = BInseamAtKnee.Y + 0.25
                LocatePtArc(BCrotchPt, dpP0, BInseamAtKnee, 3, BInseam)
        End Select
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        dpP0.X = BCrotchPt.X + 5
        dpP0.Y = BCrotchPt.Y + 2
        dpP1.X = BCrotchPt.X + 5
        dpP1.Y = BCrotchPt.Y + 1
        AddArcBP(BMidHip, dpP0, dpP1)

        Locate(BInseam, BCrotchPt, -1, BInseam)
        dpP0.X = BInseam.X + 1
        dpP0.Y = BInseam.Y + 0.5
        dpP1.X = BCrotchPt.X + 5
        dpP1.Y = BCrotchPt.Y + 1
        AddArcBP(BInseam, dpP0, dpP1)
        Dim Scale As Point2d
        Scale.X = 1.45
        Scale.Y = 1.35
        ' Scaling happens before AlignPieces, so the aligned points are the scaled back points
        ' matched to the unscaled front BikeFCrotchPt and BikeFInseam.
        ScaleSelectedPieces(lyLSSBack, dpP0, Scale)

        'Align pieces
        AlignPieces(lyLSSBack, BCrotchPt, BInseam, BikeFCrotchPt, BikeFInseam)
        ChangeSelectedLayer(lyLSSBack, lyLSSFront, colLSSFront)

        'Add Seams
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyLSSFront, colLSSFront, True)
        End If


        'Separate pieces for Jumpsuits
        Select Case giGarmentType
            ' Lining pieces shift by (10, -25) for jumpsuits and by (10, 10) otherwise, which
            ' differs from the (10, 0) used for the shell pad.
            Case gtJumpsuit
                dpP0.X = 10
                dpP0.Y = -25
            Case Else
                dpP0.X = 10
                dpP0.Y = 10
        End Select
        SeparatePieces(lyLSSFront, dpP0)
    End Sub
#End Region

#Region "Princess Seam Pant Front"

    ''' <summary>
    ''' Draws a pant front split by a vertical princess seam into a centre front panel and a side
    ''' front panel on separate layers. The seam runs from the waist through the dart point straight
    ''' down to the hem.
    ''' </summary>
    Friend Sub PrincessSeamPantFront()
        ' Holds half the dart width, so each dart leg sits that far either side of the dart point.
        Dim Seam As Double = 0
        Try
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' Jumpsuit upper length 0 uses a real waist dart: width comes from GetFrontDartWidth
            ' and is halved. For example, a width of 2 puts the legs at DartPt1.X plus and minus
            ' 1. Upper length 3 takes its leg positions from the gdpEmpireFRDart and
            ' gdpEmpireFLDart values, which must already be set.
            If giGarmentType = gtJumpsuit Then
                If udtStyle.ULength = 0 Then
                    GetFrontDartPoint(DartPt1, dpP0)
                    Seam = GetFrontDartWidth(FWaist, Math.Abs(FSideHip.X))
                    If Not Seam = 0 Then Seam = Seam / 2
                    RDart1.X = DartPt1.X + Seam
                    RDart1.Y = CfWaistPt.Y
                    LDart1.X = DartPt1.X - Seam
                    LDart1.Y = RDart1.Y
                    DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
                ElseIf udtStyle.ULength = 3 Then
                    GetFrontDartPoint(DartPt1, dpP0)
                    RDart1.X = gdpEmpireFRDart.X
                    RDart1.Y = CfWaistPt.Y
                    LDart1.X = gdpEmpireFLDart.X
                    LDart1.Y = RDart1.Y
                    DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
                Else
                    ' Other jumpsuit lengths use a single point at FDartPosition along the
                    ' centre-front-to-side-waist line. Both legs coincide there, so the waist is
                    ' split with no intake.
                    Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
                    RDart1.Y = CfWaistPt.Y
                    LDart1.X = RDart1.X
                    LDart1.Y = RDart1.Y
                    DartPt1.X = RDart1.X
                    DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
                End If
            Else
                ' Non-jumpsuit pants use the same zero-width split point at FDartPosition. The
                ' dart point sits LFDartLength below the waist, directly under it.
                Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
                RDart1.Y = CfWaistPt.Y
                LDart1.X = RDart1.X
                LDart1.Y = RDart1.Y
                DartPt1.X = RDart1.X
                DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
            End If

            ' FMidSideHip, a quarter unit off the side hip, is the middle point of the curved side
            ' seam. FCenterHem puts the princess seam's hem end directly under the waist split at
            ' hem level.
            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25
            FCenterHem.X = RDart1.X
            FCenterHem.Y = Ss.Y

            'Draw waist casing
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            ' Waist options 1, 3, 5 and 7 draw a gored casing. Options 2, 4 and 6 draw only the
            ' centre-front waist segment here. The yardage front waist length is always the full
            ' centre-front-to-side-waist line.
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawPantsGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, LDart1, FSideHip)
                Case 2, 4, 6
                    AddLineBP(CfWaistPt, RDart1)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist) 'Calculate Front Waist lenght for yardage calculations
            End Select

            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            'Draw front 
            AddLineBP(RDart1, DartPt1)
            FilledCircleMarking(DartPt1)
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            ' The crotch arc length is kept so that the front crotch length below adds the
            ' straight centre-front line to it. For example, a centre-front line of 8 and an arc
            ' of 4 give 12.
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            ' Jumpsuits get their closure drawing instead of a plain centre-front line.
            If giGarmentType = gtJumpsuit Then
                DrawJumpsuitFrontClosures()
            Else

                AddLineBP(CfWaistPt, FMidHip)
            End If

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength 'Calculate Front Crotch lenght for yardage calculations

            'Add line from dart point to SS'
            dpP1.X = DartPt1.X
            dpP1.Y = Ss.Y
            AddLineBP(DartPt1, dpP1)

            ' The knee line is drawn only when the finished length is greater than knee depth
            ' minus crotch depth, meaning the leg reaches past the knee. For example, with knee
            ' depth 23 and crotch depth 10 the finished length must exceed 13.
            If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
                dpP0.X = DartPt1.X
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(dpP0, InseamAtKnee)
                gdFKneeWidth = LINELENGTH(dpP0, InseamAtKnee) 'Calculate Front Knee lenght for yardage calculations
            End If

            'Add the Fabric Grain Line 
            dpP0.X = DartPt1.X + 1
            dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
            dpP1.X = dpP0.X
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            'Add Seated Figure lines
            If udtMeas.SeatedFigure Then
                dpP0.X = FMidHip.X
                dpP0.Y = FSideHip.Y
                dpP1.X = DartPt1.X
                dpP1.Y = FSideHip.Y

                DrawDartCenter(dpP0, dpP1)
                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y + 0.5
                dpP1.X = FMidHip.X
                dpP1.Y = FSideHip.Y + 0.5
                DrawMarkings(dpP0, dpP1)
                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y - 0.5
                dpP1.X = FMidHip.X
                dpP1.Y = FSideHip.Y - 0.5
                DrawMarkings(dpP0, dpP1)
            End If

            'Draw front side
            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)
            Select Case udtStyle.LWaist
                Case 2, 4, 6
                    AddLineBP(FSideWaist, LDart1)
            End Select

            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            ' Waist fit 3 gives a straight side seam, drawn as markings when closure 15 (side
            ' buttons) is chosen. Every other fit curves the seam through FMidSideHip.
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

            ' Adds a segment down from the side hip of length 1 plus HipShape, for example 1.5
            ' when HipShape is 0.5. With a side placket it is drawn as markings instead.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            If udtStyleText.LStyle = "Side Placket" Then
                DrawMarkings(FSideHip, dpP1)
            Else

                AddLineBP(FSideHip, dpP1)

            End If
            'Add line from dart point to SS'
            dpP1.X = DartPt1.X
            dpP1.Y = Ss.Y
            AddLineBP(DartPt1, dpP1)
            ' Adds the side panel's knee segment, from SsAtKnee to the seam line, to the centre
            ' panel's, so gdFKneeWidth totals both panels.
            If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
                dpP1.X = DartPt1.X
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(SsAtKnee, dpP1)
                gdFKneeWidth = gdFKneeWidth + LINELENGTH(SsAtKnee, dpP1) 'Calculate Front Knee lenght for yardage calculations
            End If

            'Add the Fabric Grain Line 
            dpP0.X = FSideHip.X + (FGrain - 2)
            dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
            dpP1.X = FSideHip.X + (FGrain - 2)
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            DrawPrincessPantsFrontSSInseam(FCenterHem, FCenterHem, FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)

            ' Hemlines are drawn only for leg styles 1, 2 and 5 when seams are on. A jumpsuit with
            ' upper length 0 skips the hemline.
            Select Case udtStyle.PantLegStyle
                Case 1, 2, 5
                    If udtSetting.SeamAll > 0 Then
                        If giGarmentType = gtJumpsuit Then
                            If udtStyle.ULength = 0 Then
                            Else
                                DrawPrincessPantsFrontHemline(FCenterHem, FCenterHem, Ss, FSideHip, Inseam, FCrotchExt, CfWaistPt, FCrotchPt)
                            End If
                        Else
                            DrawPrincessPantsFrontHemline(FCenterHem, FCenterHem, Ss, FSideHip, Inseam, FCrotchExt, CfWaistPt, FCrotchPt)
                        End If
                    End If
            End Select

            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(DartPt1, FSideHip)
            End If

            If udtStyle.LClosure = 15 Then
                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If

            If udtMeas.SeatedFigure Then
                DrawFrontHipDart(FSideWaist, FSideHip, 109, colLSFront)
            End If


            ' Jumpsuit lengths 1 and 3 lift both panels by the waist Y plus 3, and length 2 by the
            ' waist Y plus 7. In each case the side panel also moves 4 units left.
            If giGarmentType = gtJumpsuit Then
                Select Case udtStyle.ULength
                    Case 1, 3
                        'Add Seams

                        If udtSetting.SeamAll > 0 Then
                            AddSeams(lyLFront, colLFront, True)
                        End If
                        If udtSetting.SeamAll > 0 Then
                            AddSeams(lyLSFront, colLSFront, True)
                        End If
                        dpP0.X = 0
                        dpP0.Y = -(CfWaistPt.Y + 3)
                        SeparatePieces(lyLFront, dpP0)
                        dpP0.X = -4
                        SeparatePieces(lyLSFront, dpP0)
                    Case 2
                        'Add Seams

                        If udtSetting.SeamAll > 0 Then
                            AddSeams(lyLFront, colLFront, True)
                        End If
                        If udtSetting.SeamAll > 0 Then
                            AddSeams(lyLSFront, colLSFront, True)
                        End If
                        dpP0.X = 0
                        dpP0.Y = -(CfWaistPt.Y + 7)
                        SeparatePieces(lyLFront, dpP0)
                        dpP0.X = -4
                        SeparatePieces(lyLSFront, dpP0)
                    ' Other upper lengths move the centre panel by the waist Y alone. The side
                    ' panel takes its X from GetSeparatePiecesFrontOffset and its Y is reset to
                    ' the same lift. For length 0 the pieces are moved onto the upper-front layers
                    ' before seams are added.
                    Case Else
                        'Separate and rename Upper Front and side
                        dpP0.X = 0
                        dpP0.Y = -CfWaistPt.Y
                        SeparatePieces(lyLFront, dpP0)

                        GetSeparatePiecesFrontOffset(dpP0)

                        dpP0.Y = -CfWaistPt.Y
                        SeparatePieces(lyLSFront, dpP0)

                        If udtStyle.ULength = 0 Then

                            ChangeJumpsuitLayers(lyLFront, lyUFront)
                        End If

                        If udtStyle.ULength = 0 Then

                            ChangeJumpsuitLayers(lyLSFront, lyUSFront)
                        End If

                        'Add Seams
                        If udtSetting.SeamAll > 0 Then
                            AddSeams(lyUFront, colUFront, True)
                        End If
                        If udtSetting.SeamAll > 0 Then
                            AddSeams(lyUSFront, colUSFront, True)
                        End If
                End Select
                ' Records the vertical shift applied to the jumpsuit pieces.
                gdSloperYOffset = -CfWaistPt.Y
            Else
                ' Plain pants label both panels one unit below dart point level, add seams to
                ' each, and then move the side panel 4 units left.
                dpP0.X = FSideHip.X + (FGrain + 0.5)
                dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
                gsPieceName = "Front"
                DrawStyleText(dpP0, lyLFront)
                dpP0.X = FSideHip.X + 2
                dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
                gsPieceName = "Side Front"
                DrawText(dpP0, lyLSFront)
                'Add Seams

                If udtSetting.SeamAll > 0 Then
                    AddSeams(lyLFront, colLFront, True)
                End If
                If udtSetting.SeamAll > 0 Then
                    AddSeams(lyLSFront, colLSFront, True)
                End If
                dpP0.X = -4
                dpP0.Y = 0
                SeparatePieces(lyLSFront, dpP0)
            End If
        Catch ex As Exception
            Dim ProcName As String

            ProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
        Exit Sub
    End Sub
#End Region
End Module
