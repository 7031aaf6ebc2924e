' Draws the slacks front and back pattern pieces, plain and side-placket, onto the active CAD
' drawing. Each routine fills the module's point and width fields through GetPantDimensions, then
' gets the hem ends of the side seam and inseam and the knee points from them. It then draws the
' waist, side hip, grainline, knee line, crotch curve, seams and hem on the current layer and
' colour. Finally it adds seam allowances, labels the piece and moves it into place with
' SeparatePieces. Along the way it writes shared globals such as the waist, crotch and knee
' lengths and the sloper offsets.
Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors
Imports System.Math
Imports DevExpress.Utils.Menu
Imports CADEngineCameo.NET
Imports ElraDor.modStructures

Partial Module modKnitPantStyles

#Region "Private Declarations"
    ''' <summary>
    ''' Module-level scratch geometry shared by every routine below; the routines overwrite the
    ''' points they read on each call, so a value left by an earlier piece is replaced before it is
    ''' used again.
    ''' </summary>
    Private HemAllowance As Double = 0.0#
    Private dFSideseamLength As Double = 0.0#

    Private bReturnVal As Boolean = False

    Private lLayer As Long = -1
    Private EHandle As Long = -1


    Private InseamAtHem As Point2d = New Point2d()
    Private gdpFSideseamAtHem As Point2d = New Point2d()

    Private gdpFInseam As Point2d = New Point2d()
    Private gdpFInseamAtHem As Point2d = New Point2d()
    Private gdFInseamLen As Double = 0.0#
    Private gdpFSsAtHem As Point2d = New Point2d()

    Private FCenterHem As Point2d = New Point2d()
    Private BCenterHem As Point2d = New Point2d()
    Private YokeSideWaist As Point2d = New Point2d()
    Private BackYokePt As Point2d = New Point2d()

    Private dYokeWidth As Double = 0.0#

    'frequently used point2d
    Private FMidCrotch As Point2d = New Point2d()
    Private BMidCrotch As Point2d = New Point2d()
    Private CfWaistPt As Point2d = New Point2d()
    Private CenterWaist As Point2d = New Point2d()
    Private BSideWaist As Point2d = New Point2d()
    Private SsPivotPt As Point2d = New Point2d()
    Private INPivotPt As Point2d = New Point2d()
    Private SsAtKnee As Point2d = New Point2d()
    Private InseamAtKnee As Point2d = New Point2d()
    Private BInseamAtKnee As Point2d = New Point2d()
    Private BCrotchPt As Point2d = New Point2d()
    Private BSs As Point2d = New Point2d()
    Private BInseam As Point2d = New Point2d()
    Private BikeFCrotchPt As Point2d = New Point2d()
    Private BikeFInseam As Point2d = New Point2d()

    'frequently used double
    Private InseamDiff As Double = 0.0#
    Private FSideHem As Point2d = New Point2d()
    Private BSideHem As Point2d = New Point2d()
    Private CenterHem As Point2d = New Point2d()
    Private Crotch As Double = 0.0#
    Private FWaist As Double = 0.0#
    Private BWaist As Double = 0.0#
    Private dAngle As Double = 0.0#
    Private FGrain As Double = 0.0#
    Private BGrain As Double = 0.0#
    Private FHem As Double = 0.0#
    Private BHem As Double = 0.0#
    Private BDart As Double = 0.0#
    Private FCrotchExt As Double = 0.0#
    Private BCrotchExt As Double = 0.0#
    Private CbWaistPt As Point2d = New Point2d()
    Private FSideWaist As Point2d = New Point2d()

    Private LDart1 As Point2d = New Point2d()
    Private DartPt1 As Point2d = New Point2d()
    Private RDart1 As Point2d = New Point2d()

    Private RDart2 As Point2d = New Point2d()
    Private LDart2 As Point2d = New Point2d()
    Private DartPt2 As Point2d = New Point2d()
    Private RDart3 As Point2d = New Point2d()
    Private LDart3 As Point2d = New Point2d()
    Private DartPt3 As Point2d = New Point2d()
    Private RDart4 As Point2d = New Point2d()
    Private LDart4 As Point2d = New Point2d()
    Private DartPt4 As Point2d = New Point2d()
    ''' <summary>
    ''' General-purpose temporary points reused for grainline ends, arc middles, label anchors and
    ''' separation offsets; each value lasts only until the next assignment in the same routine.
    ''' </summary>
    Private dpP0 As Point2d = New Point2d()
    Private dpP1 As Point2d = New Point2d()
    Private dpP2 As Point2d = New Point2d()
    ''' <summary>
    ''' Hem ends of the side seam and inseam as returned by the pant-length calls, later also passed
    ''' to the knee, seam and hemline routines.
    ''' </summary>
    Private Ss As Point2d = New Point2d()
    Private Inseam As Point2d = New Point2d()
    ''' <summary>
    ''' In the routines below this actually holds the arc length of the crotch curve from mid hip
    ''' through mid crotch to the crotch point, which is added to the straight upper crotch line to
    ''' give the total crotch length.
    ''' </summary>
    Private LegLength As Double = 0.0# 'length of side seam from hips to crotch
    Private ArcLength As Double = 0.0#
    Private CrotchInt As Point2d = New Point2d()
    Private MidCrotch As Point2d = New Point2d()
    Private FMidHip As Point2d = New Point2d()
    Private BMidHip As Point2d = New Point2d()
    Private FMidSideHip As Point2d = New Point2d()
    Private BMidSideHip As Point2d = New Point2d()
    Private FCrotchPt As Point2d = New Point2d()
    Private DartPoint As Point2d = New Point2d()
    Private BUDartPoint As Point2d = New Point2d()
    Private DartAngle As Double = 0.0#
    Private P0 As Point2d = New Point2d()
    Private P1 As Point2d = New Point2d()
    Private P2 As Point2d = New Point2d()
    Private P3 As Point2d = New Point2d()
    Private P4 As Point2d = New Point2d()
    Private P5 As Point2d = New Point2d()
    Private Int1 As Point2d = New Point2d()
    Private FCwd As Double = 0.0#
    Private BCwd As Double = 0.0#
    Private FSideHip As Point2d = New Point2d()
    Private BSideHip As Point2d = New Point2d()
    Private FExtension As Double = 0.0#
    Private BExtension As Double = 0.0#
