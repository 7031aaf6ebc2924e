''' <summary>
''' Draws the center-front and center-back edges of a skirt, dress or pants lower piece into the
''' active CAD document, along with closure extensions, 'Foldline lines, wrap outlines, box pleats
''' and the small seam- and hem-allowance corners at the hem. SkirtFrontSeams and SkirtBackSeams
''' read the global style, setting and measurement records and derive a hem allowance, waist height
''' and extension widths. They then pick a drawing path by closure code: SkirtBackSeams hands
''' dresses to SkirtBackSeamsDresses, and SkirtFrontSeams hands closures 2, 9 and 14 to
''' FrontZipperClosures. All four methods share the module-level scratch points and derived values,
''' so FrontZipperClosures depends on the HemAllowance that SkirtFrontSeams stores just before
''' calling it. The hem sits below the waist, so allowances under the hem are subtracted from Y;
''' front extensions grow toward positive X from the center front at X = 0, while back allowances
''' are subtracted from the center-back X.
''' </summary>
Module modSkirtKnitClosures
    ''' <summary>
    ''' Receives the Boolean result of each gActiveCAD.Last call made right after a center line is
    ''' drawn.
    ''' </summary>
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Depth of the allowance drawn below the hem line. SkirtFrontSeams, SkirtBackSeams and
    ''' SkirtBackSeamsDresses set it before drawing; FrontZipperClosures only reads it, so it works
    ''' with the value SkirtFrontSeams stored just before calling it.
    ''' </summary>
    Private HemAllowance As Double = Nothing
    ''' <summary>
    ''' Width in positive X from the center front to the front 'Foldline or extension edge, set by
    ''' the closure, wrap-shape and garment-type rules in SkirtFrontSeams and passed on to
    ''' SkirtFrontFacing.
    ''' </summary>
    Private FExtension As Double = Nothing
    ''' <summary>
    ''' Back extension width, subtracted from the center-back X for back closures 3 and 4 in
    ''' SkirtBackSeamsDresses; the non-dress back path sets it to 0.
    ''' </summary>
    Private BExtension As Double = Nothing
    ''' <summary>
    ''' Filled by GetHip for the Petal wrap shape and negated into FSideHem.X.
    ''' </summary>
    Private FHip As Double = Nothing
    ''' <summary>
    ''' Scratch points shared by every drawing step in the module. Each step sets the coordinates it
    ''' needs just before passing them to a draw call, and some steps copy one coordinate from
    ''' another (dpP1.X = dpP0.X), so the order of assignments matters.
    ''' </summary>
    Private dpP0 As Point2d = Nothing
    Private dpP1 As Point2d = Nothing
    Private dpP2 As Point2d = Nothing
    ''' <summary>
    ''' Module-level hem points; the methods take parameters with the same names, and those
    ''' parameters shadow these fields inside them.
    ''' </summary>
    Private CfHem As Point2d = Nothing
    Private CbHem As Point2d = Nothing
    ''' <summary>
    ''' Tip of each seated-figure dart drawn by SkirtBackSeams; its Y is reassigned for each of the
    ''' three darts.
    ''' </summary>
    Private DartPoint As Point2d = Nothing
    Private FSideWaist As Point2d = Nothing
    Private BSideWaist As Point2d = Nothing
    ''' <summary>
    ''' End point of the Petal wrap outline, set to (-FHip, 0) and also passed to SkirtFrontFacing;
    ''' for other wrap shapes it keeps whatever value it last held.
    ''' </summary>
    Private FSideHem As Point2d = Nothing
    Private BSideHem As Point2d = Nothing
    Private CenterHem As Point2d = Nothing
    ''' <summary>
    ''' Vertical size of one scallop on the Scalloped wrap edge: a tenth of the waist point's Y.
    ''' </summary>
    Private dScallopHeight As Double = Nothing
    ''' <summary>
    ''' Offset in positive X from the center back to the seated-figure dart tips.
    ''' </summary>
    Private dDistance As Double = Nothing
    ''' <summary>
    ''' Extra width added to half the button width when sizing button extensions: 0.25 below a 0.75
    ''' button width, 0.5 from 0.75 up.
    ''' </summary>
    Private dExtension As Double = Nothing
    ''' <summary>
    ''' Height above the waist point at which box pleat and back extension top lines start, derived
    ''' from the waistband type.
    ''' </summary>
    Private dWaistHeight As Double = Nothing

    ''' <summary>
    ''' Derives the front extension, hem allowance and waist height, then draws the center front for
    ''' the current lower closure. Closures 0, 1, 6, 15 and 16 get a plain or DrawCF edge, 4 gets a
    ''' wrap outline, 5 and 8 get a 'Foldline marking and inside edge, 3, 12, 13 and 17 get a waist
    ''' 'Foldline and extension, and 2, 9 and 14 go to FrontZipperClosures. Both points are ByRef:
    ''' CfHem.X is forced to 0 and its Y lowered, and a wrap with ULength 3 raises CfWaistPt.Y, so
    ''' the caller sees the moved points.
    ''' </summary>
    Friend Sub SkirtFrontSeams(ByRef CfWaistPt As Point2d, ByRef CfHem As Point2d)
        Try
            ' The two separate tests cover every button width: a 0.5 width gives 0.25 and a 1.0
            ' width gives 0.5. The result later feeds extensions such as ButtonWidth / 2 +
            ' dExtension.
            If udtSetting.ButtonWidth < 0.75 Then dExtension = 0.25

            If udtSetting.ButtonWidth >= 0.75 Then dExtension = 0.5

            ' A Wrap lower style forces closure 4 before the extension rules run, so pants and
            ' skirts with a wrap take the wrap extension branch. The change is written to the
            ' shared style record and stays after this method returns.
            If udtStyleText.LStyle = "Wrap" Then
                udtStyle.LClosure = 4
            End If

            ' Hem allowance rules: a cut-on train uses SeamAll. HemShape 1 with no hemline
            ' treatment uses HemWidth, except a Scarf Hem with zero FlareDepth, which uses
            ' SeamAll. All other combinations use SeamAll. For example, HemShape 1 with treatment
            ' 0, a Scarf Hem and FlareDepth 2 gives HemWidth.
            If udtStyleText.TrainStyle = "Cut On" Then
                HemAllowance = udtSetting.SeamAll
            Else
                Select Case udtStyle.HemShape
                    Case 1
                        If udtStyle.HemlineTreatment > 0 Then
                            HemAllowance = udtSetting.SeamAll
                        Else
                            Select Case udtStyleText.LStyle
                                Case "Scarf Hem"
                                    If udtSetting.FlareDepth = 0 Then
                                        HemAllowance = udtSetting.SeamAll
                                    Else
                                        HemAllowance = udtSetting.HemWidth
                                    End If
                                Case Else
                                    HemAllowance = udtSetting.HemWidth
                            End Select
                        End If
                    Case Else
                        HemAllowance = udtSetting.SeamAll
                End Select
            End If

            ' Waist height from the waistband type. With a 1.25 waistband width, LWaist 1 gives
            ' 2.5, LWaist 3 gives 1.75, LWaist 5 gives 1.25 and any other type gives 0. It lifts
            ' the top of the front box pleat above the waist point.
            Select Case udtStyle.LWaist
                Case 1
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case Else
                    dWaistHeight = 0
            End Select

            Select Case giGarmentType
                ' Dresses ignore waistband height and take the lower closure from the bodice
                ' closure: upper closures 10 and 11 map to closure 1, and any other code is copied
                ' unchanged.
                Case gtDress
                    dWaistHeight = 0
                    Select Case udtStyle.UClosure
                        Case 10 To 11
                            udtStyle.LClosure = 1
                        Case Else
                            udtStyle.LClosure = udtStyle.UClosure
                    End Select

                    ' Wrap extension widths by shape, using FDartPosition 3 as an example:
                    ' Diagonal, Rounded, Scalloped and Curved give 3, Petal gives 6, and any other
                    ' shape, such as Straight, gives 8. Petal also places FSideHem at (-FHip, 0)
                    ' for the outline arc. BExtension and both hemline extension globals are
                    ' cleared.
                    Select Case udtStyleText.LStyle
                        Case "Wrap"
                            Select Case udtStyleText.SkirtWrapShape
                                Case "Diagonal", "Rounded", "Scalloped", "Curved"
                                    FExtension = udtSetting.FDartPosition

                                Case "Petal"
                                    GetHip(FHip, 0.0#)
                                    FSideHem.X = -FHip
                                    FSideHem.Y = 0
                                    FExtension = (udtSetting.FDartPosition) * 2

                                Case Else
                                    FExtension = (udtSetting.FDartPosition * 2) + 2
                            End Select
                            BExtension = 0
                            gdFHemlineExt = 0
                            gdBHemlineExt = 0
                        Case Else
                            ' Non-wrap dresses take both extension widths from GetExtensions.
                            GetExtensions(FExtension, BExtension)
                    End Select

                    ' A Wrap Dress bodice overrides whatever value was chosen above with one unit
                    ' less than the distance from the center front to the bodice side waist: a
                    ' side waist X of -9 gives 8.
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            FExtension = (-gdpFSideWaist.X) - 1
                    End Select
                ' Pants and skirts size the extension from the closure code. Garment types other
                ' than dresses, pants and skirts leave FExtension and BExtension at whatever the
                ' last call stored.
                Case gtPants, gtSkirt
                    Select Case udtStyle.LClosure
                        Case 3
                            ' Button-extension closure: half the button width plus dExtension,
                            ' doubled, plus 2. A 1.0 button width gives ((0.5 + 0.5) times 2) + 2
                            ' = 4; a 0.5 width gives ((0.25 + 0.25) times 2) + 2 = 3.
                            FExtension = (((udtSetting.ButtonWidth / 2) + (dExtension)) * 2) + 2
                            BExtension = 0
                            ' The same width goes into the global gdFHemlineExt, so this
                            ' assignment changes state outside the module.
                            gdFHemlineExt = ((udtSetting.ButtonWidth / 2) + (dExtension)) * 2 + 2
                            gdBHemlineExt = 0
                        Case 4
                            Select Case udtStyleText.SkirtWrapShape
                                Case "Diagonal", "Rounded", "Scalloped", "Curved"
                                    FExtension = udtSetting.FDartPosition

                                Case "Petal"
                                    GetHip(FHip, 0.0#)
                                    FSideHem.X = -FHip
                                    FSideHem.Y = 0
                                    FExtension = (udtSetting.FDartPosition) * 2

                                Case Else
                                    FExtension = (udtSetting.FDartPosition * 2) + 2
                            End Select
                            BExtension = 0
                            gdFHemlineExt = 0
                            gdBHemlineExt = 0
                        ' Zipper closures have no extension; their center front is drawn by
                        ' FrontZipperClosures.
                        Case 2, 9, 14
                            FExtension = 0
                            BExtension = 0
                            gdFHemlineExt = 0
                            gdBHemlineExt = 0
                        ' Single extension of half the button width plus dExtension: a 1.0 button
                        ' width gives 0.5 + 0.5 = 1.0, and the same value goes into gdFHemlineExt.
                        Case 5
                            FExtension = (udtSetting.ButtonWidth / 2) + (dExtension)
                            BExtension = 0
                            gdFHemlineExt = udtSetting.ButtonWidth / 2 + dExtension
                            gdBHemlineExt = 0
                        Case Else
                            ' Any other closure starts with no extension and clears the hemline
                            ' extension globals.
                            FExtension = 0
                            BExtension = 0
                            gdFHemlineExt = 0
                            gdBHemlineExt = 0

                            If udtStyleText.LStyle = "Wrap" Then
                                Select Case udtStyleText.SkirtWrapShape
                                    Case "Diagonal", "Rounded", "Scalloped", "Curved"
                                        FExtension = udtSetting.FDartPosition

                                    Case "Petal"
                                        GetHip(FHip, 0.0#)
                                        FSideHem.X = -FHip
                                        FSideHem.Y = 0
                                        FExtension = (udtSetting.FDartPosition) * 2

                                    Case Else
                                        FExtension = (udtSetting.FDartPosition * 2) + 2
                                End Select
                                BExtension = 0
                                gdFHemlineExt = 0
                                gdBHemlineExt = 0
                            End If
                    End Select
            End Select

            ' Front seam entities go on the lower-front layer and color. The same pair is set
            ' again after drawing, so both are current when the method returns.
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            ' Moves the caller's hem point onto the center front and lowers it: HemShape 3 lowers
            ' it by FrontHemDepth, other shapes by CfExtension. With CfHem.Y at 0 and CfExtension
            ' 1.5, the hem becomes (0, -1.5).
            Select Case udtStyle.HemShape
                Case 3
                    CfHem.X = 0
                    CfHem.Y = CfHem.Y - udtSetting.FrontHemDepth
                Case Else
                    CfHem.X = 0
                    CfHem.Y = CfHem.Y - udtSetting.CfExtension
            End Select

            ' Wrap is checked again after the dress mapping above, so a wrap dress draws through
            ' closure 4 rather than its bodice closure. With ULength 3, the caller's waist point
            ' is lifted by RaiseWaist before any line uses it.
            If udtStyleText.LStyle = "Wrap" Then
                udtStyle.LClosure = 4

                If udtStyle.ULength = 3 Then CfWaistPt.Y = CfWaistPt.Y + udtSetting.RaiseWaist
            End If

            Select Case udtStyle.LClosure
                Case 2, 9, 14
                    ' Zipper closures are drawn by FrontZipperClosures, which reads the
                    ' HemAllowance computed above.
                    FrontZipperClosures(CfWaistPt, CfHem)

                Case 0, 1, 6, 15, 16
                    ' Front box pleat: a vertical line at PleatWidth from the lifted waist (waist
                    ' Y plus dWaistHeight) down to the hem, a top line from the center front
                    ' across to it, and a bottom line along the hem. With a hemline treatment, the
                    ' bottom is a plain line rather than a DrawHemline call.
                    If udtStyle.CFBoxPleat Then
                        dpP0.X = udtSetting.PleatWidth
                        dpP0.Y = CfWaistPt.Y + dWaistHeight
                        dpP1.X = udtSetting.PleatWidth
                        dpP1.Y = CfHem.Y
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = CfWaistPt.Y + dWaistHeight
                        dpP1.X = udtSetting.PleatWidth
                        dpP1.Y = CfWaistPt.Y + dWaistHeight
                        AddLineBP(dpP0, dpP1)
                        dpP1.X = udtSetting.PleatWidth
                        dpP1.Y = CfHem.Y
                        If udtStyle.HemlineTreatment > 0 Then
                            AddLineBP(CfHem, dpP1)
                        Else
                            DrawHemline(CfHem, dpP1)
                        End If
                    End If

                    ' A gored front passes the center front from waist to hem to DrawCF. Without a
                    ' box pleat, gActiveCAD.Last fills glEHandle0, which SetMirrorLineXData then
                    ' tags. The two calls come directly after DrawCF, so inserting another drawing
                    ' call between them would change which handle gActiveCAD.Last returns.
                    If udtStyleText.LStyle = "Gored" Then
                        dpP0.X = 0
                        dpP0.Y = CfWaistPt.Y
                        DrawCF(dpP0, CfHem)

                        If udtStyle.CFBoxPleat = False Then
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            SetMirrorLineXData(glEHandle0)
                        End If

                        ' The place-on-fold label sits on the center front at Y = 2, rotated by
                        ' gdRAngle.
                        dpP0.X = 0
                        dpP0.Y = 2
                        DrawPlaceOnFoldText(dpP0, gdRAngle)
                    Else
                        dpP0.X = 0
                        dpP0.Y = CfWaistPt.Y

                        ' Non-gored fronts: a Fish Tail hem, or a CfDrop that differs from SsDrop,
                        ' gets a plain line. The DrawCF path, with its mirror tag and
                        ' place-on-fold label, is taken only when CfDrop equals SsDrop.
                        Select Case udtStyleText.HemShape
                            Case "Fish Tail"
                                AddLineBP(dpP0, CfHem)
                            Case Else
                                If udtSetting.CfDrop <> udtSetting.SsDrop Then
                                    AddLineBP(dpP0, CfHem)
                                Else
                                    DrawCF(dpP0, CfHem)

                                    If udtStyle.CFBoxPleat = False Then
                                        bReturnVal = gActiveCAD.Last(glEHandle0)
                                        SetMirrorLineXData(glEHandle0)
                                    End If

                                    dpP0.X = 0
                                    dpP0.Y = 2
                                    DrawPlaceOnFoldText(dpP0, gdRAngle)
                                End If
                        End Select
                    End If

                    ' Seam allowance marks are drawn only when SeamAll is positive; a zero
                    ' allowance leaves just the outline.
                    If udtSetting.SeamAll > 0 Then
                        ' With no hemline treatment and no box pleat, a short DrawCF segment runs
                        ' from the waist up by SeamAll. This happens for gored fronts with one or
                        ' two gores, and for non-gored fronts with equal drops and a hem other
                        ' than V-Back. With waist Y 24 and SeamAll 0.625, it reaches Y 24.625.
                        If udtStyleText.HemlineTreatment = "None" Then
                            If udtStyleText.LStyle = "Gored" Then
                                If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                    If udtStyle.CFBoxPleat = False Then
                                        dpP1.X = 0
                                        dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                                        DrawCF(CfWaistPt, dpP1)
                                    End If
                                End If
                            Else
                                If udtStyle.CFBoxPleat = False Then
                                    dpP1.X = CfWaistPt.X
                                    dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll

                                    If udtSetting.CfDrop = udtSetting.SsDrop And udtStyleText.HemShape <> "V-Back" Then
                                        DrawCF(CfWaistPt, dpP1)
                                    End If
                                End If
                            End If
                        End If

                        ' Box pleat hem corner, drawn only with no hemline treatment: a vertical
                        ' from the pleat's outer seam line down by HemAllowance, then a horizontal
                        ' back to the center front. With PleatWidth 2, SeamAll 0.5, HemAllowance
                        ' 1.5 and hem Y -2, the vertical runs from (2.5, -2) to (2.5, -3.5) and
                        ' the horizontal from (0, -3.5) to (2.5, -3.5).
                        If udtStyle.CFBoxPleat Then
                            If udtStyleText.HemlineTreatment = "None" Then
                                dpP0.X = udtSetting.PleatWidth + udtSetting.SeamAll
                                dpP0.Y = CfHem.Y
                                dpP1.X = udtSetting.PleatWidth + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawCF(dpP0, dpP1)
                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = udtSetting.PleatWidth + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawCF(dpP0, dpP1)
                            End If
                        Else
                            ' A hemline treatment replaces the hem allowance with a segment one
                            ' SeamAll deep below the center-front hem.
                            If udtStyle.HemlineTreatment > 0 Then
                                dpP1.X = CfHem.X
                                dpP1.Y = CfHem.Y - udtSetting.SeamAll
                                DrawHemline(CfHem, dpP1)
                            Else
                                ' Slopers get no hem allowance mark on this path.
                                If giGarmentType <> gtSloper Then
                                    ' Gored fronts extend the center front below the hem by
                                    ' HemAllowance.
                                    If udtStyleText.LStyle = "Gored" Then
                                        dpP1.X = CfHem.X
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        DrawCF(CfHem, dpP1)
                                    Else
                                        Select Case udtStyleText.HemShape
                                            ' V-Front, V-Side and Fish Tail hems extend the center
                                            ' front by SeamAll only.
                                            Case "V-Front", "V-Side", "Fish Tail"
                                                dpP1.X = CfHem.X
                                                dpP1.Y = CfHem.Y - udtSetting.SeamAll
                                                DrawCF(CfHem, dpP1)
                                            Case Else
                                                ' Unequal drops (outside V-Center and V-Back hems)
                                                ' match the plain line drawn above. The corner is
                                                ' therefore offset by SeamAll in positive X: a
                                                ' vertical at X = SeamAll down by HemAllowance, then
                                                ' a horizontal back to X = 0.
                                                If udtSetting.CfDrop <> udtSetting.SsDrop And udtStyleText.HemShape <> "V-Center" And udtStyleText.HemShape <> "V-Back" Then
                                                    dpP0.X = CfHem.X + udtSetting.SeamAll
                                                    dpP0.Y = CfHem.Y
                                                    dpP1.X = CfHem.X + udtSetting.SeamAll
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    DrawCF(dpP0, dpP1)
                                                    dpP0.X = CfHem.X
                                                    dpP0.Y = CfHem.Y - HemAllowance
                                                    dpP1.X = CfHem.X + udtSetting.SeamAll
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    DrawCF(dpP0, dpP1)
                                                Else
                                                    ' Equal drops extend the center front below the hem
                                                    ' by HemAllowance. V-Center, V-Back and Shirred hems
                                                    ' extend it by SeamAll instead.
                                                    If udtSetting.CfDrop = udtSetting.SsDrop And udtStyleText.HemShape <> "V-Center" And udtStyleText.HemShape <> "V-Back" And udtStyleText.HemShape <> "Shirred" Then
                                                        dpP1.X = CfHem.X
                                                        dpP1.Y = CfHem.Y - HemAllowance
                                                        DrawCF(CfHem, dpP1)
                                                    Else
                                                        dpP1.X = CfHem.X
                                                        dpP1.Y = CfHem.Y - udtSetting.SeamAll
                                                        DrawCF(CfHem, dpP1)
                                                    End If
                                                End If
                                        End Select
                                    End If
                                End If
                            End If
                        End If
                    End If

                ' Wrap closure: the center front, a waist 'Foldline out to FExtension, the wrap
                ' extension outline chosen by SkirtWrapShape, and the extension's allowance
                ' corner.
                Case 4
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y

                    ' A Petal wrap stops the center front half the knee depth below the waist:
                    ' with waist Y 25 and KneeDepth 22, it ends at Y 14.
                    If udtStyleText.SkirtWrapShape = "Petal" Then
                        dpP1.X = CfHem.X
                        dpP1.Y = CfWaistPt.Y - udtSetting.KneeDepth / 2
                        DrawCF(dpP0, dpP1)
                    Else
                        DrawCF(dpP0, CfHem)
                    End If

                    'Foldline
                    dpP0.X = 0
                    ' Waist 'Foldline from the center front to the extension edge. A non-dress
                    ' piece with LWaist 1 gets it through DrawMarkings; dresses and other waist
                    ' types get a plain line.
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y

                    Select Case udtStyle.LWaist
                        Case 1
                            If giGarmentType = gtDress Then
                                AddLineBP(dpP0, dpP1)
                            Else
                                DrawMarkings(dpP0, dpP1)
                            End If
                        Case Else
                            AddLineBP(dpP0, dpP1)
                    End Select

                    'Outline
                    Select Case udtStyleText.SkirtWrapShape
                        ' Straight: a hem line from the center front out to FExtension (a plain
                        ' line for V-Front and V-Side hems), then the extension edge straight up
                        ' to the waist.
                        Case "Straight"
                            dpP1.X = FExtension
                            dpP1.Y = CfHem.Y
                            If udtStyleText.HemShape = "V-Front" Or udtStyleText.HemShape = "V-Side" Then
                                AddLineBP(CfHem, dpP1)
                            Else
                                DrawHemline(CfHem, dpP1)
                            End If

                            dpP0.X = FExtension
                            dpP0.Y = CfHem.Y
                            dpP1.X = FExtension
                            dpP1.Y = CfWaistPt.Y
                            AddLineBP(dpP0, dpP1)

                        ' Curved: AddArcBP gets three points: the extension's waist corner, a
                        ' point 0.25 below it, and the center-front hem at (0, CfHem.Y).
                        Case "Curved"
                            dpP0.X = FExtension
                            dpP0.Y = CfWaistPt.Y
                            dpP1.X = FExtension
                            dpP1.Y = CfWaistPt.Y - 0.25
                            dpP2.X = 0
                            dpP2.Y = CfHem.Y

                            AddArcBP(dpP0, dpP1, dpP2)

                        ' Petal: AddArcBP gets the extension's waist corner, a point 0.25 below
                        ' it, and FSideHem at (-FHip, 0), so the outline ends at negative X,
                        ' beyond the center front.
                        Case "Petal"
                            dpP0.X = FExtension
                            dpP0.Y = CfWaistPt.Y
                            dpP1.X = FExtension
                            dpP1.Y = CfWaistPt.Y - 0.25

                            AddArcBP(dpP0, dpP1, FSideHem)

                        ' Scalloped: ten arcs stepping down from the waist, each dScallopHeight
                        ' tall, with the middle point 0.5 beyond FExtension. Each step is a tenth
                        ' of the waist Y, so the tenth arc ends at Y = 0; a waist Y of 25 gives
                        ' steps of 2.5 from 25 down to 0. A line then joins CfHem to the extension
                        ' at hem level.
                        Case "Scalloped"
                            dpP0.X = FExtension
                            dpP0.Y = CfWaistPt.Y
                            dScallopHeight = CfWaistPt.Y / 10

                            For i As Integer = 1 To 10
                                dpP1.X = FExtension + 0.5
                                dpP1.Y = dpP0.Y - (dScallopHeight / 2)
                                dpP2.X = FExtension
                                dpP2.Y = dpP0.Y - dScallopHeight
                                AddArcBP(dpP0, dpP1, dpP2)
                                dpP0.Y = dpP0.Y - dScallopHeight
                            Next

                            dpP0.X = FExtension
                            dpP0.Y = CfHem.Y
                            AddLineBP(CfHem, dpP0)

                        ' Diagonal: one straight line from the extension's waist corner to the
                        ' center-front hem.
                        Case "Diagonal"
                            dpP0.X = FExtension
                            dpP0.Y = CfWaistPt.Y
                            dpP1.X = 0
                            dpP1.Y = CfHem.Y
                            AddLineBP(dpP0, dpP1)
                        ' Rounded: the extension edge runs down to 3 above the hem, an arc turns
                        ' toward half the extension width at the hem, and a line finishes to the
                        ' center front. With FExtension 3 and hem Y -2, the edge stops at Y 1, the
                        ' arc passes (3, 0.75) and ends at (1.5, -2).
                        Case "Rounded"
                            dpP0.X = FExtension
                            dpP0.Y = CfWaistPt.Y
                            dpP1.X = FExtension
                            dpP1.Y = CfHem.Y + 3
                            AddLineBP(dpP0, dpP1)

                            dpP0.X = FExtension
                            dpP0.Y = CfHem.Y + 3
                            dpP1.X = FExtension
                            dpP1.Y = CfHem.Y + 2.75
                            dpP2.X = FExtension / 2
                            dpP2.Y = CfHem.Y
                            AddArcBP(dpP0, dpP1, dpP2)
                            AddLineBP(CfHem, dpP2)
                    End Select

                    ' Straight wrap skirts also get a marking at twice FDartPosition, two units
                    ' inside the Straight extension edge at 2 times FDartPosition + 2. With
                    ' FDartPosition 3, the marking is at 6 and the edge at 8.
                    If giGarmentType = gtSkirt Then
                        If udtStyleText.SkirtWrapShape = "Straight" Then
                            dpP0.X = (udtSetting.FDartPosition * 2)
                            dpP0.Y = CfHem.Y
                            dpP1.X = (udtSetting.FDartPosition * 2)
                            dpP1.Y = CfWaistPt.Y
                            DrawMarkings(dpP0, dpP1)
                        End If
                    End If

                    ' The allowance corner sits on the extension's outer seam line, FExtension +
                    ' SeamAll. With a hemline treatment, the horizontal segment is drawn at Y =
                    ' -SeamAll.
                    If udtSetting.SeamAll > 0 Then
                        If udtStyle.HemlineTreatment > 0 Then
                            dpP0.X = FExtension + udtSetting.SeamAll
                            dpP0.Y = CfHem.X
                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = -udtSetting.SeamAll
                            DrawCF(dpP0, dpP1)
                            dpP0.X = CfHem.X
                            dpP0.Y = -udtSetting.SeamAll
                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = -udtSetting.SeamAll
                            AddLineBP(dpP0, dpP1)
                        Else
                            ' Without a treatment, the corner is drawn only for Straight wraps
                            ' whose HemShape is neither 3 nor 5. It is placed HemAllowance below
                            ' the hem and passed to DrawHemlineSeam.
                            If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 And udtStyleText.SkirtWrapShape = "Straight" Then
                                dpP0.X = FExtension + udtSetting.SeamAll
                                dpP0.Y = CfHem.X
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                    End If

                ' Closures 5 and 8 draw three things. First, a center front with its label 2 below
                ' the waist. Second, a 'Foldline marking and label at FExtension. Third, an inside
                ' fabric edge at three times FExtension, closed to the center front at waist and
                ' hem. With FExtension 1, the marking is at X 1 and the inside edge at X 3,
                ' leaving a band 2 wide beyond the marking.
                Case 5, 8
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - 2
                    DrawCFText(dpP0)

                    DrawCF(CfWaistPt, CfHem)
                    'Foldline
                    dpP0.X = FExtension
                    dpP0.Y = CfHem.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y
                    DrawMarkings(dpP0, dpP1)

                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y - 2
                    DrawFoldlineText(dpP0)
                    'Inside fabric edge
                    dpP0.X = FExtension * 3
                    dpP0.Y = CfHem.Y
                    dpP1.X = FExtension * 3
                    dpP1.Y = CfWaistPt.Y
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = FExtension * 3
                    dpP1.Y = CfWaistPt.Y
                    AddLineBP(CfWaistPt, dpP1)
                    dpP0.X = FExtension * 3
                    dpP0.Y = CfHem.Y
                    AddLineBP(dpP0, CfHem)

                ' Closures 3, 12, 13 and 17: a center front, a waist 'Foldline out to FExtension,
                ' the extension's hem and outer edge, and the allowance corners.
                Case 3, 12, 13, 17
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y
                    DrawCF(dpP0, CfHem)

                    'Foldline
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y

                    ' Choice of waist 'Foldline: a Gathered style with LWaist 1 passes it to
                    ' DrawCF unless the closure is 3. Other styles with ULength 3 draw it only
                    ' when HemlineSweep is 2. The remaining cases draw a plain line.
                    Select Case udtStyleText.LStyle
                        Case "Gathered"
                            Select Case udtStyle.LWaist
                                Case 1
                                    Select Case udtStyle.LClosure
                                        Case 3
                                            AddLineBP(dpP0, dpP1)
                                        Case Else
                                            DrawCF(dpP0, dpP1)
                                    End Select
                                Case Else
                                    AddLineBP(dpP0, dpP1)
                            End Select

                        Case Else
                            Select Case udtStyle.ULength
                                Case 3
                                    If udtStyle.HemlineSweep = 2 Then
                                        AddLineBP(dpP0, dpP1)
                                    End If
                                Case Else
                                    AddLineBP(dpP0, dpP1)
                            End Select
                    End Select

                    'Inside fabric edge
                    dpP1.X = FExtension
                    dpP1.Y = CfHem.Y

                    ' HemShape 3 and 5 close the extension bottom with a plain line instead of
                    ' DrawHemline.
                    If udtStyle.HemShape = 3 Or udtStyle.HemShape = 5 Then
                        AddLineBP(CfHem, dpP1)
                    Else
                        DrawHemline(CfHem, dpP1)
                    End If

                    dpP0.X = FExtension
                    dpP0.Y = CfHem.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y
                    AddLineBP(dpP0, dpP1)

                    ' Button-extension skirts add a DrawCF line at ButtonWidth / 2 + dExtension: a
                    ' 1.0 button width places it at X 1.0, inside an extension of 4.
                    If giGarmentType = gtSkirt Then
                        If udtStyle.LClosure = 3 Then
                            dpP0.X = udtSetting.ButtonWidth / 2 + (dExtension)
                            dpP0.Y = CfHem.Y
                            dpP1.X = udtSetting.ButtonWidth / 2 + (dExtension)
                            dpP1.Y = CfWaistPt.Y
                            DrawCF(dpP0, dpP1)
                        End If
                    End If

                    ' The allowance corner at FExtension + SeamAll follows the same pattern as the
                    ' wrap case. Without a hemline treatment, it is drawn for any HemShape other
                    ' than 3 and 5.
                    If udtSetting.SeamAll > 0 Then
                        If udtStyle.HemlineTreatment > 0 Then
                            dpP0.X = FExtension + udtSetting.SeamAll
                            dpP0.Y = CfHem.X
                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = -udtSetting.SeamAll
                            DrawCF(dpP0, dpP1)
                            dpP0.X = CfHem.X
                            dpP0.Y = -udtSetting.SeamAll
                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = -udtSetting.SeamAll
                            AddLineBP(dpP0, dpP1)
                        Else
                            If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 Then
                                dpP0.X = FExtension + udtSetting.SeamAll
                                dpP0.Y = CfHem.X
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                    End If

                    ' A further plain center-front line from the waist to the hem is added in most
                    ' cases. Gored dresses and skirts with HemlineSweep 2 and a gore count other
                    ' than one or two get none.
                    Select Case giGarmentType
                        Case gtDress, gtSkirt
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    If udtStyle.HemlineSweep = 2 Then
                                        If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                            dpP0.X = 0
                                            dpP0.Y = CfWaistPt.Y
                                            AddLineBP(dpP0, CfHem)
                                        End If
                                    Else
                                        dpP0.X = 0
                                        dpP0.Y = CfWaistPt.Y
                                        AddLineBP(dpP0, CfHem)
                                    End If

                                Case Else
                                    dpP0.X = 0
                                    dpP0.Y = CfWaistPt.Y
                                    AddLineBP(dpP0, CfHem)
                            End Select

                        Case Else
                            dpP0.X = 0
                            dpP0.Y = CfWaistPt.Y
                            AddLineBP(dpP0, CfHem)
                    End Select

                    ' Center-front hem allowance corners, offset SeamAll in positive X. With no
                    ' treatment, the depth is HemAllowance, and gored sweep-2 pieces get the
                    ' corner only for one or two gores. Other pieces skip it for HemShape 3 and 5.
                    ' Any treatment uses a corner one SeamAll deep instead.
                    If udtSetting.SeamAll > 0 Then
                        If udtStyleText.HemlineTreatment = "None" Then
                            Select Case giGarmentType
                                Case gtDress, gtSkirt
                                    Select Case udtStyleText.LStyle
                                        Case "Gored"
                                            If udtStyle.HemlineSweep = 2 Then
                                                If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                                    dpP0.X = CfHem.X + udtSetting.SeamAll
                                                    dpP0.Y = CfHem.Y
                                                    dpP1.X = CfHem.X + udtSetting.SeamAll
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    DrawCF(dpP0, dpP1)
                                                    dpP0.X = CfHem.X
                                                    dpP0.Y = CfHem.Y - HemAllowance
                                                    dpP1.X = CfHem.X + udtSetting.SeamAll
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    DrawHemline(dpP0, dpP1)
                                                End If
                                            Else
                                                If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 Then
                                                    dpP0.X = CfHem.X + udtSetting.SeamAll
                                                    dpP0.Y = CfHem.Y
                                                    dpP1.X = CfHem.X + udtSetting.SeamAll
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    DrawHemlineSeam(dpP0, dpP1)
                                                    dpP0.X = CfHem.X
                                                    dpP0.Y = CfHem.Y - HemAllowance
                                                    dpP1.X = CfHem.X + udtSetting.SeamAll
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    DrawHemlineSeam(dpP0, dpP1)
                                                End If
                                            End If

                                        Case Else
                                            If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 Then
                                                dpP0.X = CfHem.X + udtSetting.SeamAll
                                                dpP0.Y = CfHem.Y
                                                dpP1.X = CfHem.X + udtSetting.SeamAll
                                                dpP1.Y = CfHem.Y - HemAllowance
                                                DrawHemlineSeam(dpP0, dpP1)
                                                dpP0.X = CfHem.X
                                                dpP0.Y = CfHem.Y - HemAllowance
                                                dpP1.X = CfHem.X + udtSetting.SeamAll
                                                dpP1.Y = CfHem.Y - HemAllowance
                                                DrawHemlineSeam(dpP0, dpP1)
                                            End If
                                    End Select

                                Case Else
                                    If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 Then
                                        dpP0.X = CfHem.X + udtSetting.SeamAll
                                        dpP0.Y = CfHem.Y
                                        dpP1.X = CfHem.X + udtSetting.SeamAll
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        DrawHemlineSeam(dpP0, dpP1)
                                        dpP0.X = CfHem.X
                                        dpP0.Y = CfHem.Y - HemAllowance
                                        dpP1.X = CfHem.X + udtSetting.SeamAll
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        DrawHemlineSeam(dpP0, dpP1)
                                    End If
                            End Select
                        Else
                            dpP0.X = CfHem.X + udtSetting.SeamAll
                            dpP0.Y = CfHem.Y
                            dpP1.X = CfHem.X + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - udtSetting.SeamAll
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = CfHem.X
                            dpP0.Y = CfHem.Y - udtSetting.SeamAll
                            dpP1.X = CfHem.X + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - udtSetting.SeamAll
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                    End If
            End Select

            ' Non-straight wraps get a facing from SkirtFrontFacing, which receives the moved
            ' points, FSideHem and FExtension. Dresses are selected by the Wrap lower style and
            ' skirts by closure 4; pants get no facing here.
            Select Case giGarmentType
                Case gtDress
                    If udtStyleText.LStyle = "Wrap" And udtStyleText.SkirtWrapShape <> "Straight" Then
                        SkirtFrontFacing(CfWaistPt, CfHem, FSideHem, FExtension)
                    End If
                Case gtSkirt
                    If udtStyle.LClosure = 4 And udtStyleText.SkirtWrapShape <> "Straight" Then
                        SkirtFrontFacing(CfWaistPt, CfHem, FSideHem, FExtension)
                    End If
            End Select

            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
        Catch ex As Exception
            ' Errors are reported with this method's name and then swallowed. Entities drawn
            ' before the failure stay in the drawing, and ByRef changes to the points remain.
            Dim strMsg As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strMsg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the center-back edge. Dresses go to SkirtBackSeamsDresses, outside this method's error
    ''' handler. Other garments get a hem allowance, optional seated-figure darts, and either a
    ''' plain seam back for closure 1 or a DrawCB back with an optional box pleat for other
    ''' closures. A cut-on train draws only the center back.
    ''' </summary>
    Friend Sub SkirtBackSeams(ByRef CbWaistPt As Point2d, ByRef CbHem As Point2d)
        If giGarmentType = gtDress Then
            SkirtBackSeamsDresses(CbWaistPt, CbHem)
        Else
            Try
                ' Non-dress backs have no extension.
                BExtension = 0

                ' Same waistband rule as the front; the result lifts the top of the back box
                ' pleat.
                Select Case udtStyle.LWaist
                    Case 1
                        dWaistHeight = udtSetting.WaistbandWidth * 2
                    Case 3
                        dWaistHeight = udtSetting.WaistbandWidth + 0.5
                    Case 5
                        dWaistHeight = udtSetting.WaistbandWidth
                    Case Else
                        dWaistHeight = 0
                End Select

                ' Same hem allowance rule as the front, but without the cut-on train test; a
                ' cut-on train is handled below by drawing only the center back.
                Select Case udtStyle.HemShape
                    Case 1
                        If udtStyle.HemlineTreatment > 0 Then
                            HemAllowance = udtSetting.SeamAll
                        Else
                            Select Case udtStyleText.LStyle
                                Case "Scarf Hem"
                                    If udtSetting.FlareDepth = 0 Then
                                        HemAllowance = udtSetting.SeamAll
                                    Else
                                        HemAllowance = udtSetting.HemWidth
                                    End If
                                Case Else
                                    HemAllowance = udtSetting.HemWidth
                            End Select
                        End If
                    Case Else
                        HemAllowance = udtSetting.SeamAll
                End Select

                gActiveCAD.SetLayer(-1, lyLBack)
                gActiveCAD.SetColor(-1, colLBack)

                If udtStyleText.TrainStyle = "Cut On" Then
                    DrawCB(CbWaistPt, CbHem)
                Else
                    ' Seated figures get three small darts off the center back, at 95%, 85% and
                    ' 75% of the waist Y. The styles listed in the first case get none.
                    If udtMeas.SeatedFigure = True Then
                        Select Case udtStyleText.LStyle
                            Case "Stretch Yoke", "Scarf Hem", "Contoured", "Ruched", "Side Panel", "Gathered"

                            Case Else
                                ' Gored styles place the dart tips BDartPosition from the center
                                ' back; other styles use an eighth of the hip circumference, for
                                ' example 5 for a 40 hip.
                                Select Case udtStyleText.LStyle
                                    Case "Gored", "Ruched"
                                        dDistance = udtSetting.BDartPosition
                                    Case Else
                                        dDistance = (udtMeas.HipCir / 4) / 2
                                End Select

                                ' Each dart has two legs starting on the center back 0.5 above and
                                ' below the tip height, both passed with the tip to DrawDartLeg,
                                ' plus a DrawDartCenter line at the tip height. With a waist Y of
                                ' 24, the tips sit at 22.8, 20.4 and 18.
                                DartPoint.X = CbWaistPt.X + dDistance
                                DartPoint.Y = CbWaistPt.Y * 0.95
                                dpP2.X = CbWaistPt.X
                                dpP2.Y = DartPoint.Y

                                dpP0.X = CbWaistPt.X
                                dpP0.Y = DartPoint.Y + 0.5
                                dpP1.X = dpP0.X
                                dpP1.Y = DartPoint.Y - 0.5
                                DrawDartLeg(dpP0, DartPoint)
                                DrawDartLeg(dpP1, DartPoint)
                                DrawDartCenter(dpP2, DartPoint)

                                DartPoint.Y = CbWaistPt.Y * 0.85
                                dpP2.X = CbWaistPt.X
                                dpP2.Y = DartPoint.Y

                                dpP0.X = CbWaistPt.X
                                dpP0.Y = DartPoint.Y + 0.5
                                dpP1.X = dpP0.X
                                dpP1.Y = DartPoint.Y - 0.5
                                DrawDartLeg(dpP0, DartPoint)
                                DrawDartLeg(dpP1, DartPoint)
                                DrawDartCenter(dpP2, DartPoint)

                                DartPoint.Y = CbWaistPt.Y * 0.75
                                dpP2.X = CbWaistPt.X
                                dpP2.Y = DartPoint.Y

                                dpP0.X = CbWaistPt.X
                                dpP0.Y = DartPoint.Y + 0.5
                                dpP1.X = dpP0.X
                                dpP1.Y = DartPoint.Y - 0.5
                                DrawDartLeg(dpP0, DartPoint)
                                DrawDartLeg(dpP1, DartPoint)
                                DrawDartCenter(dpP2, DartPoint)
                        End Select
                    End If

                    ' Closure 1 keeps the center back as a plain seam line; gored backs with
                    ' HemlineSweep 2 draw it only for one or two gores.
                    Select Case udtStyle.LClosure
                        Case 1
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    If udtStyle.HemlineSweep = 2 Then
                                        If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CbHem.Y
                                            AddLineBP(CbWaistPt, dpP1)
                                        End If
                                    Else
                                        AddLineBP(CbWaistPt, CbHem)
                                    End If
                                Case Else
                                    AddLineBP(CbWaistPt, CbHem)
                            End Select

                            'Seam allowance
                            If udtSetting.SeamAll > 0 Then
                                ' Seam allowance corners for a closure 1 back, offset SeamAll
                                ' toward negative X from the center back and HemAllowance below
                                ' the hem; slopers get none.
                                If giGarmentType <> gtSloper Then
                                    If udtStyleText.HemlineTreatment = "None" Then
                                        If udtStyleText.LStyle = "Gored" Then
                                            If udtStyle.HemlineSweep = 2 Then
                                                If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                                    dpP0.X = CbWaistPt.X
                                                    dpP0.Y = CbHem.Y - HemAllowance
                                                    dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                                    dpP1.Y = CbHem.Y - HemAllowance
                                                    DrawHemline(dpP0, dpP1)
                                                    dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                                    dpP0.Y = CbHem.Y
                                                    dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                                    dpP1.Y = CbHem.Y - HemAllowance
                                                    DrawCB(dpP0, dpP1)
                                                End If
                                            Else
                                                dpP0.X = CbWaistPt.X
                                                dpP0.Y = CbHem.Y - HemAllowance
                                                dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                                dpP1.Y = CbHem.Y - HemAllowance
                                                DrawHemline(dpP0, dpP1)
                                                dpP0.X = CbHem.X - udtSetting.SeamAll
                                                dpP0.Y = CbHem.Y
                                                dpP1.X = CbHem.X - udtSetting.SeamAll
                                                dpP1.Y = CbHem.Y - HemAllowance
                                                DrawCB(dpP0, dpP1)

                                            End If
                                        Else
                                            ' V-Side, V-Back, Fish Tail and V-Front hems get no
                                            ' corner on a non-gored closure 1 back.
                                            Select Case udtStyleText.HemShape
                                                Case "V-Side", "V-Back", "Fish Tail", "V-Front"

                                                Case Else
                                                    dpP0.X = CbWaistPt.X
                                                    dpP0.Y = CbHem.Y - HemAllowance
                                                    dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                                    dpP1.Y = CbHem.Y - HemAllowance
                                                    DrawHemline(dpP0, dpP1)
                                                    dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                                    dpP0.Y = CbHem.Y
                                                    dpP1.X = dpP0.X
                                                    dpP1.Y = CbHem.Y - HemAllowance
                                                    DrawCB(dpP0, dpP1)
                                            End Select
                                        End If
                                    Else
                                        ' With a hemline treatment, a single DrawHemline call runs
                                        ' from the seam-offset hem down by HemAllowance.
                                        dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                        dpP0.Y = CbHem.Y
                                        dpP1.X = CbHem.X - udtSetting.SeamAll
                                        dpP1.Y = CbHem.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                    End If
                                End If
                            End If

                        ' Other closures: an optional back box pleat outside the body width, then
                        ' the center back as a DrawCB or plain line.
                        Case Else
                            ' Back box pleat at X = -(gdBodyWidth + PleatWidth), running from the
                            ' lifted waist down to the hem; its bottom closes at Y = -CbExtension.
                            ' With gdBodyWidth 10 and PleatWidth 2, the pleat line sits at X -12.
                            If udtStyle.CbBoxPleat Then
                                dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth)
                                dpP0.Y = CbWaistPt.Y + dWaistHeight
                                dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                                dpP1.Y = CbHem.Y
                                AddLineBP(dpP0, dpP1)
                                dpP0.X = -gdBodyWidth
                                dpP0.Y = CbWaistPt.Y + dWaistHeight
                                dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                                dpP1.Y = CbWaistPt.Y + dWaistHeight
                                AddLineBP(dpP0, dpP1)
                                dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                                dpP1.Y = -udtSetting.CbExtension
                                If udtStyle.HemlineTreatment > 0 Then
                                    AddLineBP(CbHem, dpP1)
                                Else
                                    If udtStyle.HemShape = 5 Then
                                        AddLineBP(CbHem, dpP1)
                                    Else
                                        DrawHemline(CbHem, dpP1)
                                    End If
                                End If
                            End If

                            ' The center back goes through DrawCB, with its handle fetched by
                            ' gActiveCAD.Last and tagged by SetMirrorLineXData right after. This
                            ' applies to gored backs with one or two gores and to non-gored backs
                            ' whose CbDrop equals SsDrop; the rest get a plain line.
                            If udtStyleText.LStyle = "Gored" Then
                                If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                    DrawCB(CbWaistPt, CbHem)
                                    bReturnVal = gActiveCAD.Last(glEHandle0)
                                    SetMirrorLineXData(glEHandle0)
                                Else
                                    AddLineBP(CbWaistPt, CbHem)
                                End If
                            Else
                                If udtSetting.CbDrop = udtSetting.SsDrop Then
                                    DrawCB(CbWaistPt, CbHem)
                                    bReturnVal = gActiveCAD.Last(glEHandle0)
                                    SetMirrorLineXData(glEHandle0)
                                Else
                                    AddLineBP(CbWaistPt, CbHem)
                                End If
                            End If

                            'Seam allowance
                            If udtSetting.SeamAll > 0 Then
                                ' DrawCB backs without a box pleat get a segment from the waist up
                                ' by SeamAll, the same rule as the front.
                                If udtStyle.CbBoxPleat = False Then
                                    If udtStyleText.LStyle = "Gored" Then
                                        If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                            dpP1.X = CbHem.X
                                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                            DrawCB(CbWaistPt, dpP1)
                                        End If
                                    Else
                                        If udtSetting.CbDrop = udtSetting.SsDrop Then
                                            dpP1.X = CbHem.X
                                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                            DrawCB(CbWaistPt, dpP1)
                                        End If
                                    End If
                                End If

                                ' Box pleat hem corner at X -(gdBodyWidth + PleatWidth + SeamAll)
                                ' and Y -(CbExtension + HemAllowance), skipped for HemShape 5 and
                                ' any hemline treatment. With gdBodyWidth 10, PleatWidth 2,
                                ' SeamAll 0.5, CbExtension 1 and HemAllowance 1.5, the corner
                                ' lands at (-12.5, -2.5).
                                If udtStyle.CbBoxPleat Then
                                    If udtStyleText.HemlineTreatment = "None" Then
                                        If udtStyle.HemShape <> 5 Then
                                            dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth + udtSetting.SeamAll)
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth + udtSetting.SeamAll)
                                            dpP1.Y = -(udtSetting.CbExtension + HemAllowance)
                                            DrawCB(dpP0, dpP1)
                                            dpP0.X = CbHem.X
                                            dpP0.Y = -(udtSetting.CbExtension + HemAllowance)
                                            dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth + udtSetting.SeamAll)
                                            dpP1.Y = -(udtSetting.CbExtension + HemAllowance)
                                            DrawHemline(dpP0, dpP1)
                                        End If
                                    End If
                                Else
                                    ' Without a box pleat, most paths extend the center back below
                                    ' the hem by HemAllowance through DrawCB. Gored backs with
                                    ' other gore counts, and non-gored backs with unequal drops
                                    ' outside V-Back and V-Front hems, get segments offset SeamAll
                                    ' toward negative X instead.
                                    If udtStyleText.LStyle = "Gored" Then
                                        If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                            If udtStyle.HemlineTreatment > 0 Then
                                                dpP1.X = CbWaistPt.X
                                                dpP1.Y = CbHem.Y - HemAllowance
                                                DrawCB(CbHem, dpP1)
                                            Else
                                                dpP1.X = CbWaistPt.X
                                                dpP1.Y = CbHem.Y - HemAllowance
                                                DrawCB(CbHem, dpP1)
                                            End If
                                        Else
                                            If udtStyle.HemlineTreatment > 0 Then
                                                dpP0.X = CbHem.X - udtSetting.SeamAll
                                                dpP0.Y = CbHem.Y
                                                dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                                dpP1.Y = CbHem.Y - HemAllowance
                                                DrawCB(dpP0, dpP1)
                                            Else
                                                dpP0.X = CbHem.X - udtSetting.SeamAll
                                                dpP0.Y = CbHem.Y
                                                dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                                dpP1.Y = CbHem.Y - HemAllowance
                                                DrawCB(dpP0, dpP1)
                                                dpP0.X = CbHem.X
                                                dpP0.Y = CbHem.Y - HemAllowance
                                                dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                                dpP1.Y = CbHem.Y - HemAllowance
                                                DrawCB(dpP0, dpP1)
                                            End If
                                        End If
                                    Else
                                        If udtStyle.HemlineTreatment > 0 Then
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            DrawCB(CbHem, dpP1)
                                        Else
                                            If udtStyle.HemShape = 5 Then
                                                dpP1.X = CbWaistPt.X
                                                dpP1.Y = CbHem.Y - HemAllowance
                                                DrawCB(CbHem, dpP1)
                                            Else
                                                ' Unequal drops outside V-Back and V-Front hems: a
                                                ' vertical at the center-back X minus SeamAll, down
                                                ' by HemAllowance, then a horizontal back to the
                                                ' center back.
                                                If udtSetting.CbDrop <> udtSetting.SsDrop And udtStyleText.HemShape <> "V-Back" And udtStyleText.HemShape <> "V-Front" Then
                                                    dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                                    dpP0.Y = CbHem.Y
                                                    dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                                    dpP1.Y = CbHem.Y - HemAllowance
                                                    DrawCB(dpP0, dpP1)
                                                    dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                                    dpP0.Y = CbHem.Y - HemAllowance
                                                    dpP1.X = CbWaistPt.X
                                                    dpP1.Y = CbHem.Y - HemAllowance
                                                    DrawCB(dpP0, dpP1)
                                                Else
                                                    If udtSetting.CbDrop = udtSetting.SsDrop And udtStyleText.SkirtWrapShape = "Straight" And udtStyleText.HemShape <> "V-Back" And udtStyleText.HemShape <> "V-Center" And udtStyleText.HemShape <> "V-Front" And udtStyleText.HemShape <> "Shirred" Then
                                                        dpP1.X = CbWaistPt.X
                                                        dpP1.Y = CbHem.Y - HemAllowance
                                                        ' Slopers skip this segment in this branch; the
                                                        ' branch below draws the same segment for any
                                                        ' garment type.
                                                        If giGarmentType <> gtSloper Then DrawCB(CbHem, dpP1)
                                                    Else
                                                        dpP1.X = CbWaistPt.X
                                                        dpP1.Y = CbHem.Y - HemAllowance
                                                        DrawCB(CbHem, dpP1)
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                    End Select

                    ' Layer and color are set again so they are current on return.
                    gActiveCAD.SetLayer(-1, lyLBack)
                    gActiveCAD.SetColor(-1, colLBack)
                End If
            Catch ex As Exception
                ' Errors are reported with the method name and swallowed, leaving any entities
                ' already drawn.
                Dim strMsg As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                GeneralError(strMsg, ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Dress version of the back edge, dispatched on BClosure rather than LClosure. The points are
    ''' ByVal, so the caller's points do not move. This method has no error handler, and
    ''' SkirtBackSeams calls it outside its Try block, so exceptions reach SkirtBackSeams's caller.
    ''' </summary>
    Friend Sub SkirtBackSeamsDresses(ByVal CbWaistPt As Point2d, ByVal CbHem As Point2d)
        ' FExtension and BExtension are refilled by GetExtensions; only BExtension is used here,
        ' for closures 3 and 4.
        GetExtensions(FExtension, BExtension)

        ' Only ULength 3 sets the waist height, to RaiseWaist. Otherwise dWaistHeight keeps the
        ' value from the last method that set it, and SkirtFrontSeams leaves it at 0 for dresses.
        If udtStyle.ULength = 3 Then dWaistHeight = udtSetting.RaiseWaist

        ' Dress hem allowance: cut-on trains and Petticoat styles use SeamAll, and Scarf Hem uses
        ' HemWidth unless FlareDepth is 0. HemShape 1 uses HemWidth unless there is a hemline
        ' treatment on a non-Godets hem. Other shapes use SeamAll. A Godets hem therefore keeps
        ' HemWidth even with a treatment.
        Select Case udtStyleText.TrainStyle
            Case "Cut On"
                HemAllowance = udtSetting.SeamAll
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Scarf Hem"
                        If udtSetting.FlareDepth = 0 Then
                            HemAllowance = udtSetting.SeamAll
                        Else
                            HemAllowance = udtSetting.HemWidth
                        End If
                    Case "Petticoat"
                        HemAllowance = udtSetting.SeamAll
                    Case Else
                        Select Case udtStyle.HemShape
                            Case 1
                                If udtStyle.HemlineTreatment > 0 And udtStyleText.HemShape <> "Godets" Then
                                    HemAllowance = udtSetting.SeamAll
                                Else
                                    HemAllowance = udtSetting.HemWidth
                                End If
                            Case Else
                                HemAllowance = udtSetting.SeamAll
                        End Select
                End Select
        End Select

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        ' Cut-on trains draw only the center back and return with the lower-back layer still set.
        If udtStyleText.TrainStyle = "Cut On" Then
            DrawCB(CbWaistPt, CbHem)
            Exit Sub
        End If

        Select Case udtStyle.BClosure
            ' Closures 1 and 2: a plain center-back seam. Its hem allowance corner is drawn only
            ' with no hemline treatment and a zero CbExtension.
            Case 1 To 2
                AddLineBP(CbWaistPt, CbHem)

                'Seam allowance
                If udtSetting.SeamAll > 0 Then
                    If giGarmentType <> gtSloper Then
                        If udtStyleText.HemlineTreatment = "None" And udtSetting.CbExtension = 0 Then
                            dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                            dpP0.Y = CbHem.Y
                            dpP1.X = CbHem.X - udtSetting.SeamAll
                            dpP1.Y = CbHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = CbHem.X
                            dpP0.Y = CbHem.Y - HemAllowance
                            dpP1.X = CbHem.X - udtSetting.SeamAll
                            dpP1.Y = CbHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                    End If
                End If

            ' Closures 3 and 4: the center back from the lifted waist, an extension edge
            ' BExtension toward negative X, a top line between them, and a hem line across. With
            ' CbWaistPt.X -10, BExtension 1.5 and dWaistHeight 0, the edge sits at X -11.5.
            Case 3 To 4
                dpP0.X = CbWaistPt.X
                dpP0.Y = CbWaistPt.Y + dWaistHeight
                DrawCB(dpP0, CbHem)
                dpP0.X = CbWaistPt.X - BExtension
                dpP0.Y = CbWaistPt.Y + dWaistHeight
                dpP1.X = CbWaistPt.X - BExtension
                dpP1.Y = CbHem.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = CbWaistPt.X - BExtension
                dpP0.Y = CbWaistPt.Y + dWaistHeight
                dpP1.X = CbWaistPt.X
                dpP1.Y = CbWaistPt.Y + dWaistHeight
                AddLineBP(dpP0, dpP1)
                dpP0.X = CbWaistPt.X - BExtension
                dpP0.Y = CbHem.Y

                Select Case udtStyle.HemlineTreatment
                    Case Is > 0
                        AddLineBP(dpP0, CbHem)
                    Case Else
                        DrawHemline(dpP0, CbHem)
                End Select

                If udtSetting.SeamAll > 0 Then
                    If udtStyle.HemlineTreatment > 0 Then

                    Else
                        ' The corner lies on the extension's seam line, BExtension + SeamAll
                        ' beyond the center back, and is HemAllowance deep.
                        dpP0.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
                        dpP0.Y = CbHem.Y
                        dpP1.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CbWaistPt.X
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If

            ' Other closures follow the non-dress skirt back: an optional box pleat, a DrawCB
            ' center back when CbDrop equals SsDrop, and matching allowance marks.
            Case Else
                If udtStyle.CbBoxPleat Then
                    dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth)
                    dpP0.Y = CbWaistPt.Y + dWaistHeight
                    dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                    dpP1.Y = CbHem.Y
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = CbWaistPt.Y + dWaistHeight
                    dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                    dpP1.Y = CbWaistPt.Y + dWaistHeight
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                    dpP1.Y = -udtSetting.CbExtension
                    If udtStyle.HemlineTreatment > 0 Then
                        AddLineBP(CbHem, dpP1)
                    Else
                        If udtStyle.HemShape = 5 Then
                            AddLineBP(CbHem, dpP1)
                        Else
                            DrawHemline(CbHem, dpP1)
                        End If
                    End If
                End If

                If udtSetting.CbDrop = udtSetting.SsDrop Then
                    DrawCB(CbWaistPt, CbHem)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)
                Else
                    AddLineBP(CbWaistPt, CbHem)
                End If

                'Seam allowance
                If udtSetting.SeamAll > 0 Then
                    If udtStyle.CbBoxPleat = False Then
                        If udtSetting.CbDrop = udtSetting.SsDrop Then
                            dpP1.X = CbHem.X
                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                            DrawCB(CbWaistPt, dpP1)
                        End If
                    End If

                    ' Dress box pleat hem corner at the same place as the skirt back, X
                    ' -(gdBodyWidth + PleatWidth + SeamAll) and Y -(CbExtension + HemAllowance),
                    ' with both segments passed to DrawHemline.
                    If udtStyle.CbBoxPleat Then
                        If udtStyleText.HemlineTreatment = "None" Then
                            If udtStyle.HemShape <> 5 Then
                                dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth + udtSetting.SeamAll)
                                dpP0.Y = CbHem.Y
                                dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth + udtSetting.SeamAll)
                                dpP1.Y = -(udtSetting.CbExtension + HemAllowance)
                                DrawHemline(dpP0, dpP1)
                                dpP0.X = CbHem.X
                                dpP0.Y = -(udtSetting.CbExtension + HemAllowance)
                                dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth + udtSetting.SeamAll)
                                dpP1.Y = -(udtSetting.CbExtension + HemAllowance)
                                DrawHemline(dpP0, dpP1)
                            End If
                        End If
                    Else
                        ' Without a box pleat, a treatment, HemShape 5 or equal drops extend the
                        ' center back below the hem by HemAllowance. Unequal drops get an L-shaped
                        ' corner offset SeamAll toward negative X.
                        If udtStyle.HemlineTreatment > 0 Then
                            dpP1.X = CbWaistPt.X
                            dpP1.Y = CbHem.Y - HemAllowance
                            DrawCB(CbHem, dpP1)
                        Else
                            If udtStyle.HemShape = 5 Then
                                dpP1.X = CbWaistPt.X
                                dpP1.Y = CbHem.Y - HemAllowance
                                DrawCB(CbHem, dpP1)
                            Else
                                If udtSetting.CbDrop <> udtSetting.SsDrop Then
                                    dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                    dpP0.Y = CbHem.Y
                                    dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                    dpP1.Y = CbHem.Y - HemAllowance
                                    DrawCB(dpP0, dpP1)
                                    dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                    dpP0.Y = CbHem.Y - HemAllowance
                                    dpP1.X = CbWaistPt.X
                                    dpP1.Y = CbHem.Y - HemAllowance
                                    DrawCB(dpP0, dpP1)
                                Else
                                    If udtSetting.CbDrop = udtSetting.SsDrop And udtStyle.HemShape <> 4 Then
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbHem.Y - HemAllowance
                                        DrawCB(CbHem, dpP1)
                                    Else
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbHem.Y - HemAllowance
                                        DrawCB(CbHem, dpP1)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
        End Select

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

    End Sub

    ''' <summary>
    ''' Draws the center front and the hem allowance corner for zipper closures 2, 9 and 14. It
    ''' computes no allowance itself and reads HemAllowance from module state, so SkirtFrontSeams
    ''' must have set that value first.
    ''' </summary>
    Friend Sub FrontZipperClosures(ByRef CfWaistPt As Point2d, ByRef CfHem As Point2d)
        ' Dresses, skirts and the gtPMB05 and gtPMB06 types use closure-specific lines; any other
        ' garment type gets one plain line from the waist to the hem.
        Select Case giGarmentType
            'Foldline
            Case gtDress, gtSkirt, gtPMB05, gtPMB06
                Select Case udtStyleText.LStyle
                    Case "Gored"
                        ' Gored fronts with HemlineSweep 2 get a center front only for one or two
                        ' gores.
                        If udtStyle.HemlineSweep = 2 Then
                            If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                Select Case udtStyle.LClosure
                                    ' Closure 9 splits the center front 7 units below the waist: a
                                    ' plain line from there to the hem, a DrawCF segment above it,
                                    ' and SkirtCutOnFlyFront for the fly. With waist Y 25, the
                                    ' split is at Y 18.
                                    Case 9
                                        dpP1.X = 0
                                        dpP1.Y = CfWaistPt.Y - 7
                                        AddLineBP(dpP1, CfHem)
                                        DrawCF(CfWaistPt, dpP1)
                                        SkirtCutOnFlyFront(CfWaistPt)
                                    Case Else
                                        dpP0.X = 0
                                        dpP0.Y = CfWaistPt.Y
                                        AddLineBP(dpP0, CfHem)
                                End Select
                            End If
                        Else
                            Select Case udtStyle.LClosure
                                Case 9
                                    dpP1.X = 0
                                    dpP1.Y = CfWaistPt.Y - 7
                                    AddLineBP(dpP1, CfHem)
                                    DrawCF(CfWaistPt, dpP1)
                                    SkirtCutOnFlyFront(CfWaistPt)
                                Case Else
                                    dpP0.X = 0
                                    dpP0.Y = CfWaistPt.Y
                                    AddLineBP(dpP0, CfHem)
                            End Select
                        End If

                    Case Else
                        Select Case udtStyle.LClosure
                            Case 9
                                dpP1.X = 0
                                dpP1.Y = CfWaistPt.Y - 7
                                AddLineBP(dpP1, CfHem)
                                DrawCF(CfWaistPt, dpP1)
                                SkirtCutOnFlyFront(CfWaistPt)
                            Case Else
                                dpP0.X = 0
                                dpP0.Y = CfWaistPt.Y
                                AddLineBP(dpP0, CfHem)
                        End Select
                End Select
            Case Else
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                AddLineBP(dpP0, CfHem)
        End Select

        'Fifty fifty seam allowance
        If udtSetting.SeamAll > 0 Then
            ' Hem allowance corner offset SeamAll in positive X. With no treatment, the depth is
            ' HemAllowance, and HemShape 3, 5 and 6 and TrainStyle 1 are skipped. With SeamAll
            ' 0.625, HemAllowance 2 and hem Y -1, the vertical runs from (0.625, -1) to (0.625,
            ' -3) and the horizontal from (0, -3) to (0.625, -3).
            If udtStyleText.HemlineTreatment = "None" Then
                Select Case giGarmentType
                    Case gtDress, gtSkirt, gtPMB05, gtPMB06
                        Select Case udtStyleText.LStyle
                            Case "Gored"
                                If udtStyle.HemlineSweep = 2 Then
                                    If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                        dpP0.X = CfHem.X + udtSetting.SeamAll
                                        dpP0.Y = CfHem.Y
                                        dpP1.X = CfHem.X + udtSetting.SeamAll
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        DrawHemlineSeam(dpP0, dpP1)
                                        dpP0.X = CfHem.X
                                        dpP0.Y = CfHem.Y - HemAllowance
                                        dpP1.X = CfHem.X + udtSetting.SeamAll
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        DrawHemlineSeam(dpP0, dpP1)
                                    End If
                                Else
                                    If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 And udtStyle.HemShape <> 6 Then
                                        If udtStyle.TrainStyle <> 1 Then
                                            dpP0.X = CfHem.X + udtSetting.SeamAll
                                            dpP0.Y = CfHem.Y
                                            dpP1.X = CfHem.X + udtSetting.SeamAll
                                            dpP1.Y = CfHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)
                                            dpP0.X = CfHem.X
                                            dpP0.Y = CfHem.Y - HemAllowance
                                            dpP1.X = CfHem.X + udtSetting.SeamAll
                                            dpP1.Y = CfHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)
                                        End If
                                    End If
                                End If

                            Case Else
                                If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 And udtStyle.HemShape <> 6 Then
                                    If udtStyle.TrainStyle <> 1 Then
                                        dpP0.X = CfHem.X + udtSetting.SeamAll
                                        dpP0.Y = CfHem.Y
                                        dpP1.X = CfHem.X + udtSetting.SeamAll
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        DrawHemlineSeam(dpP0, dpP1)
                                        dpP0.X = CfHem.X
                                        dpP0.Y = CfHem.Y - HemAllowance
                                        dpP1.X = CfHem.X + udtSetting.SeamAll
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        DrawHemlineSeam(dpP0, dpP1)
                                    End If
                                End If
                        End Select

                    Case Else
                        If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 And udtStyle.HemShape <> 6 Then
                            If udtStyle.TrainStyle <> 1 Then
                                dpP0.X = CfHem.X + udtSetting.SeamAll
                                dpP0.Y = CfHem.Y
                                dpP1.X = CfHem.X + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = CfHem.X + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                End Select

            Else
                ' Any hemline treatment uses a corner one SeamAll deep instead of HemAllowance.
                dpP0.X = CfHem.X + udtSetting.SeamAll
                dpP0.Y = CfHem.Y
                dpP1.X = CfHem.X + udtSetting.SeamAll
                dpP1.Y = CfHem.Y - udtSetting.SeamAll
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = CfHem.X
                dpP0.Y = CfHem.Y - udtSetting.SeamAll
                dpP1.X = CfHem.X + udtSetting.SeamAll
                dpP1.Y = CfHem.Y - udtSetting.SeamAll
                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If

    End Sub

End Module
