''' <summary>
''' Drafts a knit top with an inset rib band as five flat pieces: bodice front, bodice back, rib
''' inset, lower front and lower back, each on its own CAD layer and color. InsetTopFront is the
''' entry point. It drafts the front, then calls the rib, back, lower front and lower back routines
''' in that order, and its Try/Catch reports any exception raised along the way through
''' GeneralError. The pieces share module-level point and length fields. InsetTopBack reuses the
''' Depth left by the front and the side-seam length the front stores globally, so it must run after
''' InsetTopFront. The rib spans y 3 to -3, between the bodice hem at y 3 and the lower pieces' top
''' edge at y -3.
''' </summary>
Module modKnitTops
    Dim CfTopPt As modStructures.Point2d   'return point for drawing lines
    Dim CbTopPt As modStructures.Point2d
    Dim CfBotPt As modStructures.Point2d
    Dim CbBotPt As modStructures.Point2d
    Dim BWaistDartPt As modStructures.Point2d
    Dim BArmDepth As modStructures.Point2d   'Point at armscye for back
    Dim BNeckPt As modStructures.Point2d
    Dim FSideHem As modStructures.Point2d
    Dim BSideHem As modStructures.Point2d
    Dim FSideHip As modStructures.Point2d
    Dim BSideHip As modStructures.Point2d
    Dim BUDartPoint As modStructures.Point2d
    Dim DartPt As modStructures.Point2d
    Dim FArmDepth As modStructures.Point2d   'Point at armscye for front
    Dim ArmscyeTop As modStructures.Point2d  'Top of distance between neck and armscye
    Dim ArmscyeBottom As modStructures.Point2d 'Bottom of distance between neck and armscye
    Dim ShoulderLeft As modStructures.Point2d
    Dim ShoulderRight As modStructures.Point2d
    Dim NeckPt As modStructures.Point2d
    Dim ShoulderPt As modStructures.Point2d
    Dim LArmMid As modStructures.Point2d
    Dim UarmMid As modStructures.Point2d

    Dim SideDartCenter As modStructures.Point2d
    Dim SideDartPt As modStructures.Point2d
    Dim WaistDartPt As modStructures.Point2d
    Dim WaistDartCenter As modStructures.Point2d
    Dim SideTop As modStructures.Point2d
    Dim SideBottom As modStructures.Point2d
    Dim WaistLeftDart As modStructures.Point2d
    Dim WaistRightDart As modStructures.Point2d
    Dim SideAtArm As modStructures.Point2d
    Dim BChest As Double
    Dim BSideWaist As modStructures.Point2d
    ''' <summary>
    ''' Scratch point reused for Locate inputs, line endpoints, text anchors and separation offsets,
    ''' so its value only holds until the next assignment in whichever routine is running.
    ''' </summary>
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d
    Dim FChest As Double
    ''' <summary>
    ''' Set by InsetTopFront and read again by InsetTopBack, which keeps the value the front left
    ''' here.
    ''' </summary>
    Dim Depth As Double
    Dim FSideWaist As modStructures.Point2d
    Dim FUDartPoint As modStructures.Point2d
    Dim Int1 As modStructures.Point2d
    Dim Int2 As modStructures.Point2d
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim P5 As modStructures.Point2d
    Dim P6 As modStructures.Point2d
    Dim P7 As modStructures.Point2d
    ''' <summary>
    ''' Both hem levels are reset to 3 in each draft, which places the bodice hem at y 3, level with
    ''' the top edge of the rib inset.
    ''' </summary>
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim MidChest As modStructures.Point2d
    Dim BustAdj As Double
    Dim HemAllowance As Double
    Dim ShldNeck As modStructures.Point2d
    Dim BShldArm As modStructures.Point2d
    Dim MidShlth As modStructures.Point2d
    Dim FExtension As Double
    Dim FLDartPoint As modStructures.Point2d
    ''' <summary>
    ''' Worked out from Depth and udtMeas.Cb, then used only to pull Depth upward by CbWaist minus
    ''' 0.375.
    ''' </summary>
    Dim CbWaist As Double
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last when the mirror-line entity handle is fetched.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Drafts the front bodice and then drives the other four pieces; exceptions from those calls
    ''' also land in this Catch, because they have no handler of their own.
    ''' </summary>
    Friend Sub InsetTopFront()
        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)

            FrontFinLength = 3
            BackFinLength = 3
            HemAllowance = udtSetting.SeamAll
            ' With Cb = 16: Depth = 8, CbWaist = (8 + 1) - 8 = 1, and Depth becomes 8 - (1 -
            ' 0.375) = 7.375, so the armhole level sits 0.625 below half of Cb.
            Depth = (udtMeas.Cb / 2)
            CbWaist = (Depth + 1) - (udtMeas.Cb / 2)
            Depth = Depth - (CbWaist - 0.375)
            'set points for armscye drop from chest
            dpP0.X = (-FChest)
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5

            Call DrawNecklineFront(0, FrontFinLength, BustAdj, HemAllowance, lyUFront, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' The front shoulder point is raised 0.25 only when a shoulder length is set, and then
            ' relocated along the neck-to-shoulder line by the negated ShoulderLength, overwriting
            ' ShoulderPt.
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            'Store shoulder length
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ' ArmscyeTop.Y is the midpoint between the shoulder and armhole-depth heights plus the
            ' chest-level setting; for example, shoulder y 20 and armhole y 10 give 15 +
            ' FChestLevel.
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            ' The armhole top and bottom points coincide, so the front armhole curve passes
            ' through one chest point.
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            Call DrawBustPt(0)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

            'draw left side with out darts
            FSideWaist.X = FArmDepth.X
            gdpFSideWaist.X = FSideWaist.X
            If udtStyle.FWaistStyle = 1 Then
                FSideWaist.Y = FrontFinLength
            End If
            Call AddLineBP(FArmDepth, FSideWaist)
            ' This length is later given to Locate in InsetTopBack, so the back side seam is laid
            ' out to the same length as the front.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Hem line from center front at the bodice hem level to the side seam.
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            Call AddLineBP(dpP0, FSideWaist)
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUFront, colUFront, True)
            End If
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

            ' Order matters: InsetTopBack depends on Depth and gdFSideseamLength set above.
            Call InsetTopRibPanel()
            Call InsetTopBack()
            Call InsetTopSkirtFront()
            Call InsetTopSkirtBack()
        Catch ex As Exception
            ' GetCurrentMethod here names InsetTopFront, even when the error came from one of the
            ' pieces called after it.
            Dim MethodName As String
            MethodName = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the back bodice with center back at x = -gdBodyWidth and the side seam BChest to the
    ''' right of it.
    ''' </summary>
    Friend Sub InsetTopBack()
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)

        BackFinLength = 3
        HemAllowance = udtSetting.SeamAll
        ' Called after the front has left Depth = Cb/2 - 0.625, CbWaist comes out as 0.375 and
        ' Depth is unchanged; with Cb = 16, CbWaist = 8.375 - 8 = 0.375.
        CbWaist = (Depth + 1) - (udtMeas.Cb / 2)
        Depth = Depth - (CbWaist - 0.375)
        Call DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = BArmDepth.X
        If udtStyle.BWaistStyle = 1 Then
            BSideWaist.Y = BackFinLength
        End If
        gdpBSideWaist.X = BSideWaist.X
        ' The back armhole point is moved along the side line from the waist so that the back side
        ' seam matches the front one.
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        ' This local NeckPt hides the module field, so whatever DrawBackShoulderLine does with it
        ' stays within this call.
        Dim NeckPt As modStructures.Point2d
        Call DrawBackShoulderLine(NeckPt, ShoulderPt)
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ' This mirrors the front armhole setup, with the horizontal offsets flipped because the
        ' back extends toward negative x.
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        Call DrawBackArmhole(NeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)

        Call AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        Call AddLineBP(dpP0, BSideWaist)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyUBack, colUBack, True)
        End If
        ' GetSeparatePiecesBackOffset fills dpP0; the back layer is shifted by it, and its x is
        ' kept as both the sloper and back offsets.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws the rib inset as a 6-unit-tall rectangle from y 3 to -3, 0.8 times the combined chest
    ''' width; for example, FChest 10 and BChest 9 give a width of 15.2.
    ''' </summary>
    Friend Sub InsetTopRibPanel()
        gActiveCAD.SetLayer(-1, lyFBelt)
        gActiveCAD.SetColor(-1, colFBelt)
        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)
        CfTopPt.X = 0
        CfTopPt.Y = 3
        CfBotPt.X = 0
        CfBotPt.Y = -3
        CbTopPt.X = -((FChest + BChest) * 0.8)
        CbTopPt.Y = 3
        CbBotPt.X = -((FChest + BChest) * 0.8)
        CbBotPt.Y = -3
        Call AddLineBP(CfTopPt, CfBotPt)
        Call AddLineBP(CbTopPt, CbBotPt)
        Call AddLineBP(CfTopPt, CbTopPt)
        Call AddLineBP(CfBotPt, CbBotPt)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyFBelt, colFBelt, False)
        End If
        dpP0.X = -(FChest / 2)
        dpP0.Y = 0
        gsPieceName = "Rib Inset"
        Call DrawText(dpP0, lyFBelt)
        ' The rib piece is shifted by (-5, -3) so it does not sit on top of the bodice and lower
        ' pieces.
        dpP0.X = -5
        dpP0.Y = -3
        Call SeparatePieces(lyFBelt, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the lower front from y -3 down to -FinLength, with width FChest; the center-front edge
    ''' depends on the front closure style.
    ''' </summary>
    Friend Sub InsetTopSkirtFront()

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)
        ' Only the front extension is used; the second argument is 0.
        Call GetExtensions(FExtension, 0)
        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)
        CfTopPt.X = 0
        CfTopPt.Y = -3
        CfBotPt.X = 0
        CfBotPt.Y = -udtSetting.FinLength
        FSideWaist.X = -FChest
        FSideWaist.Y = -3
        FSideHem.X = -FChest
        FSideHem.Y = -udtSetting.FinLength

        Select Case udtStyle.UClosure
            Case 2  'No Closure Details
                Call AddLineBP(CfTopPt, CfBotPt)
            ' For closure style 3, a rectangle of width FExtension is added to the right of center
            ' front for the snap or button overlap.
            Case 3  'Snaps or buttons
                Call DrawCF(CfTopPt, CfBotPt)
                dpP0.X = FExtension
                dpP0.Y = CfTopPt.Y
                Call AddLineBP(CfTopPt, dpP0)
                dpP1.X = FExtension
                dpP1.Y = CfBotPt.Y
                Call AddLineBP(CfBotPt, dpP1)
                Call AddLineBP(dpP0, dpP1)
            Case Else
                Call DrawCF(CfTopPt, CfBotPt)
                ' Any other closure style marks center front as a mirror line: the last entity's
                ' handle is fetched and tagged with mirror data.
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetMirrorLineXData(glEHandle0)
                If udtSetting.SeamAll > 0 Then
                    ' With seam allowance, the CF mark is extended past each edge; for example,
                    ' SeamAll 0.5 and FinLength 20 add segments from -2.5 to -3 and from -20 to
                    ' -20.5.
                    dpP0.X = 0
                    dpP0.Y = -(3 - udtSetting.SeamAll)
                    Call DrawCF(dpP0, CfTopPt)
                    dpP1.X = 0
                    dpP1.Y = -(udtSetting.FinLength + udtSetting.SeamAll)
                    Call DrawCF(CfBotPt, dpP1)
                End If
        End Select
        Call AddLineBP(CfTopPt, FSideWaist)
        Call AddLineBP(FSideWaist, FSideHem)
        Call AddLineBP(CfBotPt, FSideHem)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyLFront, colLFront, False)
        End If
        dpP0.X = -(FChest / 2)
        dpP0.Y = -5
        gsPieceName = "Lower Front"
        Call DrawText(dpP0, lyLFront)
        ' The lower front is shifted down 6 so it clears the rib inset.
        dpP0.X = 0
        dpP0.Y = -6
        Call SeparatePieces(lyLFront, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the lower back over the same y range as the lower front, from center back at
    ''' -gdBodyWidth to the side seam BChest to the right.
    ''' </summary>
    Friend Sub InsetTopSkirtBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)
        CbTopPt.X = -gdBodyWidth
        CbTopPt.Y = -3
        CbBotPt.X = -gdBodyWidth
        CbBotPt.Y = -udtSetting.FinLength
        BSideWaist.X = -(gdBodyWidth - BChest)
        BSideWaist.Y = -3
        BSideHem.X = -(gdBodyWidth - BChest)
        BSideHem.Y = -udtSetting.FinLength
        ' The back closure codes differ from the front: style 1 here is the plain edge, and every
        ' other style becomes a mirror line.
        Select Case udtStyle.BClosure
            Case 1 'NO closure details
                Call AddLineBP(CbTopPt, CbBotPt)
            Case Else
                Call DrawCB(CbTopPt, CbBotPt)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetMirrorLineXData(glEHandle0)
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = -(3 - udtSetting.SeamAll)
                    Call DrawCB(dpP0, CbTopPt)
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = -(udtSetting.FinLength + udtSetting.SeamAll)
                    Call DrawCB(CbBotPt, dpP1)
                End If
        End Select
        Call AddLineBP(CbTopPt, BSideWaist)
        Call AddLineBP(BSideWaist, BSideHem)
        Call AddLineBP(CbBotPt, BSideHem)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyLBack, colLBack, False)
        End If
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = -5
        gsPieceName = "Lower Back"
        Call DrawText(dpP0, lyLBack)
        ' The lower back is shifted by (-5, -6), matching the vertical drop of the lower front.
        dpP0.X = -5
        dpP0.Y = -6
        Call SeparatePieces(lyLBack, dpP0)
    End Sub

End Module
