''' <summary>
''' Drafts the front and back of a sundress bodice, with a skirt below the waist unless the garment
''' is a jumpsuit, in two variants. The sheath variant uses bust and waist darts. The yoked variant
''' cuts a yoke off at the armhole curve and spreads the bodice below it for gathers. Each front
''' routine ends by calling its matching back routine, because the back reads gdFSideseamLength,
''' which only the front sets, to match its side seam. The module-level points and lengths are
''' shared working state that each step fills for the next. Fronts put centre front on x = 0, with
''' the side toward negative x; backs put centre back at x = -gdBodyWidth.
''' </summary>
Module modSheathSundress
    ''' <summary>
    ''' These are working points and lengths shared by all four routines. Each routine reloads
    ''' chest, hip, waist and fin lengths from the getters at its start instead of relying on values
    ''' from an earlier draft.
    ''' </summary>
    Dim BNeckPt As Point2d, YokeDepth As Double, BArmDepth, BUDartPoint, ArmscyeTop, ArmscyeBottom As Point2d, NeckPt, ShoulderPt, LArmMid, UarmMid As Point2d, BackFinLength As Double
    Dim SideDartCenter, SideDartPt, SideTop, SideBottom As Point2d
    Dim WaistLeftDart, WaistRightDart As Point2d, SideTopLength, SideBottomLength As Double
    Dim ShoulderLeft, ShoulderRight, BSideWaist As Point2d
    Dim dpP0, dpP1, dpP2 As Point2d
    Dim FChest, BChest, Depth As Double
    Dim CfNeckPt As Point2d, FWaist As Double, FSideWaist As Point2d
    Dim BustPt, FUDartPoint As Point2d
    Dim LegLength As Double
    Dim Int1, Int2, P0, P1, P2, P3, P4 As Point2d
    Dim FrontFinLength, FHip, BHip As Double, dAngle As Double
    Dim FArmDepth As Point2d, BustAdj, BWaist, HemAllowance As Double, FExtension, BExtension As Double

    Friend Sub SundressSheathFront()
        Dim Origin, DimPt2 As Point2d

        Try
            ' The shared measurements are loaded first, because every later step reads these
            ' module fields.
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetFrontDartPoint(FUDartPoint, dpP0)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            ' Depth is half the centre-back measurement, so Cb 16 gives 8. The side seam top is
            ' placed from this level.
            Depth = udtMeas.Cb / 2

            'Front Side Seam - Infold Front to locate movements
            FChest = FChest - 1 / 2
            ' FChest has already been reduced by 1/2, so 9.5 becomes 9. FArmDepth is assigned
            ' right after this call, so whatever the call leaves in it is replaced.
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The side seam top is FChest from centre front, at Depth less Armdrop. FChest 9, Cb
            ' 16 and Armdrop 1 give (-9, 7).
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop
            ' Locate is given FUDartPoint, the front neck point and 1.25 times BustRadius, and
            ' returns Origin. Origin is the bend used by the default neckline.
            Call Locate(FUDartPoint, gdpFNeckPt, udtMeas.BustRadius * 1.25, Origin)
            DimPt2.X = 0
            ' Neckline 22 starts centre front 2 more in Y than the arm depth, so arm depth 7 gives
            ' 9. Every other neckline starts level with the arm depth.
            Select Case udtStyle.FNeckline
                Case 22
                    DimPt2.Y = FArmDepth.Y + 2
                Case Else
                    DimPt2.Y = FArmDepth.Y
            End Select
            Call GetExtensions(FExtension, BExtension)
            Call DrawAlternateCenterFront(DimPt2, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)
            Call DrawBustPt(BustAdj)
            ' Neckline 22 is one arc from centre front to the side seam top, bowed through a point
            ' 1/4 from centre. Other necklines are two straight lines through Origin.
            Select Case udtStyle.FNeckline
                Case 22
                    dpP0.X = 0
                    dpP0.Y = DimPt2.Y
                    dpP1.X = -1 / 4
                    dpP1.Y = DimPt2.Y
                    Call AddArcBP(dpP0, dpP1, FArmDepth)
                Case Else
                    dpP0.X = 0
                    dpP0.Y = DimPt2.Y
                    Call AddLineBP(dpP0, Origin)
                    Call AddLineBP(Origin, FArmDepth)

            End Select
            ' Closures 3 and 4 carry the neckline across the extension, so the extension's top
            ' edge is closed.
            Select Case udtStyle.UClosure
                Case 3, 4
                    dpP0.X = 0
                    dpP0.Y = DimPt2.Y
                    dpP1.X = FExtension
                    dpP1.Y = DimPt2.Y
                    Call AddLineBP(dpP0, dpP1)
            End Select
            ' The upper darts must be drawn after FArmDepth is final, since that point is passed
            ' in.
            Call DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

            ' With side bust dart styles 1 or 2, the side seam is drawn in two pieces: arm depth
            ' to SideTop, and SideBottom to the waist. Its recorded length is the sum of the two,
            ' without the dart legs. WaistFit 3 first gives the waist point the same X as the seam
            ' piece above it, so the seam is vertical.
            Select Case udtStyle.FDarts
                Case 1
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = SideBottom.X
                    End If
                    Call AddLineBP(FArmDepth, SideTop)
                    Call AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    ' SundressSheathBack matches its side seam to this value, so it must be set
                    ' before the back is drafted.
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case 2
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = SideBottom.X
                    End If
                    Call AddLineBP(FArmDepth, SideTop)
                    Call AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                    ' For style 2 with WaistFit 3, the whole waist point moves onto SideBottom
                    ' after the length is taken. The skirt therefore starts at the dart's lower
                    ' leg.
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = SideBottom.X
                        FSideWaist.Y = SideBottom.Y
                    End If
                Case Else
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                    End If
                    Call AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select
            'Front Side Seam - Measure up Infold front to find hip point and draw skirt
            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If
            ' Jumpsuits stop at the waist here, so they get neither the skirt nor the seam
            ' allowances.
            If giGarmentType <> gtJumpsuit Then
                Call DrawSheathFrontSkirt(FSideWaist, FHip)
            End If
            'Add Seams
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUFront, colUFront, True)
            End If

            'JOIN CBACK
            Call SundressSheathBack()
            ' The back has just been drafted using the side seam length set above. The front label
            ' goes 4 from centre front and 1 short of Depth, e.g. (-4, 7) for Depth 8.
            dpP0.X = -4
            dpP0.Y = Depth - 1
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

        Catch ex As Exception
            ' The failing routine's name is passed to GeneralError with the exception.
            ' SundressSheathBack has no handler of its own, so its errors also arrive here when
            ' called from this routine.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the sheath back bodice and skirt. The back chest is narrowed by 1/2 like the front,
    ''' and then the side seam top is re-placed against the front side seam length. With no error
    ''' handler here, exceptions pass to the caller.
    ''' </summary>
    Friend Sub SundressSheathBack()
        Dim Origin As Point2d

        Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)
        Call GetWaist(FWaist, BWaist)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2
        ' The side seam lies BChest - 1/2 from centre back. Body width 20 and BChest 9.5 give x =
        ' -11, with y = Depth.
        BArmDepth.X = -(gdBodyWidth - (BChest - 1 / 2))
        BArmDepth.Y = Depth
        ' Locate is given the waist point, the arm depth and gdFSideseamLength, and writes
        ' BArmDepth back, tying the back side seam to the front's length.
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        Origin.X = -gdBodyWidth
        ' Origin is the centre-back neckline point, 2 short of the re-placed arm depth in Y, so it
        ' depends on the Locate result.
        Origin.Y = BArmDepth.Y - 2

        Call gActiveCAD.SetLayer(-1, lyUBack)
        Call gActiveCAD.SetColor(-1, colUBack)

        Call GetExtensions(FExtension, BExtension)
        Call DrawAlternateCenterBack(Origin, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        ' Layer and colour are set again after DrawAlternateCenterBack, so the neckline and side
        ' seam land on the back layer whatever that call leaves active.
        Call gActiveCAD.SetLayer(-1, lyUBack)
        Call gActiveCAD.SetColor(-1, colUBack)
        ' The back neckline arcs from centre back to the arm depth through a point 1/4 from centre
        ' back.
        dpP1.X = -(gdBodyWidth - 1 / 4)
        dpP1.Y = Origin.Y
        Call AddArcBP(Origin, dpP1, BArmDepth)
        ' WaistFit 3 moves the waist point to the arm depth's X, which makes the side seam
        ' vertical.
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        End If
        Call AddLineBP(BArmDepth, BSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then
            Call SheathBackWaistDarts()
        End If
        If giGarmentType <> gtJumpsuit Then
            Call DrawSheathBackSkirt(BSideWaist, BHip)
        End If
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
            Call AddSeams(lyUBack, colUBack, True)
        End If
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)

        ' GetSeparatePiecesBackOffset fills dpP0. That offset is passed to SeparatePieces for the
        ' back layer, and its X is kept in gdBackXOffset.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws the yoked front. One armhole curve is split at its middle: the upper half bounds the
    ''' yoke on its own layer, and the lower half tops the bodice, which is then spread by
    ''' YokeGathers before the skirt is drawn and the yoked back is called.
    ''' </summary>
    Friend Sub SundressYokedFront()
        ' This local NeckPt hides the module field of the same name, so assignments below do not
        ' reach that field.
        Dim NeckPt, BaseLine, FinPt As Point2d
        Dim MidArcPt, ArcPt As Point2d

        Try

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            Call BustCupAdjustment(BustAdj)
            Call GetHip(FHip, BHip)
            Call GetFrontDartPoint(FUDartPoint, dpP0)
            Call GetExtensions(FExtension, BExtension)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
            ' FArmDepth and FSideWaist are not assigned again before use, so the yoke rests on
            ' whatever this call leaves in them. GetChest and GetWaist are not called in this
            ' routine.
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)


            'Shoulder pt
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            UarmMid.X = ShoulderPt.X + 1 / 8
            UarmMid.Y = ShoulderPt.Y - 3 / 4

            '---------------------------------------------------------------------------
            ArmscyeTop.X = UarmMid.X + 1 / 4 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 1 / 4
            ' MidArcPt is the middle of the ArmscyeTop–LArmMid–FArmDepth arc, and LegLength is its
            ' full length. Both the yoke and the bodice armholes are cut from this one curve.
            Call LocateMidArc(ArmscyeTop, LArmMid, FArmDepth, MidArcPt)
            LegLength = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            ' Yoke styles 1 and 4 put the yoke seam at the arc middle. Other styles take
            ' FYokeDepth off its Y, and the yoke top P0 below follows the same rule from
            ' ArmscyeTop.
            Select Case udtStyle.YokeStyle
                Case 1, 4
                    YokeDepth = MidArcPt.Y
                Case Else
                    YokeDepth = MidArcPt.Y - udtSetting.FYokeDepth
            End Select

            NeckPt.X = 0
            NeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
            FinPt.X = 0
            FinPt.Y = FrontFinLength - udtSetting.CfExtension
            BaseLine.X = 0
            BaseLine.Y = YokeDepth
            Call gActiveCAD.SetLayer(-1, lyYFront)
            Call gActiveCAD.SetColor(-1, colYFront)

            'Draw the Yoke
            P0.X = 0
            Select Case udtStyle.YokeStyle
                Case 1, 4
                    P0.Y = ArmscyeTop.Y
                Case Else
                    P0.Y = ArmscyeTop.Y - udtSetting.FYokeDepth
            End Select
            ' Closures 2 and 17 draw centre front as a plain line. Other closures use DrawCF and,
            ' when there is a seam allowance, add marks SeamAll in from each end.
            Select Case udtStyle.UClosure
                Case 2, 17
                    Call AddLineBP(P0, BaseLine)
                Case Else
                    Call DrawCF(P0, BaseLine)
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = P0.X
                        dpP0.Y = P0.Y + udtSetting.SeamAll
                        dpP1.X = BaseLine.X
                        dpP1.Y = BaseLine.Y - udtSetting.SeamAll
                        Call DrawMarkings(dpP0, P0)
                        Call DrawMarkings(dpP1, BaseLine)
                    End If
            End Select
            ' Closures 3 and 4 close an extension FExtension wide over the yoke's full depth.
            ' Closure 5 makes it three times as wide, e.g. 3/4 for FExtension 1/4, and marks the
            ' single-width line inside it.
            Select Case udtStyle.UClosure
                Case 3, 4
                    dpP0.X = FExtension
                    dpP0.Y = BaseLine.Y
                    dpP1.X = FExtension
                    dpP1.Y = P0.Y
                    Call AddLineBP(dpP0, dpP1)
                    dpP0.X = 0
                    dpP0.Y = P0.Y
                    dpP1.X = FExtension
                    dpP1.Y = P0.Y
                    Call AddLineBP(dpP0, dpP1)
                    dpP0.X = 0
                    dpP0.Y = YokeDepth
                    dpP1.X = FExtension
                    dpP1.Y = YokeDepth
                    Call AddLineBP(dpP0, dpP1)
                Case 5
                    dpP0.X = FExtension * 3
                    dpP0.Y = BaseLine.Y
                    dpP1.X = FExtension * 3
                    dpP1.Y = P0.Y
                    Call AddLineBP(dpP0, dpP1)
                    dpP0.X = 0
                    dpP0.Y = P0.Y
                    dpP1.X = FExtension * 3
                    dpP1.Y = P0.Y
                    Call AddLineBP(dpP0, dpP1)
                    dpP0.X = 0
                    dpP0.Y = YokeDepth
                    dpP1.X = FExtension * 3
                    dpP1.Y = YokeDepth
                    Call AddLineBP(dpP0, dpP1)
                    dpP0.X = FExtension
                    dpP0.Y = BaseLine.Y
                    dpP1.X = FExtension
                    dpP1.Y = P0.Y
                    Call DrawMarkings(dpP0, dpP1)
            End Select

            ' P1 is 1 unit from ArmscyeTop in X, ending a short straight stretch before the yoke
            ' top turns to centre front. Style 2 curves that turn through a point 1/4 off centre.
            P1.X = ArmscyeTop.X + 1
            P1.Y = ArmscyeTop.Y
            Call AddLineBP(ArmscyeTop, P1)
            Select Case udtStyle.YokeStyle
                Case 2
                    dpP1.X = -1 / 4
                    dpP1.Y = P0.Y
                    Call AddArcBP(P1, dpP1, P0)
                Case Else
                    Call AddLineBP(P0, P1)
            End Select
            ' The yoke armhole runs from ArmscyeTop to MidArcPt, through a point 1/4 short of the
            ' arc's middle by length.
            Call LocatePtArc(ArmscyeTop, LArmMid, FArmDepth, LegLength / 2 - 1 / 4, ArcPt)
            Call AddArcBP(ArmscyeTop, ArcPt, MidArcPt)
            Select Case udtStyle.YokeStyle
                Case 2
                    dpP1.X = -1 / 4
                    dpP1.Y = BaseLine.Y
                    Call AddArcBP(MidArcPt, dpP1, BaseLine)
                Case Else
                    Call AddLineBP(BaseLine, MidArcPt)
            End Select

            Call gActiveCAD.SetLayer(-1, lyUFront)
            Call gActiveCAD.SetColor(-1, colUFront)
            ' On the bodice layer, the armhole reuses the lower part of the same curve, through a
            ' point 1/4 past the middle.
            Call LocatePtArc(ArmscyeTop, LArmMid, FArmDepth, LegLength / 2 + 1 / 4, ArcPt)

            ' The bodice top is spread for gathers. WaistFit 3 shifts the three points by
            ' YokeGathers in X. Otherwise they are turned about FSideWaist by the angle INCHtoRAD
            ' derives from that amount, each passed its own distance from the pivot.
            Select Case udtStyle.WaistFit
                Case 3
                    MidArcPt.X = MidArcPt.X - udtSetting.YokeGathers
                    ArcPt.X = ArcPt.X - udtSetting.YokeGathers
                    FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                Case Else
                    dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                    LegLength = LINELENGTH(MidArcPt, FSideWaist)
                    Call LinePt(FSideWaist, MidArcPt, LegLength, dAngle, MidArcPt)
                    LegLength = LINELENGTH(ArcPt, FSideWaist)
                    Call LinePt(FSideWaist, ArcPt, LegLength, dAngle, ArcPt)
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Call LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
            End Select
            ' The bodice's centre front starts at the yoke line BaseLine, not at the neckline.
            Call DrawAlternateCenterFront(BaseLine, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)
            Select Case udtStyle.YokeStyle
                Case 2
                    dpP1.X = -1 / 4
                    dpP1.Y = BaseLine.Y
                    Call AddArcBP(MidArcPt, dpP1, BaseLine)
                Case Else
                    Call AddLineBP(BaseLine, MidArcPt)
            End Select
            Call AddArcBP(FArmDepth, ArcPt, MidArcPt)
            ' The length is taken after the spread, so the yoked back matches the moved arm depth.
            ' Only WaistFit 1 and 2 draw the side seam. WaistFit 3 collapses the waist point onto
            ' the arm depth, so the skirt starts there.
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            Select Case udtStyle.WaistFit
                Case 1, 2
                    Call AddLineBP(FSideWaist, FArmDepth)
                Case 3
                    FSideWaist.X = FArmDepth.X
                    FSideWaist.Y = FArmDepth.Y
            End Select

            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If
            If giGarmentType <> gtJumpsuit Then
                Call DrawSheathFrontSkirt(FSideWaist, FHip)
            End If
            ' The front label sits 2 short of the arm depth in Y, and the yoke label 1/4 short of
            ' the yoke top.
            dpP0.X = -4
            dpP0.Y = FArmDepth.Y - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)
            dpP0.X = -4
            dpP0.Y = P0.Y - 1 / 4
            gsPieceName = "Yoke Front"
            Call DrawText(dpP0, lyYFront)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUFront, colUFront, True)
            End If
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
                Call AddSeams(lyYFront, colYFront, True)
            End If
            ' The yoke, drafted over the bodice, gets an offset of 0, 4 through SeparatePieces
            ' before the back is drafted.
            dpP0.X = 0
            dpP0.Y = 4
            Call SeparatePieces(lyYFront, dpP0)
            Call SundressYokedBack()

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the yoked back as a mirror of the yoked front, with centre back at x = -gdBodyWidth. X
    ''' offsets flip sign and the spread angle is negated. There is no error handler here, so
    ''' exceptions pass to the caller.
    ''' </summary>
    Friend Sub SundressYokedBack()
        Dim Origin, MidArcPt, ArcPt As Point2d
        Dim Spl, Wpt As Point2d

        Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)
        Call GetWaist(FWaist, BWaist)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2
        ' The back chest is not reduced by 1/2 here, unlike the sheath back: body width 20 and
        ' BChest 9.5 give x = -10.5.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' Locate is given the back neck point, the back shoulder and gdFShLth, the front shoulder
        ' length, and returns the new ShoulderPt.
        Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        UarmMid.X = ShoulderPt.X - 1 / 8
        UarmMid.Y = ShoulderPt.Y - 3 / 4

        ArmscyeTop.X = UarmMid.X - 1 / 4 + udtSetting.BChestWidth
        ' ArmscyeTop uses the Depth-based arm depth. BArmDepth changes only afterwards, in
        ' CalcBackArmDepth, so this order fixes the yoke level before the side seam is matched.
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 1 / 4
        'Draw back side seam
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        Call LocateMidArc(ArmscyeTop, LArmMid, BArmDepth, MidArcPt)
        LegLength = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)

        Select Case udtStyle.YokeStyle
            Case 1, 4
                YokeDepth = MidArcPt.Y
            Case Else
                YokeDepth = MidArcPt.Y - udtSetting.BYokeDepth
        End Select

        Origin.X = -gdBodyWidth
        Origin.Y = YokeDepth
        Spl.X = -gdBodyWidth
        Spl.Y = BackFinLength - udtSetting.CbExtension
        Wpt.X = -gdBodyWidth
        ' Wpt is the centre-back end of the yoke seam, where the bodice's centre back later
        ' starts.
        Wpt.Y = YokeDepth

        'Draw the Yoke
        Call gActiveCAD.SetLayer(-1, lyYBack)
        Call gActiveCAD.SetColor(-1, colYBack)
        P0.X = -gdBodyWidth
        Select Case udtStyle.YokeStyle
            Case 1, 4
                P0.Y = ArmscyeTop.Y
            Case Else
                P0.Y = ArmscyeTop.Y - udtSetting.BYokeDepth
        End Select
        ' Closure 1 draws a plain centre-back line. Other closures use DrawCB between points
        ' SeamAll in from each end.
        Select Case udtStyle.BClosure
            Case 1

                Call AddLineBP(P0, Wpt)
            Case Else
                dpP0.X = Wpt.X
                dpP0.Y = Wpt.Y - udtSetting.SeamAll
                dpP1.X = P0.X
                dpP1.Y = P0.Y + udtSetting.SeamAll
                Call DrawCB(dpP0, dpP1)
        End Select

        ' This mirrors the front: P1 is 1 unit the other way in X, and the style-2 curve bends
        ' through a point 1/4 inside centre back.
        P1.X = ArmscyeTop.X - 1
        P1.Y = ArmscyeTop.Y
        Call AddLineBP(ArmscyeTop, P1)
        Select Case udtStyle.YokeStyle
            Case 2
                dpP1.X = P0.X + 1 / 4
                dpP1.Y = P0.Y
                Call AddArcBP(P1, dpP1, P0)
            Case Else
                Call AddLineBP(P0, P1)
        End Select
        Call LocatePtArc(ArmscyeTop, LArmMid, BArmDepth, LegLength / 2 - 1 / 4, ArcPt)
        Call AddArcBP(ArmscyeTop, ArcPt, MidArcPt)
        Select Case udtStyle.YokeStyle
            Case 2
                dpP1.X = -(gdBodyWidth - 1 / 4)
                dpP1.Y = Wpt.Y
                Call AddArcBP(MidArcPt, dpP1, Wpt)
            Case Else
                Call AddLineBP(Wpt, MidArcPt)
        End Select
        Call gActiveCAD.SetLayer(-1, lyUBack)
        Call gActiveCAD.SetColor(-1, colUBack)
        Call LocatePtArc(ArmscyeTop, LArmMid, BArmDepth, LegLength / 2 + 1 / 4, ArcPt)
        ' WaistFit 3 adds YokeGathers in X and resets BArmDepth.Y to Depth, dropping the height
        ' found by CalcBackArmDepth. Other fits turn the points about BSideWaist by -dAngle.
        Select Case udtStyle.WaistFit
            Case 3
                MidArcPt.X = MidArcPt.X + udtSetting.YokeGathers
                ArcPt.X = ArcPt.X + udtSetting.YokeGathers
                BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
                BArmDepth.Y = Depth
            Case Else
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
                LegLength = LINELENGTH(MidArcPt, BSideWaist)
                Call LinePt(BSideWaist, MidArcPt, LegLength, -dAngle, MidArcPt)
                LegLength = LINELENGTH(ArcPt, BSideWaist)
                Call LinePt(BSideWaist, ArcPt, LegLength, -dAngle, ArcPt)
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                Call LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
        End Select
        Call DrawAlternateCenterBack(Wpt, BackFinLength, HemAllowance, BExtension, 104, colUBack)
        Select Case udtStyle.YokeStyle
            Case 2
                dpP1.X = -(gdBodyWidth - 1 / 4)
                dpP1.Y = Wpt.Y
                Call AddArcBP(MidArcPt, dpP1, Wpt)
            Case Else
                Call AddLineBP(Wpt, MidArcPt)
        End Select
        Call AddArcBP(MidArcPt, ArcPt, BArmDepth)
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        End If
        Call AddLineBP(BArmDepth, BSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then
            Call SheathBackWaistDarts()
        End If
        If giGarmentType <> gtJumpsuit Then
            Call DrawSheathBackSkirt(BSideWaist, BHip)
        End If
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = P0.Y - 1 / 4
        gsPieceName = "Yoke Back"
        Call DrawText(dpP0, lyYBack)
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
            Call AddSeams(lyUBack, colUBack, True)
        End If
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
            Call AddSeams(lyYBack, colYBack, True)
        End If
        ' dpP0 is reused. The back layer takes the computed offset, then the yoke layer takes it
        ' with Y set to 4. gdBackXOffset records X after both calls.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)
        dpP0.Y = 4
        Call SeparatePieces(lyYBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub


End Module
