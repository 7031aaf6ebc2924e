' Drafts the back of a twelve-gore pant and the front and back of a contour pant on the active CAD
' drawing, with each pattern piece on its own layer. Each routine first fills the shared
' module-level points and widths through GetPantDimensions, then sets the hem points Ss and Inseam
' with the slack-length routine and gets the knee points. It then draws the waist, darts or panel
' seams, crotch, side seam, knee line, grainlines and legs with AddLineBP and AddArcBP. Seam
' allowances are added per layer only after every outline on that layer exists; labels follow, and
' back pieces are then moved apart with SeparatePieces. Waist, crotch and knee lengths are stored
' in globals as they are measured.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module modKnitPantStyles

    '


    '
    '
    '
    '

    Friend Sub TwelveGorePantBack()
        ' These are points at hem level (Ss.Y) directly below the two dart points. The vertical
        ' panel seams run from each dart point down to them.
        Dim SlpLIns1 As modStructures.Point2d
        SlpLIns1 = New modStructures.Point2d
        Dim SlpLsRDart As modStructures.Point2d
        SlpLsRDart = New modStructures.Point2d

        '
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        ' Fills Ss and Inseam, the side-seam and inseam hem points, which the knee line, the panel
        ' seams and the hem drawing below all use.
        modPantLengths.SlackBackPantLength(Ss, Inseam)
        '
        ' Back pant 
        Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
        ' back dart location and points

        Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
        ' Locate is given (BWaist - BDartPosition) / 2 as the distance from LDart1 toward
        ' BSideWaist. For example, BWaist 8 with BDartPosition 2 puts it 3 past the first dart, so
        ' the waist splits into panels of 2, 3 and 3.
        Locate(LDart1, BSideWaist, (BWaist - udtSetting.BDartPosition) / 2, LDart2)
        ' The right dart legs copy the left ones, so each dart has no width at the waist and the
        ' neighbouring panels share one waist point.
        RDart1.X = LDart1.X
        RDart1.Y = LDart1.Y
        RDart2.X = LDart2.X
        RDart2.Y = LDart2.Y
        DartPt1.X = LDart1.X ' Dart point 1
        ' Dart points lie LBDartLength below the waist in Y, since down means decreasing Y
        ' throughout, and the second dart point shares the first one's depth.
        DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
        DartPt2.X = LDart2.X ' Dart point 2
        DartPt2.Y = DartPt1.Y

        SlpLIns1.X = DartPt1.X
        SlpLIns1.Y = Ss.Y
        SlpLsRDart.X = DartPt2.X
        SlpLsRDart.Y = Ss.Y
        BMidSideHip.X = BSideHip.X
        ' Y + 0.25 puts the middle point of the side-hip arc 0.25 toward the waist from BSideHip,
        ' which gives the side seam its curve.
        BMidSideHip.Y = BSideHip.Y + 0.25 ' lower mid side hip by 1/4in

        ' lower back pant
        gActiveCAD.SetLayer(, lyLBack) ' Set the current layer to 112
        gActiveCAD.SetColor(, colLBack)
        ' See if back pant is straight or curved
        Select Case udtStyle.LWaist
            ' lyLBack holds the panel between center back and the first dart. In casing styles, a
            ' jumpsuit with ULength 3 gets its waist from the empire back routine and any other
            ' jumpsuit gets a plain line, while separate pants use the ten-gored casing.
            Case 1, 3, 5, 7
                If giGarmentType = gtJumpsuit Then ' Make Jumpsuit
                    Select Case udtStyle.ULength
                        Case 3
                            Call modPeplumStyles.EmpireTenGoredBack(CbWaistPt, LDart1, LDart2)
                        Case Else
                            AddLineBP(CbWaistPt, LDart1) ' Add line to waist
                    End Select
                Else
                    Call DrawPantsTenGoredBackCasing(CbWaistPt, BSideWaist, LDart1, LDart2, BSideHip)
                End If
            ' Plain waist styles draw only this panel's waist segment, yet gdBWaistLength records
            ' the full center-back to side-waist length. Any other LWaist value draws no waist
            ' here.
            Case 2, 4, 6
                AddLineBP(CbWaistPt, LDart1) ' Add line to waist
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        ' The layer and colour are selected again so the dart and center-back lines land on
        ' lyLBack, whatever layer the waist branch left active.
        gActiveCAD.SetLayer(, lyLBack) ' Set the current layer to 112
        gActiveCAD.SetColor(, colLBack)
        AddLineBP(LDart1, DartPt1) ' Add line from dart to bottom of dart
        ' dpP1 here equals SlpLIns1, so this line closes the back panel's dart-side seam down to
        ' hem level.
        dpP1.X = DartPt1.X
        dpP1.Y = Ss.Y
        AddLineBP(DartPt1, dpP1)
        '
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            ' Knee lines are drawn only when PantsFinLength exceeds KneeDepth less gdCrotchDepth,
            ' so KneeDepth 23 with a crotch depth of 10 needs a length above 13. Knee Y is the
            ' side-waist Y minus KneeDepth plus SsDrop.
            dpP1.X = DartPt1.X
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            ' Kneeline for Princess Pant Style
            DrawBackKneeline(InseamAtKnee, dpP1) ' Kneeline for Princess Pant Style
            ' Set up for Ground Control
            gdBKneeWidth = LINELENGTH(InseamAtKnee, dpP1)
        End If

        ' The arc length plus the straight center-back line gives gdBCrotchLength.
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt) ' Curved crotch
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt) ' Returns the length of the crotch arc
        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        ' The back panel grainline sits 1 less in X than the first dart column and runs from
        ' side-hip level to 2 above Ss.Y.
        dpP0.X = DartPt1.X - 1
        dpP0.Y = BSideHip.Y
        dpP1.X = dpP0.X
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1) ' Draw the center back grainline

        ' Draw the center back line

        gActiveCAD.SetLayer(, lyLSSBack) ' Set the current layer to 114
        ' lyLSSBack holds the middle panel between the two darts, labelled Center Back.
        gActiveCAD.SetColor(, colLSSBack)

        ' Its waist edge is drawn for dresses and jumpsuits unless ULength is 3, and for other
        ' garments only with plain LWaist styles 2, 4 and 6.
        Select Case giGarmentType
            Case gtDress, gtJumpsuit
                If udtStyle.ULength <> 3 Then
                    AddLineBP(LDart1, RDart2)
                End If
            Case Else ' In other styles keep curving for waistline

                Select Case udtStyle.LWaist
                    Case 2, 4, 6
                        AddLineBP(LDart1, RDart2)
                End Select
        End Select
        ' Both dart legs and both vertical panel seams are drawn again on this layer, so the
        ' middle panel has its whole outline on its own layer for AddSeams.
        AddLineBP(RDart1, DartPt1)
        AddLineBP(LDart2, DartPt2) ' Matching darts vert 05-31-04
        AddLineBP(DartPt1, SlpLIns1) ' Dart point 1 to Ins
        AddLineBP(DartPt2, SlpLsRDart) ' Dart point 2 to Ins
        '
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            dpP0.X = DartPt1.X
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            dpP1.X = DartPt2.X
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            '
            DrawBackKneeline(dpP0, dpP1) ' Princess back pant inseam
            ' gdBKneeWidth sums three spans: inseam knee to first dart, first to second dart, and
            ' second dart to SsAtKnee. If the length test fails, it keeps whatever value it held
            ' before.
            gdBKneeWidth = gdBKneeWidth + LINELENGTH(dpP0, dpP1)
        End If

        ' The middle panel grainline sits 1 less in X than the second dart column.
        dpP0.X = DartPt2.X - 1
        dpP0.Y = BSideHip.Y
        dpP1.X = dpP0.X
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1) ' Draw the center back grainline


        ' lyLSBack holds the side panel from the second dart to the side seam, and its waist
        ' follows the same garment and LWaist rules as the middle panel.
        gActiveCAD.SetLayer(, lyLSBack) ' Set the current layer to 113
        gActiveCAD.SetColor(, colLSBack)
        Select Case giGarmentType
            Case gtDress, gtJumpsuit
                If udtStyle.ULength <> 3 Then ' Make a L Waist line
                    AddLineBP(BSideWaist, RDart2)
                End If
            Case Else ' In other styles keep curving for waistline
                    Select Case udtStyle.LWaist
                        Case 2, 4, 6
                            AddLineBP(BSideWaist, RDart2)
                    End Select
        End Select
        '
        Select Case udtStyle.WaistFit
            ' WaistFit 3 gives a straight side seam, or only markings when LClosure is 15, in
            ' which case BackSideButtonClosure is added further on. Any other fit curves the seam
            ' through BMidSideHip.
            Case 3
                Select Case udtStyle.LClosure
                    Case 15
                        DrawMarkings(BSideWaist, BSideHip)
                    Case Else
                        AddLineBP(BSideWaist, BSideHip) ' Side line if One seam 
                End Select
            Case Else
                AddArcBP(BSideWaist, BMidSideHip, BSideHip)
        End Select
        FilledRectangleMarking(BSideHip) ' Add rectangle marking
        AddLineBP(RDart2, DartPt2)
        dpP1.X = BSideHip.X
        ' Extends the side line (1 + HipShape) below the side hip, so a HipShape of 0.5 ends it
        ' 1.5 down.
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1) ' Add line from side hip to dart point
        ' This is the same dart-point-to-hem seam as on the middle layer, repeated so the side
        ' panel is complete on its own layer.
        AddLineBP(DartPt2, SlpLsRDart) ' Dart point 2 to Ins
        '
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            ' Adds the side panel's knee span, from the second dart column to SsAtKnee, to
            ' gdBKneeWidth.
            dpP0.X = DartPt2.X
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawBackKneeline(dpP0, SsAtKnee) ' Princess back pant inseam
            ' Set up for Ground Control
            gdBKneeWidth = gdBKneeWidth + LINELENGTH(dpP0, SsAtKnee)
        End If
        '
        dpP0.X = DartPt2.X + 1
        ' The side panel grainline sits 1 more in X than the second dart column.
        dpP0.Y = BSideHip.Y
        dpP1.X = dpP0.X
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1) ' Draw the center back grainline
        If udtStyle.LClosure = 15 Then
            Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If
        '
        DrawPrincessPantsBackSSInseam(SlpLIns1, SlpLsRDart, BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
        ' Draw the back pant hemline
        Select Case udtStyle.PantLegStyle
            ' Hemlines are drawn only for leg styles 1, 2 and 5, and only when SeamAll is
            ' positive.
            Case 1, 2, 5
                If udtSetting.SeamAll > 0 Then

                    DrawPrincessPantsBackHemline(SlpLIns1, SlpLsRDart, Ss, Inseam, BSideHip)
                End If
        End Select
        '
        ' Now add seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyLBack, colLBack, True) ' Back sewing allowance
        ' Allowances are added with one call per panel layer, after all three outlines are
        ' complete.
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyLSBack, colLSBack, True) ' Side Back sewing allowance
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyLSSBack, colLSSBack, True) ' Side Back sewing allowance
        '
        ' Place size information on seperate layer
        dpP0.X = -(gdBodyWidth - 1)
        ' Labels share one Y, 4 below the center-back waist. gsPieceName is set just before each
        ' DrawText call, which is passed only a point and a layer.
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        Call DrawText(dpP0, lyLBack)
        '
        dpP0.X = DartPt1.X + 0.5
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Center Back"
        Call DrawText(dpP0, lyLSSBack)
        '
        dpP0.X = DartPt2.X + 0.5
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Side Back"
        Call DrawText(dpP0, lyLSBack)
        '
        Select Case giGarmentType
            ' Jumpsuit pieces use offsets from gdBackXOffset that depend on ULength. In Case Else
            ' only X is set, so Y keeps CbWaistPt.Y - 4 from the last label, and the side and
            ' middle panels reuse that Y with X 2 and 5 less.
            Case gtJumpsuit
                Select Case udtStyle.ULength
                    Case 1, 3
                        dpP0.X = gdBackXOffset - 8
                        dpP0.Y = -(CfWaistPt.Y + 3)
                    Case 2
                        dpP0.X = gdBackXOffset - 3
                        dpP0.Y = -(CfWaistPt.Y + 7)
                    Case Else
                        dpP0.X = gdBackXOffset
                End Select
                SeparatePieces(lyLBack, dpP0)
                dpP0.X = gdBackXOffset - 2
                SeparatePieces(lyLSBack, dpP0)
                dpP0.X = gdBackXOffset - 5
                SeparatePieces(lyLSSBack, dpP0)
            Case Else
                ' Other garments spread the three panels to 11, 8 and 5 less than the front
                ' side-hip X, all at Y 0.
                dpP0.X = FSideHip.X - 11
                dpP0.Y = 0
                SeparatePieces(lyLBack, dpP0)
                dpP0.X = FSideHip.X - 8
                dpP0.Y = 0
                SeparatePieces(lyLSSBack, dpP0)
                dpP0.X = FSideHip.X - 5
                dpP0.Y = 0
                SeparatePieces(lyLSBack, dpP0)
        End Select
    End Sub

    ''' <summary>
    ''' Drafts the single contour front piece on lyLFront. Unlike the back routines it makes no
    ''' SeparatePieces call, and any exception goes to GeneralError with this method's name.
    ''' </summary>
    Friend Sub ContourPantFront()
        Try
            gActiveCAD.SetLayer(, lyLFront) ' Set the current layer to 108
            gActiveCAD.SetColor(, colLFront) ' Set the current color
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, _
                              BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, Inseam) ' Lower the front side waist
            '

            Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
            '
            FMidSideHip.X = FSideHip.X
            ' Y + 0.25 puts the middle point of the side-seam arc toward the waist from FSideHip.
            FMidSideHip.Y = FSideHip.Y + 0.25 ' raise mid point 1/4in

            ' Casing styles pass the waist to DrawPantsFrontCasing, and plain styles draw the line
            ' and store gdFWaistLength. Other values draw neither.
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4, 6
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            Select Case udtStyle.WaistFit
                Case 3
                    Select Case udtStyle.LClosure
                        Case 15
                            DrawMarkings(FSideWaist, FSideHip)
                        Case Else
                            AddLineBP(FSideWaist, FSideHip) ' Side line if One seam 
                    End Select
                Case Else
                    AddArcBP(FSideWaist, FMidSideHip, FSideHip)
            End Select

            FilledRectangleMarking(FSideHip) ' Add rectangle marking
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1) ' Add line from side hip to dart point
            '
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                ' The knee line and gdFKneeWidth are produced only under the same length test as
                ' the back. Otherwise gdFKneeWidth keeps its prior value.
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            ' The grainline is FGrain from the side hip in X and runs from hip level to 2 above
            ' Ss.Y.
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1) ' Draw the center front grainline
            '
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt) ' Curved crotch
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt) ' Returns the length of the crotch arc
            ' Jumpsuits draw the front closures instead of the center-front line, but
            ' gdFCrotchLength still counts that line's length.
            Select Case giGarmentType
                Case gtJumpsuit ' Make Jumpsuit
                    DrawJumpsuitFrontClosures()
                Case Else
                    AddLineBP(CfWaistPt, FMidHip) ' Line from CF waist to first point
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            ' Knee points sit FHem / 2 + KneeCir either side of the grain X at knee depth. With
            ' FSideHip.X 0, FGrain 5, FHem 8 and KneeCir 0.5, they fall at 0.5 on the side and 9.5
            ' on the inseam, 9 apart.
            dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
            dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            AddLineBP(dpP0, dpP1)
            dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
            dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            ' For the flare, LinePt swings Ss about the knee point by the angle INCHtoRAD gives
            ' for half of PantFlare, keeping the knee-to-hem length. It writes the result back
            ' into Ss, so the hem arc below uses the moved point.
            dAngle = INCHtoRAD(Ss, dpP0, udtSetting.PantFlare / 2)
            LegLength = LINELENGTH(Ss, dpP0)
            LinePt(dpP0, Ss, LegLength, -dAngle, Ss)
            AddLineBP(dpP0, Ss)
            ' The inseam starts at the crotch extension, at crotch-point level, and curves through
            ' a point 0.25 above the knee to the inseam knee point.
            dpP0.X = FCrotchExt
            dpP0.Y = FCrotchPt.Y
            dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
            dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
            dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
            dpP2.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            AddArcBP(dpP0, dpP1, dpP2)

            dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
            dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            ' The inseam hem point swings the other way (+dAngle against -dAngle for Ss), so each
            ' side of the leg takes half the flare.
            dAngle = INCHtoRAD(Inseam, dpP1, udtSetting.PantFlare / 2)
            LegLength = LINELENGTH(Inseam, dpP1)
            LinePt(dpP1, Inseam, LegLength, dAngle, Inseam)
            AddLineBP(Inseam, dpP1)
            '
            dpP1.X = Inseam.X - 1
            ' The hem curve runs from the flared Ss to the flared Inseam, through a point 1 less
            ' in X and 0.5 above Inseam.
            dpP1.Y = Inseam.Y + 0.5
            AddArcBP(Ss, dpP1, Inseam)
            '
            If udtMeas.SeatedFigure Then DrawPantsCrotchTuck(FMidHip, FSideHip)
            ' Seated figures get a crotch tuck and a hip dart. The hip dart is given the literal
            ' layer 108, which matches the lyLFront comment.
            If udtMeas.SeatedFigure Then DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            '
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyLFront, colLFront, True) ' Front sewing allowance
            ' Place size information on seperate layer
            dpP0.X = FSideHip.X / 2
            ' The label sits halfway to the side hip in X and LFDartLength + 1 below the
            ' center-front waist.
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyLFront)
        Catch ex As System.Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub
    '
    Friend Sub ContourPantBack()
        ' Draws the contour back as two pieces, Back on lyLBack and Side Back on lyLSBack. A panel
        ' seam divides them: it starts at the dart position on the waist, drops straight to 1
        ' above hip level, then curves to the grain column at knee level.
        Dim LDartHip As modStructures.Point2d
        LDartHip = New modStructures.Point2d
        '
        Try
            '
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackBackPantLength(Ss, Inseam) ' Lower the back  side waist
            '
            ' Back pant 
            GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            BDart = 0.5 ' Back Dart width
            ' This is the anchor for the panel-seam curves: the grain column (BSideHip.X - BGrain)
            ' at crotch-point level.
            LDartHip.X = BSideHip.X - BGrain
            LDartHip.Y = BCrotchPt.Y

            ' There is a single dart position, and RDart1 equals LDart1, so both pieces meet at
            ' one waist point.
            Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
            RDart1.X = LDart1.X
            RDart1.Y = LDart1.Y ' Left back dart
            DartPt1.X = RDart1.X ' Dart point
            DartPt1.Y = LDart1.Y - udtSetting.LBDartLength

            BMidSideHip.X = BSideHip.X
            BMidSideHip.Y = BSideHip.Y + 0.25  ' lower mid side hip by 1/4in
            BCenterHem.X = LDart1.X
            BCenterHem.Y = Ss.Y
            ' lower back pant
            gActiveCAD.SetLayer(, lyLBack) ' Set the current layer to 112
            gActiveCAD.SetColor(, colLBack)
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    ' Casing styles pass both dart legs to DrawPantsGoredBackCasing and draw no
                    ' separate waist line here. Plain styles draw only the center-back segment but
                    ' store the full waist length.
                    DrawPantsGoredBackCasing(CbWaistPt, BSideWaist, LDart1, RDart1, BSideHip)
                Case 2, 4, 6
                    AddLineBP(CbWaistPt, RDart1) ' Add line to waist
                    gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            End Select
            ' This is the straight part of the panel seam, from the dart down to 1 above
            ' BSideHip.Y.
            dpP0.X = LDart1.X
            dpP0.Y = BSideHip.Y + 1
            AddLineBP(LDart1, dpP0)

            AddArcBP(BMidHip, BMidCrotch, BCrotchPt) ' Curved crotch
            LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt) ' Returns the length of the crotch arc
            AddLineBP(BMidHip, CbWaistPt)
            gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

            ' The back piece's panel curve passes 0.5 less in X than the grain column at crotch
            ' level, and the side piece's copy passes 0.5 more. The curves are therefore 1 apart
            ' there and meet at both ends.
            dpP0.X = LDart1.X
            dpP0.Y = BSideHip.Y + 1
            dpP1.X = LDartHip.X - 0.5
            dpP1.Y = LDartHip.Y
            dpP2.X = BSideHip.X - BGrain
            dpP2.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            AddArcBP(dpP0, dpP1, dpP2)

            ' The inseam runs from the crotch point through a point 0.25 above knee level to the
            ' inseam knee point, which lies BHem / 2 + KneeCir less than the grain X.
            dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
            dpP2.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
            dpP2.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            AddArcBP(BCrotchPt, dpP1, dpP2)

            dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            ' Here INCHtoRAD takes the points in knee-to-hem order. -dAngle swings Inseam about
            ' the knee point and writes it back, keeping its length.
            dAngle = INCHtoRAD(dpP0, Inseam, udtSetting.PantFlare / 2)
            LegLength = LINELENGTH(dpP0, Inseam)
            LinePt(dpP0, Inseam, LegLength, -dAngle, Inseam)
            AddLineBP(dpP0, Inseam)

            ' The back knee line runs from the inseam knee to the dart column, where the side
            ' piece's knee line continues, and the two spans add into gdBKneeWidth. Unlike the
            ' other routines, it is drawn without the PantsFinLength test.
            dpP1.X = LDart1.X
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawKneeline(InseamAtKnee, dpP1)
            ' Set up for Ground Control
            gdBKneeWidth = LINELENGTH(InseamAtKnee, dpP1)
            ' The lower panel seam goes from the grain column at knee level toward 1.5 below Ss.Y.
            ' It is rotated by +dAngle, opposite to the inseam, into P0, which gives this piece
            ' its own hem corner.
            dpP0.X = BSideHip.X - BGrain
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            dpP1.X = BSideHip.X - BGrain
            dpP1.Y = Ss.Y - 1.5
            LegLength = LINELENGTH(dpP0, dpP1)
            LinePt(dpP0, dpP1, LegLength, dAngle, P0)
            AddLineBP(dpP0, P0)
            ' The hem curve runs from P0 to the flared Inseam through a point 1 less in X than the
            ' grain column, at P0's height.
            dpP1.X = BSideHip.X - BGrain - 1
            dpP1.Y = P0.Y
            AddArcBP(P0, dpP1, Inseam)

            ' The back piece grainline is 1.5 less in X than the grain column.
            dpP0.X = BSideHip.X - BGrain - 1.5
            dpP0.Y = BSideHip.Y + 1
            dpP1.X = BSideHip.X - BGrain - 1.5
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1) ' Draw the center back grainline

            ' Draw the center back line
            gActiveCAD.SetLayer(, lyLSBack) ' Set the current layer to 113
            ' On the side piece, only plain waist styles draw a waist line here.
            gActiveCAD.SetColor(, colLSBack)
            Select Case udtStyle.LWaist
                Case 2, 4, 6
                    AddLineBP(BSideWaist, RDart1)
            End Select
            dpP0.X = LDart1.X
            dpP0.Y = BSideHip.Y + 1
            AddLineBP(LDart1, dpP0)

            ' WildCut forces the straight side seam, or markings for LClosure 15, whatever
            ' WaistFit is.
            If udtStyle.WildCut Then
                Select Case udtStyle.LClosure
                    Case 15
                        DrawMarkings(BSideWaist, BSideHip)
                    Case Else
                        AddLineBP(BSideWaist, BSideHip) ' Side line if One seam 
                End Select
            Else
                Select Case udtStyle.WaistFit
                    Case 3
                        Select Case udtStyle.LClosure
                            Case 15
                                DrawMarkings(BSideWaist, BSideHip)
                            Case Else
                                AddLineBP(BSideWaist, BSideHip) ' Side line if One seam 
                        End Select
                    Case Else
                        AddArcBP(BSideWaist, BMidSideHip, BSideHip)
                End Select
            End If
            FilledRectangleMarking(BSideHip) ' Add rectangle marking
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(BSideHip, dpP1) ' Add line from side hip to dart point

            ' This is the side piece's copy of the panel curve, bowing 0.5 the other way at crotch
            ' level.
            dpP0.X = LDart1.X
            dpP0.Y = BSideHip.Y + 1
            dpP1.X = LDartHip.X + 0.5
            dpP1.Y = LDartHip.Y
            dpP2.X = BSideHip.X - BGrain
            dpP2.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            AddArcBP(dpP0, dpP1, dpP2)

            ' The side knee span continues from the dart column to SsAtKnee and is added to the
            ' back span.
            dpP0.X = LDart1.X
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawKneeline(dpP0, SsAtKnee)
            gdBKneeWidth = gdBKneeWidth + LINELENGTH(dpP0, SsAtKnee)

            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
            ' The side knee point lies BHem / 2 + KneeCir more than the grain X, mirroring the
            ' inseam knee point.
            dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            AddLineBP(dpP0, dpP1)
            dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            ' dAngle is computed again for the side seam, and Ss is swung by +dAngle and written
            ' back.
            dAngle = INCHtoRAD(dpP0, Ss, udtSetting.PantFlare / 2)
            LegLength = LINELENGTH(dpP0, Ss)
            LinePt(dpP0, Ss, LegLength, dAngle, Ss)
            AddLineBP(dpP0, Ss)

            ' The side piece's lower panel seam is rotated by -dAngle and overwrites P0. The back
            ' piece's hem has already used the earlier P0.
            dpP0.X = BSideHip.X - BGrain
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            dpP1.X = BSideHip.X - BGrain
            dpP1.Y = Ss.Y - 1.5
            LegLength = LINELENGTH(dpP0, dpP1)
            LinePt(dpP0, dpP1, LegLength, -dAngle, P0)
            AddLineBP(dpP0, P0)
            ' The hem curve runs from the flared Ss to P0 through a point 1 more in X than the
            ' grain column.
            dpP1.X = BSideHip.X - BGrain + 1
            dpP1.Y = P0.Y
            AddArcBP(Ss, dpP1, P0)
            ' The side piece grainline is 2 more in X than the grain column.
            dpP0.X = BSideHip.X - BGrain + 2
            dpP0.Y = BSideHip.Y + 1
            dpP1.X = BSideHip.X - BGrain + 2
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1) ' Draw the center back grainline
            '
            If udtMeas.SeatedFigure Then DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
            '
            ' Now add seams
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyLBack, colLBack, True) ' Back sewing allowance
            ' Allowances are added for the two back layers only after both outlines are complete.
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyLSBack, colLSBack, True) ' Side Back sewing allowance
            '
            ' Place size information on seperate layer
            dpP0.X = -(gdBodyWidth - 1)
            ' Labels sit at -(gdBodyWidth - 1) and -(gdBodyWidth - 5) in X, 2 below the
            ' center-back waist.
            dpP0.Y = CbWaistPt.Y - 2
            gsPieceName = "Back"
            Call DrawText(dpP0, lyLBack)
            '
            dpP0.X = -(gdBodyWidth - 5)
            dpP0.Y = CbWaistPt.Y - 2
            gsPieceName = "Side Back"
            Call DrawText(dpP0, lyLSBack)
            '
            dpP0.X = FSideHip.X - 6
            ' The Back piece is moved to 6 less than the front side-hip X and the Side Back piece
            ' to that X itself, both at Y 0.
            dpP0.Y = 0
            SeparatePieces(lyLBack, dpP0)  ' Back Body Block
            dpP0.X = FSideHip.X
            dpP0.Y = 0
            SeparatePieces(lyLSBack, dpP0)  ' Back Body Block
        Catch ex As System.Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

End Module
