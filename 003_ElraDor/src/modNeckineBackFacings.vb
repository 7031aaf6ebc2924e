''' <summary>
''' Builds the back neckline facing pattern piece on the CAD drawing from the style codes in
''' udtStyle, the values in udtSetting and the global body points. BackNecklineFacings is the entry
''' point. It fetches the center-back neck point and the extensions, picks the bottom level, then
''' draws the neckline, the center back, the shoulder line, the upper and lower outside edges, the
''' seams and an optional V hem, in that order. The routines share module-level points:
''' DrawFacingBackShoulderLine leaves BNeckPt and BShoulderPt for the outside-edge routines, and
''' dpP0 and dpP1 are scratch points overwritten case by case. Most drawing routines switch to the
''' back-facing layer and color on entry and back to the front-facing ones on exit.
''' </summary>
Module modNeckineBackFacings
#Region " Module Level Variables "
    ''' <summary>
    ''' Scratch points reused by the drawing routines; each case sets the coordinates it needs just
    ''' before drawing, so no value should be relied on from one call to the next.
    ''' </summary>
    Dim dpP0 As New Point2d
    Dim dpP1 As New Point2d
    Dim dpP2 As New Point2d
    Dim bReturnVal As Boolean = False
    Dim Int1 As New Point2d
    ''' <summary>
    ''' Copied from gdpBNeckPt by DrawFacingBackShoulderLine; DrawBackUpperOutsideEdge measures from
    ''' it when the front neckline is 20 or the back neckline is 10 or 11, so the shoulder line
    ''' routine has to run first.
    ''' </summary>
    Dim BNeckPt As New Point2d
    ''' <summary>
    ''' Shoulder end of the facing; DrawFacingBackShoulderLine shortens it, and both outside-edge
    ''' routines later read its X as the facing's outer side.
    ''' </summary>
    Dim BShoulderPt As New Point2d
    Dim P0 As New Point2d
    Dim P1 As New Point2d
    Dim FHip As Double = 0
    Dim BHip As Double = 0
    Dim FExtension As Double = 0
    ''' <summary>
    ''' Filled by GetExtensions; DrawBackLowerOutsideEdge runs the bottom line past center back by
    ''' this amount.
    ''' </summary>
    Dim BExtension As Double = 0
    Dim HemAllowance As Double = 0
    Dim MaxZoom As New Point2d
    ''' <summary>
    ''' Y level of the facing's bottom edge, chosen in BackNecklineFacings: FinLength below zero,
    ''' zero, or RaiseWaist.
    ''' </summary>
    Dim BackFinLength As Double = 0

    ''' <summary>
    ''' Filled by GetCbNeckPoint and passed to the shoulder and outside-edge routines as their
    ''' reference point.
    ''' </summary>
    Dim CbNeckPt As New Point2d
    Dim CbHem As New Point2d
    Dim BSideHem As New Point2d

#End Region

    ''' <summary>
    ''' Order matters here. The neck point and extensions must be known before drawing, and the
    ''' shoulder line must be drawn before the outside edges that reuse its points. Seams are added
    ''' only after the outline exists and before the V hem shaping.
    ''' </summary>
    Friend Sub BackNecklineFacings()

        ' this is Pattern 131 BackNecklineFacings()

        GetCbNeckPoint(CbNeckPt)
        GetExtensions(FExtension, BExtension)
        CalcNeckline()

        ' Closures 3, 4 and 6 with lengths 0, 1 or 4 drop the bottom by FinLength, and the same
        ' lengths with other closures end at 0. Every other length sits at RaiseWaist. Example:
        ' closure 4, length 1 and FinLength 2 give -2; closure 0 with length 1 gives 0.
        Select Case udtStyle.BClosure
            Case 3, 4, 6 ' open bottom or overlap
                Select Case udtStyle.ULength
                    Case 4, 1, 0
                        'uses hip line
                        BackFinLength = -udtSetting.FinLength
                    Case Else
                        BackFinLength = udtSetting.RaiseWaist
                End Select
            Case Else
                Select Case udtStyle.ULength
                    Case 4, 1, 0
                        BackFinLength = 0
                    Case Else
                        BackFinLength = udtSetting.RaiseWaist
                End Select
        End Select
        ' Starts as the seam allowance, though DrawCenterBackFacing calls GetHemAllowance on it
        ' before passing it to the closure routines.
        HemAllowance = udtSetting.SeamAll
        ' The neckline and center back use the bottom lowered by CbExtension, e.g. BackFinLength 2
        ' and CbExtension 0.5 give 1.5.
        DrawBackNeckline(BackFinLength - udtSetting.CbExtension, lyFacingBack,
                         colFacingBack)
        DrawCenterBackFacing(BackFinLength - udtSetting.CbExtension, BExtension)
        ' Back necklines 13 and 16 build their outer edge from the full shoulder or armhole point
        ' in DrawBackUpperOutsideEdge, so no separate shoulder line is drawn for them.
        If udtStyle.BNeckline <> 16 And udtStyle.BNeckline <> 13 Then
            DrawFacingBackShoulderLine(CbNeckPt)
        End If

        ' The upper edge gets BackFinLength unchanged while the lower edge gets it less
        ' CbExtension, so the two edges can work at different bottom levels.
        DrawBackUpperOutsideEdge(CbNeckPt, BackFinLength)
        DrawBackLowerOutsideEdge(CbNeckPt, BackFinLength - udtSetting.CbExtension)

        ' Seams go on only when SeamAll is positive, after every outline piece above is on the
        ' back facing layer.
        If udtSetting.SeamAll > 0 Then AddSeams(lyFacingBack, colFacingBack, True)

        ' Hem shapes 7 and 9 get a V-shaped bottom; closure 3 uses the plain V routine and every
        ' other closure the zipper variant.
        Select Case udtStyle.HemShape
            Case 7, 9
                If udtStyle.BClosure = 3 Then
                    DrawVBackHemShape(BackFinLength)
                Else
                    DrawVBackHemShapeForZipper(BackFinLength)
                End If
            Case Else
                'do nothing

        End Select

    End Sub

    ''' <summary>
    ''' Draws the facing's shoulder edge from the back neck point to a shortened shoulder end, with
    ''' the length chosen by neckline style and combo-facing mode.
    ''' </summary>
    Friend Sub DrawFacingBackShoulderLine(CbNeckPt As Point2d)
        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)
        ' Working copies of the global points, kept in module fields so the outside-edge routines
        ' can reuse the shortened shoulder end.
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        BShoulderPt.X = gdpBShldPt.X
        BShoulderPt.Y = gdpBShldPt.Y

        ' Dart styles 6 and 8 set dpP0 from the torso dart position counted in from -gdBodyWidth,
        ' e.g. body width 10 and dart position 3 give X = -7.
        Select Case udtStyle.BDarts
            Case 6
                dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
                dpP0.Y = 0
            Case 8
                dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
                dpP0.Y = 0
        End Select

        Select Case udtStyle.FNeckline
            Case 20 'V - Cut
                ' A zero gdBLegLength is replaced by the facing width and written back to the
                ' global, so later calls see that value too.
                If gdBLegLength = 0 Then gdBLegLength = udtSetting.FacingWidth
                ' Locate takes the neck point, the shoulder point and a length, and its result
                ' replaces BShoulderPt, so the shoulder line is cut to that length.
                Locate(BNeckPt, BShoulderPt, gdBLegLength, BShoulderPt)
                AddLineBP(BNeckPt, BShoulderPt)
            Case Else
                Select Case udtStyle.BNeckline
                    Case 10, 11
                        ' Necklines 10 and 11 use one unit less than the facing width, e.g.
                        ' FacingWidth 3 gives 2.
                        Locate(BNeckPt, BShoulderPt, udtSetting.FacingWidth - 1, BShoulderPt)
                        AddLineBP(BShoulderPt, BNeckPt)
                    Case Else
                        ' Combined facings use gdFShLth in place of the facing width for the
                        ' shoulder length.
                        If Not gbComboFacing Then
                            Locate(BNeckPt, BShoulderPt, udtSetting.FacingWidth, BShoulderPt)
                        Else
                            Locate(BNeckPt, BShoulderPt, gdFShLth, BShoulderPt)
                        End If
                        AddLineBP(BShoulderPt, BNeckPt)
                End Select
        End Select
        ' Leaves the layer and color on the front facing for whatever draws next.
        gActiveCAD.SetLayer(-1, lyFacingFront)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub

    ''' <summary>
    ''' Re-derives the shoulder end, picks the corner vBackAlteration where the outer edge meets the
    ''' bottom, then draws the edge shape for the back neckline code.
    ''' </summary>
    Friend Sub DrawBackUpperOutsideEdge(CbNeckPt As Point2d, BackFinLength As Double)

        Dim vBackAlteration As New Point2d
        Dim neckCurvePt As New Point2d

        ' Combined facings are drawn entirely by ComboSheathArmholeFacingBack; the early exit also
        ' skips this routine's own layer switch and restore.
        If gbComboFacing Then
            ComboSheathArmholeFacingBack(lyFacingBack, colFacingBack)
            Exit Sub
        End If

        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)

        Select Case udtStyle.FNeckline
            Case 20
                ' Relies on BNeckPt as left by DrawFacingBackShoulderLine.
                Locate(BNeckPt, BShoulderPt, gdBLegLength, BShoulderPt)
            Case Else
                Select Case udtStyle.BNeckline
                    Case 10, 11
                        Locate(BNeckPt, BShoulderPt, udtSetting.FacingWidth - 1, BShoulderPt)
                    Case Else
                        ' Resets from the global shoulder point first, so Locate measures from
                        ' gdpBNeckPt rather than from an earlier result.
                        BShoulderPt.X = gdpBShldPt.X
                        BShoulderPt.Y = gdpBShldPt.Y
                        Locate(gdpBNeckPt, BShoulderPt, udtSetting.FacingWidth, BShoulderPt)
                End Select
        End Select

        ' Closures not listed in the Case Else branch, such as 5, leave vBackAlteration at its
        ' default coordinates.
        Select Case udtStyle.BNeckline
            Case 26, 33
                ' Example: CbNeckPt.X 0, BNeckDepth 4, Cb 16 and ButtonWidth 1 give neckCurvePt
                ' (6, 11.5).
                neckCurvePt.X = CbNeckPt.X + (udtSetting.BNeckDepth + 2)
                neckCurvePt.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1) - (udtSetting.BNeckDepth / 2)
            Case 22, 27, 34
                ' For these necklines the reference moves from the neck to the center-back waist
                ' point, so FacingWidth is counted down from the waist.
                CbNeckPt.X = gdpCbWaistPt.X
                CbNeckPt.Y = gdpCbWaistPt.Y
                vBackAlteration.X = BShoulderPt.X
                vBackAlteration.Y = CbNeckPt.Y - udtSetting.FacingWidth
            Case 7, 14, 20, 21, 23, 24, 25, 28, 29, 30, 32, 37, 41, 42, 44, 45
                CbNeckPt.X = gdpCbWaistPt.X
                CbNeckPt.Y = gdpCbWaistPt.Y
                vBackAlteration.X = BShoulderPt.X
                vBackAlteration.Y = BackFinLength
            Case Else
                Select Case udtStyle.BClosure
                    Case 3, 4, 6
                        vBackAlteration.X = CbNeckPt.X + udtSetting.FacingWidth
                        vBackAlteration.Y = BackFinLength
                    Case 0, 1, 2, 100
                        vBackAlteration.X = CbNeckPt.X + udtSetting.FacingWidth
                        vBackAlteration.Y = CbNeckPt.Y - udtSetting.FacingWidth
                End Select
        End Select


        Select Case udtStyle.BNeckline

            Case 13
                ' Drops a vertical one unit inside the shoulder point to the corner level. It then
                ' runs across to the body-width line, stopping FacingWidth + 1 short of it for
                ' closures 3 and 6. For other closures it ends FacingWidth below the center-back
                ' point.
                dpP0.X = gdpBShldPt.X - 1
                dpP0.Y = vBackAlteration.Y
                AddLineBP(gdpBShldPt, dpP0)
                Select Case udtStyle.BClosure
                    Case 3, 6
                        dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth - 1)
                        dpP1.Y = vBackAlteration.Y
                    Case Else
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                End Select
                AddLineBP(dpP0, dpP1)
            Case 16
                ' Same pattern as neckline 13, but starting at the armhole intersection instead of
                ' the shoulder.
                dpP0.X = gdpBArmscyeInt.X
                dpP0.Y = vBackAlteration.Y
                AddLineBP(gdpBArmscyeInt, dpP0)
                Select Case udtStyle.BClosure
                    Case 3, 6
                        dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth - 1)
                        dpP1.Y = vBackAlteration.Y
                    Case Else
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = vBackAlteration.Y
                End Select
                AddLineBP(dpP0, dpP1)
            Case 26, 33
                ' The arc is built from the shoulder end, a point 0.25 above neckCurvePt, and
                ' neckCurvePt itself.
                dpP0.X = neckCurvePt.X
                dpP0.Y = neckCurvePt.Y + 0.25

                AddArcBP(BShoulderPt, dpP0, neckCurvePt)

            Case 31
                ' Straight line from the shoulder to one unit inside the side waist at waist
                ' level; DrawBackLowerOutsideEdge continues down from that same point.
                dpP1.X = gdpBSideWaist.X - 1
                dpP1.Y = gdpCbWaistPt.Y
                AddLineBP(BShoulderPt, dpP1)
            Case 4
                ' Example: FacingWidth 3 and back neck Y 20 place the start at CbNeckPt.X + 3, Y
                ' 16.5, with the second arc point 0.25 further out on the same level.
                dpP0.X = CbNeckPt.X + udtSetting.FacingWidth
                dpP0.Y = gdpBNeckPt.Y - 0.5 - udtSetting.FacingWidth
                dpP1.X = dpP0.X + 0.25
                dpP1.Y = dpP0.Y
                AddArcBP(dpP0, dpP1, BShoulderPt)
            Case 10, 11
                ' For group 10 and 11, Full Front Neck Darts and Back to Straight to Bottom
                dpP1.X = -gdBodyWidth + udtSetting.FacingWidth
                dpP1.Y = vBackAlteration.Y
                AddLineBP(BShoulderPt, dpP1)
            Case 45
                dpP0.X = BShoulderPt.X
                dpP0.Y = vBackAlteration.Y
                AddLineBP(dpP0, BShoulderPt)
            Case 2, 3, 5, 6, 18, 35, 36, 38, 39, 40 'Checked Validity
                ' The corner sits one unit wider than the facing: FacingWidth 3 gives CbNeckPt.X +
                ' 4, three below the neck.
                dpP0.X = CbNeckPt.X + udtSetting.FacingWidth + 1
                dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                AddLineBP(dpP0, BShoulderPt)
            Case 7, 14, 20, 21, 22, 23, 24, 25, 27, 28, 29, 30, 32, 34, 37, 41, 42, 44 'Checked Validity
                ' vBackAlteration already holds the shoulder X. Its level is FacingWidth below the
                ' waist for 22, 27 and 34, and BackFinLength for the rest.
                AddLineBP(vBackAlteration, BShoulderPt)
            Case 1, 17, 43
                Select Case udtStyle.BDarts
                    Case 8 'Point off the original dart.
                        ' Dart style 8 starts the curve at the point Locate gives along the line
                        ' from the center-back neck toward the right back dart; the second arc
                        ' point is 0.5 out and 0.1 down.
                        Locate(gdpCbNeck, gdpRightBackDt, udtSetting.FacingWidth, dpP0)
                        dpP1.X = dpP0.X + 0.5
                        dpP1.Y = dpP0.Y - 0.1
                        AddArcBP(dpP0, dpP1, BShoulderPt)
                    Case Else
                        Select Case udtStyle.BClosure
                            ' Open and overlap closures start the curve FacingWidth out from
                            ' center back; other closures start on center back itself.
                            Case 3, 4, 6
                                dpP0.X = CbNeckPt.X + udtSetting.FacingWidth
                                dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth

                                dpP1.X = dpP0.X + 0.25
                                dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth

                                AddArcBP(dpP0, dpP1, BShoulderPt)
                            Case Else
                                dpP0.X = CbNeckPt.X
                                dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth

                                dpP1.X = dpP0.X + 0.25
                                dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth

                                AddArcBP(dpP0, dpP1, BShoulderPt)
                        End Select
                End Select
        End Select

        gActiveCAD.SetLayer(-1, lyFacingFront)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub

    ''' <summary>
    ''' Draws the bottom edge and, for some necklines, the vertical leg down to it. It groups
    ''' necklines the same way as the upper edge, but here the corner stays on center back.
    ''' </summary>
    Friend Sub DrawBackLowerOutsideEdge(CbNeckPt As Point2d, BackFinLength As Double)
        Dim vBackAlteration As New Point2d
        Dim neckCurvePt As New Point2d

        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)

        Select Case udtStyle.BNeckline
            Case 26
                CbNeckPt.X = gdpCbWaistPt.X
                CbNeckPt.Y = gdpCbWaistPt.Y
                vBackAlteration.X = CbNeckPt.X
                vBackAlteration.Y = BackFinLength
                neckCurvePt.X = CbNeckPt.X + (udtSetting.BNeckDepth + 2)
                neckCurvePt.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1) - (udtSetting.BNeckDepth / 2)
            Case 22, 27, 33, 34
                CbNeckPt.X = gdpCbWaistPt.X
                CbNeckPt.Y = gdpCbWaistPt.Y
                vBackAlteration.X = CbNeckPt.X
                Select Case udtStyle.BClosure
                    Case 3, 4, 6
                        vBackAlteration.Y = BackFinLength
                    Case 0, 1, 2, 100
                        vBackAlteration.Y = CbNeckPt.Y - udtSetting.FacingWidth
                    Case 5 ' Skipped or does not have a Closure
                        'do nothing
                End Select
                neckCurvePt.X = CbNeckPt.X + (udtSetting.BNeckDepth + 2)
                neckCurvePt.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1) - (udtSetting.BNeckDepth / 2)
            Case 30, 31
                vBackAlteration.X = CbNeckPt.X
                vBackAlteration.Y = BackFinLength
            Case 20, 21, 24 'Added 21-Mar-2017
                CbNeckPt.X = gdpCbWaistPt.X
                CbNeckPt.Y = gdpCbWaistPt.Y
                vBackAlteration.X = CbNeckPt.X
                vBackAlteration.Y = BackFinLength
            Case 7, 14, 23, 25, 28, 29, 32, 37, 41, 42, 44, 45
                CbNeckPt.X = gdpCbWaistPt.X
                CbNeckPt.Y = gdpCbWaistPt.Y
                vBackAlteration.X = CbNeckPt.X
                vBackAlteration.Y = BackFinLength

            Case Else
                Select Case udtStyle.BClosure
                    Case 3, 4, 6
                        vBackAlteration.X = CbNeckPt.X
                        vBackAlteration.Y = BackFinLength
                    Case 0, 1, 2, 100
                        vBackAlteration.X = CbNeckPt.X
                        vBackAlteration.Y = CbNeckPt.Y - udtSetting.FacingWidth
                    Case 5 ' Skipped or does not have a Closure
                        'do nothing
                End Select
        End Select


        ' Closures 0, 1 and 2 only draw a bottom line at the corner level, and necklines not
        ' listed there, such as 1, 17 and 43, get nothing. Other closures may add a vertical leg
        ' and run the bottom past center back by BExtension.
        Select Case udtStyle.BClosure
            Case 0, 1, 2
                Select Case udtStyle.BNeckline
                    Case 2, 3, 5, 6, 18, 35, 36, 38, 39, 40 'Checked Validity
                        dpP1.X = CbNeckPt.X + udtSetting.FacingWidth + 1
                        dpP1.Y = vBackAlteration.Y
                        AddLineBP(vBackAlteration, dpP1)
                    Case 29
                        ' BShoulderPt.X comes from the earlier routines, so this line spans from
                        ' the outer side to center back.
                        dpP0.X = BShoulderPt.X
                        dpP0.Y = vBackAlteration.Y

                        dpP1.X = CbNeckPt.X
                        dpP1.Y = vBackAlteration.Y
                        AddLineBP(dpP0, dpP1)
                    Case 31

                        ' Vertical leg from the waist point where the upper edge ended, then the
                        ' bottom line back to center back.
                        dpP0.X = gdpBSideWaist.X - 1
                        dpP0.Y = gdpCbWaistPt.Y
                        dpP1.X = dpP0.X
                        dpP1.Y = vBackAlteration.Y
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(vBackAlteration, dpP1)
                    Case 26, 33
                        dpP0.X = neckCurvePt.X
                        dpP0.Y = vBackAlteration.Y
                        ' Drops from the curve end to the bottom level, then closes along the
                        ' bottom to center back.
                        AddLineBP(neckCurvePt, dpP0)
                        AddLineBP(vBackAlteration, dpP0)

                    Case 7, 14, 20, 21, 22, 23, 24, 25, 27, 28, 30, 32, 34, 37, 41, 42, 44, 45
                        dpP1.X = BShoulderPt.X
                        dpP1.Y = vBackAlteration.Y
                        AddLineBP(vBackAlteration, dpP1)
                    Case 4, 10, 11
                        dpP1.X = CbNeckPt.X + udtSetting.FacingWidth
                        dpP1.Y = vBackAlteration.Y
                        AddLineBP(vBackAlteration, dpP1)
                End Select

            Case Else
                Select Case udtStyle.BNeckline
                    Case 31
                        ' For group 31, Back to Large curve and Full Front Neck Darts, which
                        ' follow the center front to waist seam with 3/4 inch below the waist.
                        dpP0.X = gdpBSideWaist.X - 1
                        dpP0.Y = gdpCbWaistPt.Y
                        dpP1.X = gdpBSideWaist.X - 1
                        dpP1.Y = vBackAlteration.Y
                        AddLineBP(dpP0, dpP1)

                        dpP1.X = gdpBSideWaist.X - 1
                        dpP1.Y = vBackAlteration.Y
                        AddLineBP(vBackAlteration, dpP1)
                    Case 26, 33

                        dpP0.X = neckCurvePt.X
                        dpP0.Y = vBackAlteration.Y
                        AddLineBP(neckCurvePt, dpP0)

                        AddLineBP(vBackAlteration, dpP0)

                    Case 7, 14, 24, 25, 27, 29, 32, 37, 41, 42, 44
                        dpP0.X = BShoulderPt.X
                        dpP0.Y = vBackAlteration.Y
                        AddLineBP(dpP0, vBackAlteration)

                    ' The upper edge for these necklines stops FacingWidth below the waist, so a
                    ' leg from there down to the bottom is needed.
                    Case 22, 34
                        dpP0.X = BShoulderPt.X
                        dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                        dpP1.X = BShoulderPt.X
                        dpP1.Y = vBackAlteration.Y
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = BShoulderPt.X
                        dpP0.Y = vBackAlteration.Y
                        AddLineBP(dpP0, vBackAlteration)

                    Case 1, 4, 10, 11, 17, 43
                        ' And binds tighter than Or, so nothing is drawn when closure 3 has hem
                        ' shape 7, or when the hem shape is 9 with any closure.
                        If udtStyle.BClosure = 3 And udtStyle.HemShape = 7 Or udtStyle.HemShape = 9 Then

                        Else
                            ' Leg at FacingWidth from center back, then the bottom past center
                            ' back by BExtension. Example: Cb X 0, FacingWidth 3 and BExtension 1
                            ' span X 3 to -1.
                            dpP0.X = CbNeckPt.X + udtSetting.FacingWidth
                            dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth

                            dpP1.X = CbNeckPt.X + udtSetting.FacingWidth
                            dpP1.Y = vBackAlteration.Y
                            AddLineBP(dpP0, dpP1)

                            dpP0.X = CbNeckPt.X + udtSetting.FacingWidth
                            dpP0.Y = vBackAlteration.Y
                            dpP1.X = CbNeckPt.X - BExtension
                            dpP1.Y = vBackAlteration.Y

                            AddLineBP(dpP0, dpP1)
                        End If
                    Case Else
                        ' Other necklines put the leg one unit wider, at FacingWidth + 1, matching
                        ' the upper edge's corner for necklines 2, 3, 5 and the others in that
                        ' group.
                        dpP0.X = CbNeckPt.X + udtSetting.FacingWidth + 1
                        dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth


                        dpP1.X = CbNeckPt.X + udtSetting.FacingWidth + 1
                        dpP1.Y = vBackAlteration.Y
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = CbNeckPt.X + udtSetting.FacingWidth + 1
                        dpP0.Y = vBackAlteration.Y
                        dpP1.X = CbNeckPt.X - BExtension
                        dpP1.Y = vBackAlteration.Y

                        AddLineBP(dpP0, dpP1)
                End Select
        End Select


        gActiveCAD.SetLayer(-1, lyFacingFront)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub

    ''' <summary>
    ''' Sets the center-back neck and bottom points for the neckline and closure and hands them to
    ''' the closure-specific routine. It then places the piece label.
    ''' </summary>
    Friend Sub DrawCenterBackFacing(BackFinLength As Double, BExtension As Double)
        Dim cbNeck As Point2d = Nothing
        Dim bNeck As Point2d = Nothing
        Dim bottom As Point2d = Nothing

        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)
        ' Refreshes HemAllowance before it is passed to the closure routines.
        GetHemAllowance(HemAllowance)

        GetCbNeckPoint(cbNeck)
        Select Case udtStyle.BNeckline
            Case 30
                ' Returns before any center-back line or label is drawn and without switching back
                ' to the front-facing layer.
                Return
            Case 7, 14, 20, 21, 23, 24, 25, 26, 28, 29, 31, 32, 37, 41, 42, 44, 45
                '7- For Style No 7 Round Neck Facing
                cbNeck.X = gdpCbWaistPt.X
                cbNeck.Y = gdpCbWaistPt.Y

                bottom.X = cbNeck.X
                bottom.Y = BackFinLength
            Case 22, 27, 33, 34 'Checked Validity

                cbNeck.X = gdpCbWaistPt.X
                cbNeck.Y = gdpCbWaistPt.Y

                ' Closure codes outside those listed leave bottom at its initial value.
                Select Case udtStyle.BClosure
                    Case 3, 4, 6
                        bottom.X = cbNeck.X
                        bottom.Y = BackFinLength
                    Case 0, 1, 2, 100
                        bottom.X = cbNeck.X ' Changed From the original point gdpCbWaistPt
                        bottom.Y = cbNeck.Y - udtSetting.FacingWidth
                End Select
            Case Else
                Select Case udtStyle.BClosure
                    Case 3, 4, 6
                        bottom.X = cbNeck.X
                        bottom.Y = BackFinLength
                    Case 0, 1, 2, 100
                        bottom.X = cbNeck.X ' Changed From the original point gdpCbWaistPt
                        bottom.Y = cbNeck.Y - udtSetting.FacingWidth

                    Case 5 ' Skipped or does not have a Closure
                        'do nothing

                End Select

        End Select


        bNeck.X = gdpBNeckPt.X
        bNeck.Y = gdpBNeckPt.Y

        Select Case udtStyle.NeckFinish
            ' Neck finish 100 overrides any bottom chosen above: e.g. cbNeck.Y 20 and FacingWidth
            ' 3 give 11.
            Case 100
                bottom.Y = cbNeck.Y - udtSetting.FacingWidth - 6 ' Originally 2
        End Select

        Select Case udtStyle.BNeckline

            ' Neckline 28 gets a center back only for lengths 0 and 4, but the label below is
            ' still placed.
            Case 28
                Select Case udtStyle.ULength
                    Case 0, 4
                        Select Case udtStyle.BClosure

                            Case 0 ' Skipped Or No Closure
                                DrawBackNoClosure(BExtension, cbNeck, bNeck, bottom, HemAllowance)
                            Case 1, 2, 6, 100 ' Zipper
                                DrawBackZipperClosure(BExtension, cbNeck, bNeck, bottom, HemAllowance)
                            Case 4 ' Overlap
                                DrawBackOverlapClosure(BExtension, cbNeck, bNeck, bottom, HemAllowance)
                            Case 3 ' Placket
                                DrawBackPlacketClosure(BExtension, cbNeck, bNeck, bottom, HemAllowance)
                            Case 5 ' Skipped and skipped closure

                        End Select
                End Select

            Case Else
                ' The closure code picks the routine, and all routines get the same points and
                ' allowance; closure 5 draws nothing.
                Select Case udtStyle.BClosure

                    Case 0 ' Skipped Or No Closure
                        DrawBackNoClosure(BExtension, cbNeck, bNeck, bottom, HemAllowance)
                    Case 1, 2, 6, 100 ' Zipper
                        DrawBackZipperClosure(BExtension, cbNeck, bNeck, bottom, HemAllowance)
                    Case 4 ' Overlap
                        DrawBackOverlapClosure(BExtension, cbNeck, bNeck, bottom, HemAllowance)
                    Case 3 ' Placket
                        DrawBackPlacketClosure(BExtension, cbNeck, bNeck, bottom, HemAllowance)
                    Case 5 ' Skipped and skipped closure

                End Select
        End Select

        ' Label position: 1 right and 1 up from cbNeck for 28, 0.25 right of the back neck point
        ' for 29, otherwise 1 right and a quarter facing width below cbNeck.
        Select Case udtStyle.BNeckline
            Case 28
                dpP0.X = cbNeck.X + 1
                dpP0.Y = cbNeck.Y + 1
            Case 29
                dpP0.X = bNeck.X + 0.25
                dpP0.Y = cbNeck.Y + 1
            Case Else
                dpP0.X = cbNeck.X + 1
                dpP0.Y = cbNeck.Y - udtSetting.FacingWidth / 4
        End Select
        ' DrawText receives only a point and a layer, so the piece name travels through
        ' gsPieceName, which has to be set first.
        gsPieceName = "Neck Facing Back"
        DrawText(dpP0, lyFacingBack)

        gActiveCAD.SetLayer(-1, lyFacingFront)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub

End Module
