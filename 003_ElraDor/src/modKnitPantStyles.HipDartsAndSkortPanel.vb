' Builds pattern geometry for knit pants and skort pieces: back knee-line points, front and back
' hip darts, a seated-figure crotch tuck, the skort front panel, jumpsuit front closures and a
' yoke-jeans front. Every routine reads the shared style, setting and measurement records
' (udtStyle, udtStyleText, udtSetting, udtMeas). They also work through module-level scratch
' points such as dpP0, dpP1, dpP2, DartPt1, DartPoint and LegLength, so each call overwrites what
' an earlier one left there. The piece builders first call GetPantDimensions and
' SlackFrontPantLength to fill the shared pant points, then add outline with AddLineBP and
' AddArcBP, then seams and text. DrawFrontHipDart and DrawPantsCrotchTuck run inside those
' builders only when udtMeas.SeatedFigure is set.
Partial Module modKnitPantStyles

    ''' <summary>
    ''' Returns the back knee points through the ByRef SsAtKnee and InseamAtKnee, choosing the
    ''' construction first by PantLegStyle and then by the LStyle text. In every branch except the
    ''' pencil FindInt one, InseamAtKnee copies SsAtKnee's Y. A second pass at the end shifts both X
    ''' values when PantLegStyle is 1. The pencil branch also overwrites the shared dpP0 and dpP1.
    ''' </summary>
    Friend Sub GetBackKneeLine(ByVal BSideWaist As modStructures.Point2d, ByVal BSideHip As modStructures.Point2d,
                               ByVal BCrotchPt As modStructures.Point2d, ByVal BGrain As Double, ByVal BHem As Double,
                               ByVal Ss As modStructures.Point2d, ByVal Inseam As modStructures.Point2d,
                               ByRef SsAtKnee As modStructures.Point2d, ByRef InseamAtKnee As modStructures.Point2d)
        ' Starts as the full knee depth measured from the waist; only the non-boyfriend pencil
        ' branch replaces it.
        Dim dKneeDepth As Double = udtSetting.KneeDepth
        Select Case udtStyle.PantLegStyle
            Case 2  ' Pencil style
                Select Case udtStyleText.LStyle
                    Case "Boyfriend", "No Ss Boyfriend"
                        ' Boyfriend legs place the knee KneeDepth along the line from BSideWaist
                        ' toward Ss and keep the inseam knee point at Inseam's X.
                        Locate(BSideWaist, Ss, dKneeDepth, SsAtKnee)   ' (d, d1, d2, d3)
                        InseamAtKnee.X = Inseam.X
                        InseamAtKnee.Y = SsAtKnee.Y
                    Case Else

                        ' The distance is measured from a start below the hip rather than from the
                        ' waist, so HipDepth + 1 is taken off: KneeDepth 22 and HipDepth 8 leave
                        ' 13.
                        dKneeDepth = udtSetting.KneeDepth - (udtSetting.HipDepth + 1)
                        dpP1.X = BSideHip.X
                        ' Start sits 1 + HipShape below BSideHip, the same offset YokeJeans uses
                        ' for the end of its straight hip segment on the front.
                        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                        Locate(dpP1, Ss, dKneeDepth, SsAtKnee)   ' (d, d1, d2, d3)

                        ' A point at X = 0 at the knee height turns SsAtKnee–dpP0 into a
                        ' horizontal line across the leg.
                        dpP0.X = 0
                        dpP0.Y = SsAtKnee.Y

                        ' FindInt receives that horizontal and the BCrotchPt–Inseam line, and its
                        ' result becomes InseamAtKnee, so here the Y comes from FindInt instead of
                        ' being copied.
                        FindInt(SsAtKnee, dpP0, BCrotchPt, Inseam, InseamAtKnee)

                End Select

            Case 4 ' palazzo
                Select Case udtStyleText.LStyle
                    Case "Palazzo"
                        ' Knee points sit symmetrically around X = BSideHip.X − BGrain, with half
                        ' the hem plus KneeCir to each side: BHem 10 and KneeCir 1 give a knee
                        ' width of 12. Y is KneeDepth below the waist, raised by SsDrop.
                        SsAtKnee.X = BSideHip.X - BGrain + (BHem / 2) + udtSetting.KneeCir
                        SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                        InseamAtKnee.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
                        InseamAtKnee.Y = SsAtKnee.Y
                    Case Else
                        ' Other styles under leg style 4 take the straight boyfriend-style
                        ' construction along BSideWaist–Ss.
                        Locate(BSideWaist, Ss, dKneeDepth, SsAtKnee)   ' (d, d1, d2, d3)
                        InseamAtKnee.X = Inseam.X
                        InseamAtKnee.Y = SsAtKnee.Y
                End Select
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Boyfriend", "No Ss Boyfriend"
                        Locate(BSideWaist, Ss, dKneeDepth, SsAtKnee)
                        InseamAtKnee.X = Inseam.X
                        InseamAtKnee.Y = SsAtKnee.Y
                    Case Else ' not pencil legs
                        ' Any non-boyfriend style outside leg styles 2 and 4 uses the same
                        ' symmetric construction as the palazzo case.
                        SsAtKnee.X = BSideHip.X - BGrain + (BHem / 2) + udtSetting.KneeCir
                        SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                        InseamAtKnee.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
                        InseamAtKnee.Y = SsAtKnee.Y
                End Select
        End Select

        ' This runs after every branch, so leg style 1 gets both knee points moved sideways by
        ' PantHemMove, whichever LStyle produced them.
        Select Case udtStyle.PantLegStyle
            Case 1
                SsAtKnee.X = SsAtKnee.X + udtSetting.PantHemMove
                InseamAtKnee.X = InseamAtKnee.X + udtSetting.PantHemMove
        End Select
    End Sub

    ''' <summary>
    ''' Draws a front hip dart on the side between waist and hip. Two leg points sit 1 unit either
    ''' side of the middle of that span and a center point sits at the middle. The tip is pushed off
    ''' at a right angle and then set dAmt from the center. With HipDepth 8, the legs start at
    ''' distances 5 and 3 and the center at 4. All results go into the shared dpP0, dpP1, DartPt1
    ''' and DartPoint.
    ''' </summary>
    Friend Sub DrawFrontHipDart(ByVal FSideWaist As modStructures.Point2d, ByVal FSideHip As modStructures.Point2d,
                                ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        ' Dart length scales with hip circumference: HipCir 40 gives a 5-unit dart.
        Dim dAmt As Double = udtMeas.HipCir / 8

        ' WaistFit 3 goes with the straight side line that SkortFrontPanel draws for that fit, so
        ' the points are placed on the straight FSideWaist–FSideHip line.
        Select Case udtStyle.WaistFit
            Case 3
                Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) + 1, dpP0) ' Put points at 1 inch on each side
                Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                Locate(FSideWaist, FSideHip, udtSetting.HipDepth / 2, DartPt1) ' Midpoint of hipline
                ' LinePt places DartPoint HipDepth / 2 from DartPt1 at -gdRAngle relative to
                ' FSideWaist; the following Locate resets its distance to dAmt along
                ' DartPt1–DartPoint.
                LinePt(DartPt1, FSideWaist, udtSetting.HipDepth / 2, -gdRAngle, DartPoint) ' Put dart point off at RA
                Locate(DartPt1, DartPoint, dAmt, DartPoint)
                DrawDartLeg(dpP0, DartPoint)
                DrawDartLeg(dpP1, DartPoint)
                DrawDartCenter(DartPt1, DartPoint)
            Case Else

                ' Boyfriend and long low waist still use the straight line; every other style is
                ' placed along a curve.
                Select Case udtStyleText.LStyle
                    Case "Boyfriend"
                        Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) + 1, dpP0) ' Put points at 1 inch on each side
                        Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                        Locate(FSideWaist, FSideHip, udtSetting.HipDepth / 2, DartPt1) ' Midpoint of hipline
                        LinePt(DartPt1, FSideWaist, udtSetting.HipDepth / 2, -gdRAngle, DartPoint) ' Put dart point off at RA

                        Locate(DartPt1, DartPoint, dAmt, DartPoint)
                    Case Else

                        Select Case udtStyle.LWaist
                            Case 12 ' Long low waist pants
                                Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) + 1, dpP0) ' Put points at 1 inch on each side
                                Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                Locate(FSideWaist, FSideHip, udtSetting.HipDepth / 2, DartPt1) ' Midpoint of hipline
                                LinePt(DartPt1, FSideWaist, udtSetting.HipDepth / 2, -gdRAngle, DartPoint) ' Put dart point off at RA

                                Locate(DartPt1, DartPoint, dAmt, DartPoint)

                            Case Else

                                ' A middle point 0.25 above FSideHip rebuilds the side arc drawn
                                ' by SkortFrontPanel and YokeJeans, so the dart is placed along
                                ' that same three-point arc.
                                FMidSideHip.X = FSideHip.X
                                FMidSideHip.Y = FSideHip.Y + 0.25
                                LocatePtArc(FSideWaist, FMidSideHip, FSideHip, (udtSetting.HipDepth / 2) + 1, dpP0) ' Put points at 1 inch on each side
                                LocatePtArc(FSideWaist, FMidSideHip, FSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                LocatePtArc(FSideWaist, FMidSideHip, FSideHip, udtSetting.HipDepth / 2, DartPt1) ' Midpoint of hipline
                                ' On the arc, the reference point is FSideHip with +gdRAngle,
                                ' where the straight cases pair FSideWaist with -gdRAngle.
                                LinePt(DartPt1, FSideHip, udtSetting.HipDepth / 2, gdRAngle, DartPoint) ' Put dart point off at RA

                                Locate(DartPt1, DartPoint, dAmt, DartPoint)
                        End Select
                End Select

                ' The drawing is shared by all three non-WaistFit-3 branches and uses whatever
                ' points the branch just set.
                DrawDartLeg(dpP0, DartPoint)
                DrawDartLeg(dpP1, DartPoint)
                DrawDartCenter(DartPt1, DartPoint)
        End Select
    End Sub

    ''' <summary>
    ''' Back counterpart of DrawFrontHipDart, with the same 1-unit leg spacing and HipCir / 8
    ''' length. Precedence is Cabana and Asymmetrical first (no dart), then WildCut, then WaistFit
    ''' 3, then Boyfriend, then LWaist 10 on the straight line. Any remaining case uses the 0.25 arc
    ''' through BMidSideHip.
    ''' </summary>
    Friend Sub DrawBackHipDart(ByVal BSideWaist As modStructures.Point2d, ByVal BSideHip As modStructures.Point2d,
                               ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        Dim dAmt As Double = udtMeas.HipCir / 8

        Select Case udtStyleText.LStyle
            ' These two styles get no back hip dart, and the shared dart points are left
            ' untouched.
            Case "Cabana", "Asymmetrical"


            Case Else
                ' WildCut is tested before WaistFit, so a wild cut outside Cabana and Asymmetrical
                ' uses the straight-line construction even on a curved-side fit.
                If udtStyle.WildCut = True Then
                    Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0) ' Put points at 1 inch on each side
                    Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                    Locate(BSideWaist, BSideHip, udtSetting.HipDepth / 2, DartPt1) ' Midpoint of hipline
                    ' The back straight cases use +gdRAngle with BSideWaist, the opposite sign to
                    ' the front straight cases.
                    LinePt(DartPt1, BSideWaist, udtSetting.HipDepth / 2, gdRAngle, DartPoint) ' Put dart point off at RA
                    Locate(DartPt1, DartPoint, dAmt, DartPoint)
                    DrawDartLeg(dpP0, DartPoint)
                    DrawDartLeg(dpP1, DartPoint)
                    DrawDartCenter(DartPt1, DartPoint)
                Else


                    Select Case udtStyle.WaistFit
                        Case 3
                            Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0) ' Put points at 1 inch on each side
                            Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                            Locate(BSideWaist, BSideHip, udtSetting.HipDepth / 2, DartPt1) ' Midpoint of hipline
                            LinePt(DartPt1, BSideWaist, udtSetting.HipDepth / 2, gdRAngle, DartPoint) ' Put dart point off at RA
                            Locate(DartPt1, DartPoint, dAmt, DartPoint)
                            DrawDartLeg(dpP0, DartPoint)
                            DrawDartLeg(dpP1, DartPoint)
                            DrawDartCenter(DartPt1, DartPoint)
                        Case Else

                            Select Case udtStyleText.LStyle
                                Case "Boyfriend"
                                    Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0) ' Put points at 1 inch on each side
                                    Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                    Locate(BSideWaist, BSideHip, udtSetting.HipDepth / 2, DartPt1) ' Midpoint of hipline
                                    LinePt(DartPt1, BSideWaist, udtSetting.HipDepth / 2, gdRAngle, DartPoint) ' Put dart point off at RA

                                    Locate(DartPt1, DartPoint, dAmt, DartPoint)
                                Case Else
                                    Select Case udtStyle.LWaist
                                        Case 10 'Long Jean Pants
                                            Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0) ' Put points at 1 inch on each side
                                            Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                            Locate(BSideWaist, BSideHip, udtSetting.HipDepth / 2, DartPt1) ' Midpoint of hipline
                                            LinePt(DartPt1, BSideWaist, udtSetting.HipDepth / 2, gdRAngle, DartPoint) ' Put dart point off at RA

                                            Locate(DartPt1, DartPoint, dAmt, DartPoint)
                                        Case Else
                                            ' The arc case mirrors the front: a middle point 0.25
                                            ' above BSideHip, with reference BSideHip and
                                            ' -gdRAngle.
                                            BMidSideHip.X = BSideHip.X
                                            BMidSideHip.Y = BSideHip.Y + 0.25
                                            LocatePtArc(BSideWaist, BMidSideHip, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0) ' Put points at 1 inch on each side
                                            LocatePtArc(BSideWaist, BMidSideHip, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                            LocatePtArc(BSideWaist, BMidSideHip, BSideHip, udtSetting.HipDepth / 2, DartPt1) ' Midpoint of hipline
                                            LinePt(DartPt1, BSideHip, udtSetting.HipDepth / 2, -gdRAngle, DartPoint) ' Put dart point off at RA

                                            Locate(DartPt1, DartPoint, dAmt, DartPoint)
                                    End Select

                            End Select

                            ' Shared drawing for the Boyfriend, LWaist 10 and arc branches.
                            DrawDartLeg(dpP0, DartPoint)
                            DrawDartLeg(dpP1, DartPoint)
                            DrawDartCenter(DartPt1, DartPoint)
                    End Select
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Marks a horizontal tuck at hip height from X = FMidHip.X to FSideHip. Arc markings go 0.5
    ''' above and 0.5 below it. Each marking gets a start at FMidHip.X, a second point 0.25 lower in
    ''' X at the same height, and FSideHip. With FSideHip.Y at -8, the markings start at -8.5 and
    ''' -7.5.
    ''' </summary>
    Friend Sub DrawPantsCrotchTuck(ByVal FMidHip As modStructures.Point2d, ByVal FSideHip As modStructures.Point2d)
        dpP0.X = FMidHip.X
        dpP0.Y = FSideHip.Y
        ' LegLength is reused as the tuck width; YokeJeans has already folded its crotch arc
        ' length into gdFCrotchLength before calling this, so that total is kept.
        LegLength = LINELENGTH(dpP0, FSideHip)
        DrawDartCenter(dpP0, FSideHip)

        dpP0.X = FMidHip.X
        dpP0.Y = FSideHip.Y - 0.5
        dpP1.X = FMidHip.X - 0.25
        dpP1.Y = FSideHip.Y - 0.5
        DrawArcMarkings(dpP0, dpP1, FSideHip)

        dpP0.X = FMidHip.X
        dpP0.Y = FSideHip.Y + 0.5
        dpP1.X = FMidHip.X - 0.25
        dpP1.Y = FSideHip.Y + 0.5
        DrawArcMarkings(dpP0, dpP1, FSideHip)

    End Sub

    ''' <summary>
    ''' Builds the skort front panel on lyLCFront. It draws the side seam, center front, the
    ''' waistline out to dSkortDart, a wrap edge shaped by SkirtWrapShape, the grain line, wrap-only
    ''' hem seams, an optional seated hip dart, seams and a label. It then moves the piece aside
    ''' with SeparatePieces and may add a facing.
    ''' </summary>
    Friend Sub SkortFrontPanel()
        ' Stays 0 when SkirtWrapShape is none of 1 to 6, which puts the waistline end and the wrap
        ' edge at X = 0.
        Dim dSkortDart As Double = 0
        Dim SkortDartPt, CfHemPt As Point2d
        gActiveCAD.SetLayer(-1, lyLCFront)
        gActiveCAD.SetColor(-1, colLCFront)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackFrontPantLength(Ss, Inseam)

        AddLineBP(CfWaistPt, FSideWaist)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        ' Set dart location
        Select Case udtStyle.SkirtWrapShape
            Case 1 '"Wrap"
                ' With FDartPosition 3: shape 1 gives 8, shapes 2 to 5 give 3, and shape 6 gives
                ' 6.
                dSkortDart = (udtSetting.FDartPosition * 2) + 2
            Case 2, 3, 4, 5
                dSkortDart = udtSetting.FDartPosition
            Case 6
                dSkortDart = (udtSetting.FDartPosition * 2)
        End Select
        ' SkortDartPt is the center-front hem corner at X = 0 and Inseam's height; CfHemPt is at
        ' the same height but at the side's X.
        SkortDartPt.X = 0
        SkortDartPt.Y = Inseam.Y
        CfHemPt.X = FSideHip.X
        CfHemPt.Y = Inseam.Y
        ' WaistFit 3 gets a straight side; other fits get an arc through a point 0.25 above
        ' FSideHip, the same arc that DrawFrontHipDart follows.
        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(FSideWaist, FSideHip)
            Case Else
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                AddArcBP(FSideWaist, dpP1, FSideHip)
        End Select


        FilledRectangleMarking(FSideHip)

        dpP1.X = FSideHip.X
        dpP1.Y = Ss.Y

        ' The side continues straight down from the hip to Ss height at the hip's X.
        AddLineBP(FSideHip, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)     ' add do not copy tag to seamline
        SetDoNotCopyXData(glEHandle0)

        'Draw CF
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y

        ' Shape 6 stops the center-front line halfway down the knee depth instead of at the hem
        ' corner.
        If udtStyle.SkirtWrapShape = 6 Then
            dpP1.X = SkortDartPt.X
            dpP1.Y = CfWaistPt.Y - (udtSetting.KneeDepth / 2)
            DrawCF(dpP0, dpP1)
        Else
            DrawCF(dpP0, SkortDartPt)
        End If

        ' Draw Waistline
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = dSkortDart
        dpP1.Y = CfWaistPt.Y
        ' LWaist 1 draws the waist segment with DrawCF instead of as an outline line.
        Select Case udtStyle.LWaist
            Case 1
                DrawCF(CfWaistPt, dpP1)
            Case Else
                AddLineBP(CfWaistPt, dpP1)
        End Select

        Select Case udtStyle.SkirtWrapShape
            ' Wrap: the hem runs from the side to X = 0 at Ss height, then a second hem segment
            ' and a vertical edge at dSkortDart close the extension.
            Case 1 '"Wrap"
                ' Draw CF to Hemline
                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                DrawHemline(dpP0, dpP1)
                ' Draw Hemline to dart
                dpP1.X = dSkortDart
                dpP1.Y = SkortDartPt.Y
                DrawHemline(SkortDartPt, dpP1)

                dpP0.X = dSkortDart
                dpP0.Y = SkortDartPt.Y
                dpP1.X = dSkortDart
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)

            ' Shape 4 closes with an arc that starts on the waist at dSkortDart, passes a point
            ' 0.25 lower, and ends at the X = 0 hem corner.
            Case 4
                ' Draw CF to Hemline
                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = dSkortDart
                dpP0.Y = CfWaistPt.Y
                dpP1.X = dSkortDart
                dpP1.Y = CfWaistPt.Y - 0.25
                dpP2.X = 0
                dpP2.Y = SkortDartPt.Y
                AddArcBP(dpP0, dpP1, dpP2)

            ' Shape 6 draws no separate hem line; its arc ends at CfHemPt.
            Case 6
                dpP0.X = dSkortDart
                dpP0.Y = CfWaistPt.Y
                dpP1.X = dSkortDart
                dpP1.Y = CfWaistPt.Y - 0.25
                AddArcBP(dpP0, dpP1, CfHemPt)
            Case 5
                ' Scalloped edge: the CfWaistPt-to-hem-corner length is split into 10 arcs, each
                ' bulging 0.5 past dSkortDart at its middle. LegLength 12 gives steps of 1.2 with
                ' midpoints 0.6 below each start.
                Dim dlength As Double = 0
                LegLength = LINELENGTH(CfWaistPt, SkortDartPt)
                dlength = LegLength / 10

                dpP0.X = dSkortDart
                dpP0.Y = CfWaistPt.Y
                For i = 1 To 10 'Draw points to hemline
                    dpP1.X = dSkortDart + 0.5   'checks contour
                    dpP1.Y = dpP0.Y - dlength / 2
                    dpP2.X = dSkortDart
                    dpP2.Y = dpP0.Y - dlength

                    AddArcBP(dpP0, dpP1, dpP2)
                    ' Advance the start to this arc's end so the ten arcs chain without gaps.
                    dpP0.Y = dpP0.Y - dlength
                Next
                ' Draw CF to Hemline
                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                AddLineBP(dpP0, dpP1)
                ' Draw Hemline to dart
                dpP0.X = dSkortDart
                dpP0.Y = SkortDartPt.Y
                AddLineBP(SkortDartPt, dpP0)

            ' Shape 2 is a single straight diagonal from the waist at dSkortDart to the hem
            ' corner.
            Case 2
                dpP0.X = dSkortDart
                dpP0.Y = CfWaistPt.Y
                dpP1.X = 0
                dpP1.Y = SkortDartPt.Y
                AddLineBP(dpP0, dpP1)
                ' Draw CF to Hemline
                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                AddLineBP(dpP0, dpP1)
            Case 3
                ' Draw CF to Hemline
                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                AddLineBP(dpP0, dpP1)

                ' Shape 3 runs straight down to 3 above the hem. An arc through a point 0.25 lower
                ' then curves to half of dSkortDart at hem height, and a line joins that point
                ' back to the hem corner.
                dpP0.X = dSkortDart
                dpP0.Y = CfWaistPt.Y
                dpP1.X = dSkortDart
                dpP1.Y = SkortDartPt.Y + 3
                AddLineBP(dpP0, dpP1)
                dpP0.X = dSkortDart
                dpP0.Y = SkortDartPt.Y + 3
                dpP1.X = dSkortDart
                dpP1.Y = SkortDartPt.Y + 2.75
                dpP2.X = dSkortDart / 2  'checks contour
                dpP2.Y = SkortDartPt.Y
                AddArcBP(dpP0, dpP1, dpP2)

                AddLineBP(SkortDartPt, dpP2)
        End Select


        ' Draw Grain line
        dpP0.X = FSideHip.X + FGrain
        dpP0.Y = FSideHip.Y
        dpP1.X = FSideHip.X + FGrain
        dpP1.Y = FSideHip.Y / 2
        DrawGrainline(dpP0, dpP1)

        ' Only the wrap gets a center line, at half the dart offset.
        If udtStyle.SkirtWrapShape = 1 Then
            dpP0.X = dSkortDart / 2   ' draw midfront for centerback to centerback layout
            dpP0.Y = SkortDartPt.Y
            dpP1.X = dSkortDart / 2   'checks contour
            dpP1.Y = CfWaistPt.Y
            DrawCF(dpP0, dpP1)
        End If
        ' Draw Seamallowance
        If udtSetting.SeamAll > 0 Then
            If udtStyle.SkirtWrapShape = 1 Then
                ' Draw Hemline Seam (03/17/10)
                dpP0.X = FSideHip.X - udtSetting.SeamAll
                dpP0.Y = Ss.Y
                dpP1.X = FSideHip.X - udtSetting.SeamAll
                dpP1.Y = Ss.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = FSideHip.X - udtSetting.SeamAll
                dpP0.Y = Ss.Y - udtSetting.HemWidth
                dpP1.X = -RDart1.X + (-RDart1.X) + udtSetting.SeamAll
                dpP1.Y = Ss.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)

                ' Draw Waistline Seam (03/17/10)
                dpP0.X = dSkortDart + udtSetting.SeamAll
                dpP0.Y = SkortDartPt.Y
                dpP1.X = dSkortDart + udtSetting.SeamAll
                dpP1.Y = SkortDartPt.Y - udtSetting.HemWidth

                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = SkortDartPt.X
                dpP0.Y = SkortDartPt.Y - udtSetting.HemWidth
                dpP1.X = dSkortDart + udtSetting.SeamAll
                dpP1.Y = SkortDartPt.Y - udtSetting.HemWidth

                DrawHemlineSeam(dpP0, dpP1)

            End If
        End If
        ' Uses layer number 111 and the panel color for the seated-figure dart.
        If udtMeas.SeatedFigure = True Then
            DrawFrontHipDart(FSideWaist, FSideHip, 111, colLCFront)

        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyLCFront, colLCFront, True)
        End If
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 4
        gsPieceName = "Skort Side Panel"
        DrawText(dpP0, lyLCFront)

        ' The piece is moved clear by its hip width plus 8 along X.
        dpP0.X = Math.Abs(FSideHip.X) + 8
        dpP0.Y = 0

        SeparatePieces(lyLCFront, dpP0)

        ' VB And evaluates both sides; the facing gets the center-front waist, the hem corner, the
        ' side hem point and the dart offset.
        If udtStyleText.SkirtWrapShape <> "Straight" And udtStyle.SkortPanel Then
            SkirtFrontFacing(CfWaistPt, SkortDartPt, CfHemPt, dSkortDart)

        End If

    End Sub
    ''' <summary>
    ''' Draws the jumpsuit front center between CfWaistPt and FMidHip after GetExtensions fills
    ''' FExtension and BExtension. Closures 3, 4, 8 and 12 add a rectangular extension FExtension
    ''' wide. Closure 5 makes it three times as wide: 1.25 gives 3.75. Other closures get a plain
    ''' outline line, and nothing is drawn when ULength is 0.
    ''' </summary>
    Friend Sub DrawJumpsuitFrontClosures()
        GetExtensions(FExtension, BExtension)

        Select Case udtStyle.UClosure
            Case 3, 4, 8, 12
                If udtStyle.ULength <> 0 Then
                    DrawCF(CfWaistPt, FMidHip)

                    ' Extension box: the top goes from the waist out to FExtension, the side goes
                    ' down to FMidHip height, and the bottom comes back in to FMidHip.
                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    AddLineBP(CfWaistPt, dpP0)
                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = FMidHip.Y
                    AddLineBP(dpP0, dpP1)

                    dpP1.X = FExtension
                    dpP1.Y = FMidHip.Y
                    AddLineBP(FMidHip, dpP1)
                End If

            Case 5 ' Asymetrical
                If udtStyle.ULength <> 0 Then
                    DrawCF(CfWaistPt, FMidHip)
                    dpP0.X = FExtension * 3
                    dpP0.Y = CfWaistPt.Y
                    AddLineBP(CfWaistPt, dpP0)

                    dpP0.X = FExtension * 3
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension * 3
                    dpP1.Y = FMidHip.Y
                    AddLineBP(dpP0, dpP1)

                    dpP1.X = FExtension * 3
                    dpP1.Y = FMidHip.Y
                    AddLineBP(FMidHip, dpP1)

                End If

            Case Else
                If udtStyle.ULength <> 0 Then
                    AddLineBP(CfWaistPt, FMidHip)
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Draws the yoke-jeans front on lyLFront in a fixed order. It fills the pant points and front
    ''' knee points first, then draws the side arc, waist, hip segment, optional knee line, grain
    ''' line and crotch curve. After that come the side seam and inseam, the hemline or rolled cuff,
    ''' the fly, an optional crotch tuck, seams and text. Any exception goes to GeneralError with
    ''' this method's name.
    ''' </summary>
    Friend Sub YokeJeans()
        Try
            gActiveCAD.SetLayer(-1, lyLFront)    'pantPattern-all
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)

            AddLineBP(FSideWaist, CfWaistPt)
            gdFWaistLength = LINELENGTH(FSideWaist, CfWaistPt)

            dpP1.X = FSideHip.X
            ' This straight segment ends 1 + HipShape below the hip, the same offset
            ' GetBackKneeLine uses for pencil legs.
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)
            FilledRectangleMarking(FSideHip)

            ' The knee line is drawn only when the finished length reaches past the knee below the
            ' crotch: KneeDepth 22 and crotch depth 10 need a finished length above 12.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            ' The grain line ends 2 above Ss height.
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            ' The arc length is kept in LegLength and added to the straight CfWaistPt–FMidHip
            ' length below; DrawPantsCrotchTuck later overwrites LegLength, so the sum must be
            ' taken first.
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            DrawMarkings(CfWaistPt, FMidHip)

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)
            ' Draw Hemline and Slit/Color Block
            If udtStyle.PantsHemline = 5 Then   'Rolled cuff
                ' The rolled cuff covers only leg styles 2, 1 and 4; any other leg style with
                ' hemline 5 gets no hemline here.
                Select Case udtStyle.PantLegStyle   ' Pants with different hemlines
                    Case 2   'Pencil legs

                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        ' Pencil cuff inseam point: X is FCrotchExt − 0.75 and Y is FCrotchPt.Y
                        ' lowered by FCrotchExt.
                        dpP1.X = FCrotchExt - 0.75
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        RolledCuff(dpP0, Ss, dpP1, Inseam)

                    Case 1, 4
                        ' The straight-leg cuff uses knee points centered on FSideHip.X + FGrain,
                        ' with half FHem plus KneeCir to each side, at KneeDepth below the waist
                        ' raised by SsDrop.
                        dpP0.X = FSideHip.X + FGrain + (FHem / 2) + udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                        dpP1.X = FSideHip.X + FGrain - (FHem / 2) - udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)

                End Select

            Else
                DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If

            CutOnFlyFront(CfWaistPt, FMidHip) 'draw fly closure

            If udtMeas.SeatedFigure = True Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)

            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(lyLFront, colLFront, True)
            End If

            'Add Text
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 4

            gsPieceName = "Front"
            DrawStyleText(dpP0, lyLFront)
        Catch ex As Exception
            ' The method name is read by reflection so GeneralError can report where the failure
            ' happened.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

End Module