#End Region


#Region "Slacks Front"

    ''' <summary>
    ''' Builds the front leg piece in a fixed order: sloper points, hem points, knee points, then
    ''' waist, side hip, grainline, crotch, seams and hem, and finally seam allowances and
    ''' placement, each step reading points set by the earlier ones.
    ''' </summary>
    Friend Sub SlacksFront()
        Try
            ' Layer and colour are set before anything is added so every entity of this piece
            ' lands on the lower-front layer.
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            '/* get slopers points */
            Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip,
                                   FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem,
                                   BHem, FCrotchExt, BCrotchExt)

            ' Ss and Inseam come back as the hem ends; GetFrontKneeLine then uses them with the
            ' sloper points to give SsAtKnee and InseamAtKnee.
            Call SlackFrontPantLength(Ss, Inseam)

            Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' Middle point for the side waist-to-hip arc, offset 0.25 in Y from the side hip; for
            ' example a side hip at (10, -8) gives (10, -7.75).
            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25

            ' Odd waist styles 1, 3, 5, 7 get a casing; styles 2, 4 and 6 get a plain waistline
            ' whose length is stored in gdFWaistLength; any other value draws no waist edge here.
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    Call DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4, 6
                    ' For a seated figure with a centre-front drop the waist is drawn as two arcs
                    ' meeting at the waist midpoint, each passing through a point 0.25 beyond its
                    ' own end, and the two arc lengths are summed; e.g. CfWaistPt (0,-1) and
                    ' FSideWaist (8,0) give midpoint (4,-0.5), with arcs through (8.25,0) and
                    ' (-0.25,-1).
                    If udtMeas.SeatedFigure And udtSetting.CfDrop > 0 Then
                        LocateMid(CfWaistPt, FSideWaist, dpP0)
                        dpP1.X = FSideWaist.X + 0.25
                        dpP1.Y = FSideWaist.Y
                        Call AddArcBP(FSideWaist, dpP1, dpP0)
                        gdFWaistLength = LENGTHOFARC(FSideWaist, dpP1, dpP0)
                        dpP1.X = CfWaistPt.X - 0.25
                        dpP1.Y = CfWaistPt.Y
                        Call AddArcBP(CfWaistPt, dpP1, dpP0)
                        gdFWaistLength = gdFWaistLength + LENGTHOFARC(CfWaistPt, dpP1, dpP0)
                    Else
                        Call AddLineBP(CfWaistPt, FSideWaist)
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
            End Select

            ' Waist fit 3 gives a straight side from waist to hip; closure 15 turns that edge into
            ' markings, and the same closure value later calls FrontSideButtonClosure on these
            ' points.
            Select Case udtStyle.WaistFit
                Case 3
                    Select Case udtStyle.LClosure
                        Case 15
                            Call DrawMarkings(FSideWaist, FSideHip)
                        Case Else
                            Call AddLineBP(FSideWaist, FSideHip)
                    End Select
                Case Else
                    ' When side waist and side hip share an X, the offset middle point shares it
                    ' too, so the three points would be collinear and cannot define an arc; a
                    ' straight line is drawn instead.
                    If FSideWaist.X = FSideHip.X Then
                        Call AddLineBP(FSideWaist, FSideHip)
                    Else
                        Call AddArcBP(FSideWaist, FMidSideHip, FSideHip)
                    End If
            End Select

            ' Sloper pieces only: a marking line along the hip level from the mid-hip X to the
            ' side hip.
            If giGarmentType = gtSloper Then
                dpP0.X = FMidHip.X
                dpP0.Y = FSideHip.Y
                Call DrawMarkings(dpP0, FSideHip)
            End If

            Call FilledRectangleMarking(FSideHip)

            ' Short guide below the side hip, 1.0 + HipShape long in Y; a HipShape of 0.5 gives a
            ' 1.5 line.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1.0# + udtSetting.HipShape)
            Call AddLineBP(FSideHip, dpP1)

            'DRAW FRONT KNEE LINE
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                Call DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            ' Grainline runs FGrain to the right of the side hip, from hip level to 2.0 above the
            ' side seam hem Y.
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2.0#
            Call DrawGrainline(dpP0, dpP1)
            Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            ' Jumpsuits get their front closure drawing in place of the centre-front line, yet the
            ' crotch length below still includes that straight segment.
            If giGarmentType = gtJumpsuit Then
                Call DrawJumpsuitFrontClosures()
            Else
                Call AddLineBP(CfWaistPt, FMidHip)
            End If

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            Call DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)
            ' Hemline style 5 draws a rolled cuff chosen by leg style; leg styles other than 1, 2
            ' and 4 draw no hem at all in this branch.
            If udtStyle.PantsHemline = 5 Then
                Select Case udtStyle.PantLegStyle
                    Case 2
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1.0# + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - 0.75
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        Call RolledCuff(dpP0, Ss, dpP1, Inseam)
                    Case 1, 4
                        ' Knee-level cuff ends sit at the grain X plus or minus half the hem plus
                        ' KneeCir; with FSideHip.X 10, FGrain 5, FHem 8 and KneeCir 1 they fall at
                        ' X 20 and X 10.
                        dpP0.X = FSideHip.X + FGrain + FHem / 2.0# + udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = FSideHip.X + FGrain - FHem / 2.0# - udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        Call StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select
            Else
                Call DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If

            ' Seated figures get a crotch tuck and a front hip dart in addition to the normal
            ' outline.
            If udtMeas.SeatedFigure Then DrawPantsCrotchTuck(FMidHip, FSideHip)
            If udtStyle.LClosure = 15 Then Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            If udtMeas.SeatedFigure Then Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            ' For jumpsuits, lengths 1 and 3 shift the piece by the waist Y plus 3 and length 2 by
            ' plus 7. Other lengths move it by the waist Y only, transfer it to the upper-front
            ' layer, add seams there and record gdSloperYOffset.
            Select Case giGarmentType
                Case gtJumpsuit
                    Select Case udtStyle.ULength
                        Case 1, 3
                            If udtSetting.SeamAll > 0 Then Call AddSeams(lyLFront, colLFront, True)
                            dpP0.X = 0.0#
                            dpP0.Y = -(CfWaistPt.Y + 3.0#)
                            Call SeparatePieces(lyLFront, dpP0)
                        Case 2
                            If udtSetting.SeamAll > 0 Then Call AddSeams(lyLFront, colLFront, True)
                            dpP0.X = 0.0#
                            dpP0.Y = -(CfWaistPt.Y + 7.0#)
                            Call SeparatePieces(lyLFront, dpP0)
                        Case Else
                            dpP0.X = 0.0#
                            dpP0.Y = -CfWaistPt.Y
                            Call SeparatePieces(lyLFront, dpP0)
                            ChangeJumpsuitLayers(lyLFront, lyUFront)
                            ' Seams are added after the layer change so they go on the upper-front
                            ' layer along with the moved piece.
                            If udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
                            gdSloperYOffset = CfWaistPt.Y
                    End Select
                Case Else
                    ' Label sits at half the side-hip X, below the waist by the front dart length
                    ' plus 1.0; non-jumpsuit fronts are not moved with SeparatePieces.
                    dpP0.X = FSideHip.X / 2.0#
                    dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1.0#)
                    gsPieceName = "Front"
                    Call DrawStyleText(dpP0, lyLFront)
                    If udtSetting.SeamAll > 0 Then Call AddSeams(lyLFront, colLFront, True)
            End Select

            ' Any exception is passed to GeneralError with this method's name, so drawing stops at
            ' the failing step without undoing earlier calls.
            Return
        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

#End Region


#Region " Back Slacks "

    ''' <summary>
    ''' Mirror of the front: grain and cuff offsets are subtracted from the side hip X instead of
    ''' added. There is no Try block, so an exception here reaches the caller directly.
    ''' </summary>
    Friend Sub SlacksBack()
        Call gActiveCAD.SetLayer(-1, lyLBack)
        Call gActiveCAD.SetColor(-1, colLBack)
        '/* get slopers points */
        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        Call SlackBackPantLength(Ss, Inseam)
        Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + 0.25
        ' Only styles 2, 4 and 6 set gdBWaistLength here; the casing path and unlisted styles
        ' leave it to other code or unchanged.
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                Call DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6
                Call AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select
        ' A wild cut always gets a straight side edge, whatever the waist fit; otherwise the edge
        ' is an arc except for waist fit 3. Unlike the front, no equal-X check guards the arc.
        If udtStyle.WildCut = True Then
            Select Case udtStyle.LClosure
                Case 15
                    Call DrawMarkings(BSideWaist, BSideHip)
                Case Else
                    Call AddLineBP(BSideWaist, BSideHip)
            End Select
        Else
            Select Case udtStyle.WaistFit
                Case 3
                    Select Case udtStyle.LClosure
                        Case 15
                            Call DrawMarkings(BSideWaist, BSideHip)
                        Case Else
                            Call AddLineBP(BSideWaist, BSideHip)
                    End Select
                Case Else
                    Call AddArcBP(BSideWaist, BMidSideHip, BSideHip)
            End Select
        End If

        ' Closure 15 adds the back button closure after the side edge was drawn as markings above.
        If udtStyle.LClosure = 15 Then Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)

        If udtMeas.SeatedFigure Then Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)

        ' Sloper pieces only: a marking line along the hip level from the mid-hip X to the side
        ' hip.
        If giGarmentType = gtSloper Then
            'add vertical line in the center
            dpP0.X = BMidHip.X
            dpP0.Y = BSideHip.Y
            Call DrawMarkings(dpP0, BSideHip)
        End If

        Call FilledRectangleMarking(BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1.0# + udtSetting.HipShape)
        Call AddLineBP(BSideHip, dpP1)

        ' Back grainline runs BGrain to the left of the side hip, from hip level to 2.0 above the
        ' side seam hem Y.
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2.0#
        Call DrawGrainline(dpP0, dpP1)

        'DRAW BACK KNEE LINE
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            Call DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        ' For jumpsuits the centre-back line is drawn only when ULength is nonzero, while the
        ' crotch length still always includes it.
        If giGarmentType = gtJumpsuit Then
            If udtStyle.ULength Then
                Call AddLineBP(BMidHip, CbWaistPt)
            End If
        Else
            Call AddLineBP(BMidHip, CbWaistPt)
        End If
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        Call DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)

        ' Back rolled cuff: leg style 2 takes its upper point at hip depth plus 1.0 below the side
        ' waist and uses the crotch point directly; styles 1 and 4 mirror the front's knee-level
        ' points.
        If udtStyle.PantsHemline = 5 Then
            Select Case udtStyle.PantLegStyle
                Case 2
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1.0#)
                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y
                    Call RolledCuff(dpP0, Ss, dpP1, Inseam)
                Case 1, 4
                    dpP0.X = BSideHip.X - BGrain - BHem / 2.0# - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = BSideHip.X - BGrain + BHem / 2.0# + udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    Call StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            End Select
        Else
            Call DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End If

        ' Jumpsuit backs use gdBackXOffset as their X shift with the same length-based Y shifts as
        ' the front. Other backs get a label at -(gdBodyWidth - 2.0) and are shifted by the front
        ' side-hip X.
        Select Case giGarmentType
            Case gtJumpsuit
                dpP0.X = gdBackXOffset
                Select Case udtStyle.ULength
                    Case 1, 3
                        If udtSetting.SeamAll > 0 Then Call AddSeams(lyLBack, colLBack, True)
                        dpP0.Y = -(CfWaistPt.Y + 3.0#)
                        Call SeparatePieces(lyLBack, dpP0)
                    Case 2
                        If udtSetting.SeamAll > 0 Then Call AddSeams(lyLBack, colLBack, True)
                        dpP0.Y = -(CfWaistPt.Y + 7.0#)
                        Call SeparatePieces(lyLBack, dpP0)
                    Case Else
                        dpP0.Y = -(CfWaistPt.Y)
                        Call SeparatePieces(lyLBack, dpP0)
                        ChangeJumpsuitLayers(lyLBack, lyUBack)
                        If udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)
                End Select
            Case Else
                dpP0.X = -(gdBodyWidth - 2.0#)
                dpP0.Y = CbWaistPt.Y - 4.0#
                gsPieceName = "Back"
                Call DrawText(dpP0, lyLBack)
                If udtSetting.SeamAll > 0 Then Call AddSeams(lyLBack, colLBack, True)
                dpP0.X = FSideHip.X
                dpP0.Y = 0.0#
                Call SeparatePieces(lyLBack, dpP0)
        End Select
        ' Records the X shift just used, e.g. gdBackXOffset for jumpsuits or FSideHip.X otherwise,
        ' so later pieces can read where the back was placed.
        gdSloperXOffset = dpP0.X
    End Sub

#End Region

#Region "Slacks Side Placket Front"
    ''' <summary>
    ''' Side-placket front: always uses a casing and a straight side edge with a placket from the
    ''' side waist to the side seam hem, and draws no cuff variants.
    ''' </summary>
    Friend Sub SidePlacketSlacksFront()
        Try
            '/* get slopers points */
            Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            Call SlackFrontPantLength(Ss, Inseam)
            Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' Layer and colour are set after the dimension calls, which add nothing to the
            ' drawing, and before the first entity is added.
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25
            Call DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
            Call AddLineBP(FSideWaist, FSideHip)
            ' The placket spans from the side waist down to the side seam hem point Ss.
            Call FrontSideseamPlacket(FSideWaist, Ss)
            Call FilledRectangleMarking(FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            Call AddLineBP(FSideHip, dpP1)

            'DRAW FRONT KNEE LINE
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                Call DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            'add grainline
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2.0#
            Call DrawGrainline(dpP0, dpP1)

            Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            '/* draw the front crotch seamline */
            Select Case udtStyle.LClosure
                ' Closure 9 draws the centre-front crotch line as markings instead of a solid seam
                ' line; its length still counts toward gdFCrotchLength.
                Case 9
                    Call DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    Call AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            Call DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)
            Call DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            If udtMeas.SeatedFigure Then Call DrawPantsCrotchTuck(FMidHip, FSideHip)
            If udtMeas.SeatedFigure Then Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            ' Seams are added before any move, so here they stay on the lower-front layer for
            ' every jumpsuit length.
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyLFront, colLFront, True)
            ' Unlike SlacksFront, every jumpsuit length is separated on the lower-front layer and
            ' sets gdSloperYOffset; non-jumpsuit fronts are only labelled.
            Select Case giGarmentType
                Case gtJumpsuit
                    Select Case udtStyle.ULength
                        Case 1, 3
                            dpP0.X = 0.0#
                            dpP0.Y = -(CfWaistPt.Y + 3.0#)
                        Case 2
                            dpP0.X = 0.0#
                            dpP0.Y = -(CfWaistPt.Y + 7.0#)
                        Case Else
                            dpP0.X = 0.0#
                            dpP0.Y = -CfWaistPt.Y
                    End Select
                    Call SeparatePieces(lyLFront, dpP0)
                    gdSloperYOffset = CfWaistPt.Y
                Case Else
                    dpP0.X = FSideHip.X / 2.0#
                    dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1.0#)
                    gsPieceName = "Front"
                    Call DrawStyleText(dpP0, lyLFront)
            End Select

            Return
        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

#End Region

#Region "Slacks Side Placket Back"
    ''' <summary>
    ''' Side-placket back: casing and straight side edge, with the short hip guide drawn as markings
    ''' and the placket added after the seated-figure dart. There is no error handler.
    ''' </summary>
    Friend Sub SidePlacketSlacksBack()
        Call gActiveCAD.SetLayer(-1, lyLBack)
        Call gActiveCAD.SetColor(-1, colLBack)

        'get slopers points
        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        Call SlackBackPantLength(Ss, Inseam)
        Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + 0.25
        Call DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
        Call AddLineBP(BSideWaist, BSideHip)
        Call FilledRectangleMarking(BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1.0# + udtSetting.HipShape)

        ' The hip guide is drawn as markings here, whereas the other routines add it as a solid
        ' line.
        Call DrawMarkings(BSideHip, dpP1)

        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2.0#
        Call DrawGrainline(dpP0, dpP1)

        'DRAW BACK KNEE LINE
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            Call DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        Call AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength


        If udtMeas.SeatedFigure Then Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
        Call BackSideseamPlacket(BSideWaist, Ss)
        Call DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)
        Call DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)

        ' Jumpsuit backs are neither labelled nor moved here, and gdSloperXOffset is not updated
        ' in this routine.
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyLBack, colLBack, True)
        If giGarmentType <> gtJumpsuit Then
            dpP0.X = -(gdBodyWidth - 2.0#)
            dpP0.Y = CbWaistPt.Y - 4.0#
            gsPieceName = "Back"
            Call DrawText(dpP0, lyLBack)

            dpP0.X = FSideHip.X
            dpP0.Y = 0.0#
            Call SeparatePieces(lyLBack, dpP0)
        End If

    End Sub

#End Region


End Module
