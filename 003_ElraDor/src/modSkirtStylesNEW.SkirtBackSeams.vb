' Draws the center-back edge of a skirt's back piece into the active CAD drawing. This covers the
' center-back line, any box pleat or closure extension, seated-figure dart markers, and the seam
' and hem allowance lines around them. NEWSkirtBackSeams handles skirts and hands dresses to
' SkirtBackSeamsDresses, while NEWSkirtBackSeamsDresses draws the dress variant. Both first fix
' the shared HemAllowance and a local yoke height from style settings, then set the back layer and
' color and branch on closure, style and hem shape. Each segment is built in the shared scratch
' points dpP0/dpP1/dpP2 and passed to a drawing helper before the points are reused.
Partial Module modSkirtStylesNEW

#Region " Global Constants "


#End Region

#Region " Global Variables "


#End Region

    ''' <summary>
    ''' Module-level point read only for its Y, at the gored, hemline-sweep-2 center-back line,
    ''' where that line stops at CfHem.Y instead of CbHem.Y.
    ''' </summary>
    Private CfHem As modStructures.Point2d

    ''' <summary>
    ''' Draws the skirt back's center-back edge from CbWaistPt down to CbHem; both points are passed
    ''' ByRef but only read here. Everything after the dress check runs inside a Try, which passes
    ''' any exception to GeneralError with this method's name instead of letting it reach the
    ''' caller.
    ''' </summary>
    Friend Sub NEWSkirtBackSeams(ByRef CbWaistPt As modStructures.Point2d, ByRef CbHem As modStructures.Point2d)
        Const cThisProc As String = "SkirtBackSeams"
        Dim i As Int32 = 0
        Dim dYokeHi As Double = 0

        ' Dresses take a separate path and return at once; that call sits before the Try, so its
        ' exceptions are not caught here.
        If giGarmentType = gtDress Then
            SkirtBackSeamsDresses(CbWaistPt, CbHem)
            Exit Sub
        End If

        Try
            ' BExtension is shared module state and is zeroed on the skirt path; the dress path
            ' fills it from GetExtensions instead.
            BExtension = 0

                ' Yoke height above the waist point, used only by the box-pleat lines. Waist style
                ' 1 gives twice the waistband width, 3 adds 0.5 to it, 5 uses the width itself,
                ' and any other value gives zero. With a 1.25 waistband these are 2.5, 1.75 and
                ' 1.25.
                Select Case udtStyle.LWaist
                    Case 1
                        dYokeHi = udtSetting.WaistbandWidth * 2
                    Case 3
                        dYokeHi = udtSetting.WaistbandWidth + 0.5
                    Case 5
                        dYokeHi = udtSetting.WaistbandWidth
                    Case Else
                        dYokeHi = 0
                End Select

                ' HemAllowance is the depth later subtracted from CbHem.Y for every hem allowance
                ' line. Only hem shape 1 without a hemline treatment can get the deeper HemWidth.
                ' A scarf hem with zero flare depth, any treatment, and every other hem shape fall
                ' back to SeamAll.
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

                ' All back lines go on the back layer in the back color; -1 is passed as the first
                ' argument to both calls.
                gActiveCAD.SetLayer(-1, lyLBack)
                gActiveCAD.SetColor(-1, colLBack)
                ' A cut-on train draws only the plain center-back line. No darts, closure lines or
                ' allowances follow, and the layer and color calls at the end are skipped.
                If udtStyleText.TrainStyle = "Cut On" Then
                    DrawCB(CbWaistPt, CbHem)
                    Exit Sub
                End If

                ' Seated figures get three identical dart markers stacked down the center back,
                ' but only for the listed styles. Each marker is a DartPoint set bDartPosition
                ' across from the center back. It has two legs running from the center back 0.5
                ' above and below the dart's level, plus a center line at that level.
                If udtMeas.SeatedFigure Then
                    'get the distance between the darts
                    Select Case udtStyleText.LStyle
                        Case "Stretch Yoke", "Scarf Hem", "Contoured", "Ruched", "Side Panel", "Gathered"
                            Dim bDartPosition As Double = 0
                            Select Case udtStyleText.LStyle
                                Case "Gored", "Ruched"
                                    bDartPosition = udtSetting.BDartPosition
                                Case Else
                                ' A quarter of the hip halved, so one eighth of HipCir; a 40 hip
                                ' puts the dart tip 5 across from the center back.
                                bDartPosition = udtMeas.HipCir / 4 / 2
                            End Select

                            DartPoint.X = CbWaistPt.X + bDartPosition

                            ' The markers sit at 95%, 85% and 75% of the waist point's Y, so their
                            ' spacing scales with the waist height. With CbWaistPt.Y = 10 the
                            ' first dart is at 9.5, with legs starting at 10.0 and 9.0.
                            DartPoint.Y = (CbWaistPt.Y) * 0.95
                            dpP2.X = CbWaistPt.X
                            dpP2.Y = DartPoint.Y

                            dpP0.X = CbWaistPt.X
                            dpP0.Y = DartPoint.Y + 0.5
                            dpP1.X = dpP0.X
                            dpP1.Y = DartPoint.Y - 0.5

                            DrawDartLeg(dpP0, DartPoint)
                            DrawDartLeg(dpP1, DartPoint)
                            DrawDartCenter(dpP2, DartPoint)

                            ' Second marker at 85%; dpP0, dpP1 and dpP2 can be overwritten because
                            ' the first set has already been drawn.
                            DartPoint.Y = (CbWaistPt.Y) * 0.85
                            dpP2.X = CbWaistPt.X
                            dpP2.Y = DartPoint.Y

                            dpP0.X = CbWaistPt.X
                            dpP0.Y = DartPoint.Y + 0.5
                            dpP1.X = dpP0.X
                            dpP1.Y = DartPoint.Y - 0.5

                            DrawDartLeg(dpP0, DartPoint)
                            DrawDartLeg(dpP1, DartPoint)
                            DrawDartCenter(dpP2, DartPoint)

                            ' Third and lowest marker at 75%, e.g. 7.5 for a waist at 10.
                            DartPoint.Y = (CbWaistPt.Y) * 0.75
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

            ' Closure 1 draws an open center back with its own hem corner. Every other closure
            ' goes through the box-pleat, tagged center-back and seam allowance logic further
            ' down.
            Select Case udtStyle.LClosure
                Case 1
                    Select Case udtStyleText.LStyle
                            Case "Gored"
                                ' For a gored skirt with hemline sweep 2, one or two gores draw
                                ' the center back only down to CfHem.Y, and other gore counts draw
                                ' nothing here. Any other sweep draws the full line to CbHem.
                                If udtStyle.HemlineSweep = 2 Then
                                    If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CfHem.Y
                                        AddLineBP(CbWaistPt, dpP1)

                                End If
                            Else
                                AddLineBP(CbWaistPt, CbHem)

                            End If

                        Case Else
                            AddLineBP(CbWaistPt, CbHem)

                    End Select


                    'Draw Back Hem
                    If udtSetting.SeamAll > 0 Then
                        ' The back hem corner is drawn only for non-slopers with a positive
                        ' SeamAll. With no hemline treatment it is two lines: a hem line
                        ' HemAllowance below the hem, running from the center back out by SeamAll,
                        ' and a vertical seam edge at that offset from the hem down to the same
                        ' depth.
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
                                        ' Other sweeps start the hem line at the waist point's X
                                        ' but place the vertical seam edge from CbHem.X, so the
                                        ' edge follows where the center back ends when the two X
                                        ' values differ.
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
                                    Select Case udtStyleText.HemShape
                                        ' These V and fish-tail hem shapes get no hem corner at
                                        ' all.
                                        Case "V-Side", "V-Back", "Fish Tail", "V-Front"

                                        Case Else
                                            'point up the seamline before dropping the seam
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
                                ' With a hemline treatment, a single line replaces the two-line
                                ' corner. It runs from the hem at the waist's seam-offset X down
                                ' to HemAllowance below, at the hem's seam-offset X.
                                dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                dpP0.Y = CbHem.Y
                                dpP1.X = CbHem.X - udtSetting.SeamAll
                                dpP1.Y = CbHem.Y - HemAllowance
                                DrawHemline(dpP0, dpP1)
                            End If
                        End If
                    End If

                Case Else
                    ' The box pleat's outer edge lies at X = -(gdBodyWidth + PleatWidth), a fixed
                    ' position not taken from CbWaistPt; a body width of 8 and a pleat of 2 put it
                    ' at -10. It runs from yoke height above the waist to the hem and is joined at
                    ' the top back to X = -gdBodyWidth.
                    If udtStyle.CbBoxPleat = True Then

                    dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth)
                    dpP0.Y = CbWaistPt.Y + dYokeHi
                    dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                    dpP1.Y = CbHem.Y
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = -gdBodyWidth
                    dpP0.Y = CbWaistPt.Y + dYokeHi
                    dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                    dpP1.Y = CbWaistPt.Y + dYokeHi
                    AddLineBP(dpP0, dpP1)

                    ' The pleat's hem runs from CbHem to the outer edge at Y = -CbExtension. It is
                    ' a plain line when there is a hemline treatment or hem shape 5, and a hemline
                    ' otherwise.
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


                ' The center back is drawn with DrawCB and tagged only for one- or two-gore gored
                ' skirts, or for other styles whose center-back and side-seam drops are equal.
                ' gActiveCAD.Last stores the handle of the line just drawn in glEHandle0, so
                ' SetMirrorLineXData is applied to exactly that entity. In all other cases the
                ' center back is an ordinary back-piece line.
                Select Case udtStyleText.LStyle
                    Case "Gored"

                        If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                            DrawCB(CbWaistPt, CbHem)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            SetMirrorLineXData(glEHandle0)
                        Else
                            AddLineBP(CbWaistPt, CbHem)

                        End If

                    Case Else
                        If udtSetting.CbDrop <> udtSetting.SsDrop Then
                            AddLineBP(CbWaistPt, CbHem)
                        Else
                            DrawCB(CbWaistPt, CbHem)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            SetMirrorLineXData(glEHandle0)
                        End If

                End Select

            ' Seam allowance lines are drawn only when SeamAll is positive. Without a box pleat, a
            ' level-drop (or one- or two-gore) center back is carried up SeamAll above the waist,
            ' ending at CbHem.X.
            If udtSetting.SeamAll > 0 Then
                If udtStyle.CbBoxPleat = False Then
                    Select Case udtStyleText.LStyle
                        Case "Gored"
                            If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                dpP1.X = CbHem.X
                                dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                DrawCB(CbWaistPt, dpP1)

                            End If
                        Case Else
                            If udtSetting.CbDrop = udtSetting.SsDrop Then
                                dpP1.X = CbHem.X
                                dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                DrawCB(CbWaistPt, dpP1)
                            End If
                    End Select
                End If

                ' The box-pleat allowance has two parts: an outer seam edge SeamAll beyond the
                ' pleat edge, running from the hem down to -(CbExtension + HemAllowance), and a
                ' hem allowance line across from CbHem.X at that depth. With body 8, pleat 2 and
                ' seam 0.625 the edge is at X = -10.625. Both are skipped when there is a hemline
                ' treatment or hem shape 5.
                If udtStyle.CbBoxPleat = True Then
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
                    ' One- or two-gore gored skirts draw a single center-back drop of HemAllowance
                    ' below the hem, with or without a treatment. Other gore counts draw a seam
                    ' edge offset by SeamAll, and when untreated they also draw a hem allowance
                    ' line back to CbHem.X.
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

                        ' For non-gored styles, a treatment or hem shape 5 gives only a short
                        ' center-back drop of HemAllowance below the hem.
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
                                ' Unequal drops, unless the hem is V-Back or V-Front, give an L
                                ' shape: a seam edge SeamAll outside the center back down to the
                                ' allowance depth, then a line back in. With SeamAll 0.625 and
                                ' HemAllowance 1.5 it runs from (X-0.625, hemY) to (X-0.625,
                                ' hemY-1.5) to (X, hemY-1.5).
                                Select Case udtSetting.CbDrop <> udtSetting.SsDrop And udtStyleText.HemShape <> "V-Back" And udtStyleText.HemShape <> "V-Front"
                                    Case True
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

                                    Case Else
                                        ' All remaining cases draw a single drop from CbHem to the
                                        ' allowance depth at the waist's X. For a level drop with
                                        ' a straight wrap and none of the listed hem shapes, that
                                        ' drop is left out on slopers; the other cases draw it for
                                        ' every garment type.
                                        Select Case udtSetting.CbDrop = udtSetting.SsDrop And udtStyleText.SkirtWrapShape = "Straight" And udtStyleText.HemShape <> "V-Back" And udtStyleText.HemShape <> "V-Center" And udtStyleText.HemShape <> "V-Front" And udtStyleText.HemShape <> "Shirred"
                                            Case True
                                                dpP1.X = CbWaistPt.X
                                                dpP1.Y = CbHem.Y - HemAllowance
                                            If giGarmentType <> gtSloper Then
                                                DrawCB(CbHem, dpP1)
                                            End If

                                            Case Else
                                                dpP1.X = CbWaistPt.X
                                                dpP1.Y = CbHem.Y - HemAllowance
                                                DrawCB(CbHem, dpP1)
                                        End Select
                                End Select
                            End If
                        End If
                    End If
                End If


            End If
            End Select


            ' Reapplied once all lines are drawn, so the back layer and color are current when
            ' this method returns.
            gActiveCAD.SetLayer(-1, lyLBack)
            gActiveCAD.SetColor(-1, colLBack)

        Catch ex As Exception
            ' The procedure name is read by reflection at run time, so GeneralError reports this
            ' method.
            Dim sProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcedureName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Dress version of the same center-back drawing. Here the back extension comes from
    ''' GetExtensions, the yoke height from a raised waist, and the closure choice from BClosure.
    ''' The points are ByVal and there is no error handler, so exceptions reach the caller.
    ''' </summary>
    Friend Sub NEWSkirtBackSeamsDresses(ByVal CbWaistPt As modStructures.Point2d, ByVal CbHem As modStructures.Point2d)

        Const cThisProc As String = "SkirtBackSeamsDresses"
        Dim dYokeHi As Double = 0


        ' Fills the shared FExtension and BExtension; BExtension sets the width of the closure 3/4
        ' extension below.
        GetExtensions(FExtension, BExtension)

        ' Only upper length 3 raises the yoke lines, by RaiseWaist; otherwise they start at the
        ' waist point.
        If udtStyle.ULength = 3 Then
            dYokeHi = udtSetting.RaiseWaist
        End If

        ' Hem allowance is chosen in this order: a cut-on train or a petticoat uses SeamAll, and a
        ' scarf hem depends on FlareDepth. After that, hem shape 1 uses HemWidth unless it has a
        ' treatment and is not a Godets hem, and other shapes use SeamAll.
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
        ' As for skirts, a cut-on train draws only the center back and returns before the final
        ' layer and color calls.
        If udtStyleText.TrainStyle = "Cut On" Then
            DrawCB(CbWaistPt, CbHem)
            Exit Sub
        End If

        ' Closures 1 and 2 draw a plain center-back line. Its hem corner is drawn only for
        ' non-slopers with seam allowance, no hemline treatment and no center-back extension.
        Select Case udtStyle.BClosure
            Case 1, 2
                AddLineBP(CbWaistPt, CbHem)

                'Draw Back Hem
                If udtSetting.SeamAll > 0 Then
                    If giGarmentType <> gtSloper Then
                        If udtStyleText.HemlineTreatment = "None" And udtSetting.CbExtension = 0 Then
                            ' The corner is a line from the seam-offset waist X at the hem down to
                            ' the allowance depth at the seam-offset hem X, then a line from
                            ' CbHem.X out to that offset at the same depth.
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

            ' Closures 3 and 4 add an extension rectangle BExtension wide outside the center back,
            ' from yoke height down to the hem; with CbWaistPt.X = 0 and BExtension 1.5 its outer
            ' edge is at -1.5.
            Case 3, 4
                dpP0.X = CbWaistPt.X
                dpP0.Y = CbWaistPt.Y + dYokeHi
                DrawCB(dpP0, CbHem)

                dpP0.X = CbWaistPt.X - BExtension
                dpP0.Y = CbWaistPt.Y + dYokeHi
                dpP1.X = CbWaistPt.X - BExtension
                dpP1.Y = CbHem.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = CbWaistPt.X - BExtension
                dpP0.Y = CbWaistPt.Y + dYokeHi
                dpP1.X = CbWaistPt.X
                dpP1.Y = CbWaistPt.Y + dYokeHi
                AddLineBP(dpP0, dpP1)

                ' The extension's hem is a plain line with a treatment and a hemline otherwise.
                dpP0.X = CbWaistPt.X - BExtension
                dpP0.Y = CbHem.Y
                If udtStyle.HemlineTreatment > 0 Then
                    AddLineBP(dpP0, CbHem)
                Else
                    DrawHemline(dpP0, CbHem)
                End If

                ' Untreated hems get the extension's seam edge SeamAll further out (-2.125 for
                ' SeamAll 0.625 in the example above), down to the allowance depth, plus a line
                ' back to the center back at that depth. Treated hems get neither line.
                If udtSetting.SeamAll > 0 Then
                    If udtStyle.HemlineTreatment > 0 Then
                    Else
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

            ' Any other closure draws the box pleat as in the skirt routine, then the center back,
            ' tagged when the drops are level. The seam allowance lines that follow belong to this
            ' closure branch only.
            Case Else
                If udtStyle.CbBoxPleat = True Then

                    dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth)
                    dpP0.Y = CbWaistPt.Y + dYokeHi
                    dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                    dpP1.Y = CbHem.Y
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = -gdBodyWidth
                    dpP0.Y = CbWaistPt.Y + dYokeHi
                    dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                    dpP1.Y = CbWaistPt.Y + dYokeHi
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

                If udtSetting.CbDrop <> udtSetting.SsDrop Then
                    AddLineBP(CbWaistPt, CbHem)
                Else
                    DrawCB(CbWaistPt, CbHem)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)

                End If

        If udtSetting.SeamAll > 0 Then
            If udtStyle.CbBoxPleat = False Then
                If udtSetting.CbDrop = udtSetting.SsDrop Then
                    dpP1.X = CbHem.X
                    dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                    DrawCB(CbWaistPt, dpP1)
                End If
            End If
            If udtStyle.CbBoxPleat = True Then
                If udtStyleText.HemlineTreatment = "None" Then
                    If udtStyle.HemShape <> 5 Then
                        dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth + udtSetting.SeamAll)
                        dpP0.Y = CbHem.Y
                        dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth + udtSetting.SeamAll)
                        dpP1.Y = -(udtSetting.CbExtension + HemAllowance)
                        ' Here both the outer box-pleat edge and its hem allowance line are drawn
                        ' with DrawHemline, at the same coordinates as in the skirt routine.
                        DrawHemline(dpP0, dpP1)

                        dpP0.X = CbHem.X
                        dpP0.Y = -(udtSetting.CbExtension + HemAllowance)
                        dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth + udtSetting.SeamAll)
                        dpP1.Y = -(udtSetting.CbExtension + HemAllowance)
                        DrawHemline(dpP0, dpP1)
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

                        ' Unequal drops give the same L-shaped seam edge and return line as the
                        ' skirt routine. Level drops give a single drop from CbHem to the
                        ' allowance depth, whether or not hem shape 4 is used.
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


        ' Reapplied at the end, as in the skirt routine.
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)


    End Sub

End Module
