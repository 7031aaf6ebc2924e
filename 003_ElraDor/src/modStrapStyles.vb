''' <summary>
''' Draws flat pattern pieces for a belt, sleeve straps, epaulettes, belt loops, plain straps and a
''' tie loop on the active CAD document. Each routine first selects its layer and colour. It then
''' builds a closed outline from line segments by rewriting the shared module points, adds seam
''' allowance only when SeamAll is positive, and labels the piece through gsPieceName. It finishes
''' by calling SeparatePieces with a target point that differs per routine, so pieces sent to
''' separate layers land at different heights.
''' </summary>
Friend Module modStrapStyles


    ''' <summary>
    ''' Scratch endpoints shared by every routine; each step assigns them fresh, so no value carries
    ''' between calls.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As Point2d

    Friend Sub TrenchCoatBelt()

        gActiveCAD.SetLayer(-1, lyFBelt)
        gActiveCAD.SetColor(-1, colFBelt)

        Dim lnWth, lnHt As Double

        ' Belt length is half of 1.5 times the waist, e.g. a waist of 28 gives 21; the height is
        ' twice the strap width.
        lnWth = (udtMeas.WaistCir * 1.5) / 2
        lnHt = udtSetting.StrapWidth * 2

        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 0 : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)
        ' The left end uses DrawMarkings instead of a plain line and runs SeamAll past both edges,
        ' e.g. height 4 with SeamAll 0.5 spans y -0.5 to 4.5.
        dpP0.X = -(lnWth) : dpP0.Y = -udtSetting.SeamAll : dpP1.X = -(lnWth) : dpP1.Y = lnHt + udtSetting.SeamAll
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = -(lnWth) : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = lnHt : dpP1.X = -(lnWth) : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)
        ' AddSeams runs after the outline is complete; a SeamAll of zero or below leaves the piece
        ' without allowance.
        If udtSetting.SeamAll > 0 Then AddSeams(lyFBelt, colFBelt, False)

        dpP0.X = -(lnWth / 2) : dpP0.Y = lnHt / 2
        gsPieceName = "Belt"
        DrawText(dpP0, lyFBelt)

        ' Target sits Cf + 5 above the origin; the other routines add further offsets to this
        ' base.
        dpP0.X = 0 : dpP0.Y = udtMeas.Cf + 5
        SeparatePieces(lyFBelt, dpP0)

    End Sub

    Friend Sub TrenchCoatSleeveStraps()

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        Dim lnWth, lnHt As Double
        ' Fixed 12 by 3 piece, independent of any measurement.
        lnWth = 12 : lnHt = 3

        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 0 : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(lnWth) : dpP0.Y = 0 : dpP1.X = -(lnWth) : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = -(lnWth) : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = lnHt : dpP1.X = -(lnWth) : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then AddSeams(lyCuff, colCuff, False)

        dpP0.X = -(lnWth / 2) : dpP0.Y = lnHt / 2
        gsPieceName = "Sleeve Straps"
        DrawText(dpP0, lyCuff)

        ' The extra five strap widths put this piece above the belt (Cf + 5) and above the
        ' epaulettes (three strap widths).
        dpP0.X = 0 : dpP0.Y = udtMeas.Cf + 5 + (udtSetting.StrapWidth * 5)
        SeparatePieces(lyCuff, dpP0)

    End Sub

    Friend Sub TrenchCoatEpaulettes()

        gActiveCAD.SetLayer(-1, lyStraps)
        gActiveCAD.SetColor(-1, colStraps)

        Dim lnWth, lnHt As Double
        ' Length follows gdFShLth; height is fixed at 1.5.
        lnWth = gdFShLth : lnHt = 1.5

        ' The right end is pointed: two lines meet at (1, 0.75), one unit beyond x = 0.
        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 1 : dpP1.Y = lnHt / 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = lnHt : dpP1.X = 1 : dpP1.Y = lnHt / 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(lnWth) : dpP0.Y = 0 : dpP1.X = -(lnWth) : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = -(lnWth) : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = lnHt : dpP1.X = -(lnWth) : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then AddSeams(lyStraps, colStraps, False)

        dpP0.X = -(lnWth / 2) : dpP0.Y = lnHt / 2
        gsPieceName = "Epaulette"
        DrawText(dpP0, lyStraps)

        dpP0.X = 0 : dpP0.Y = udtMeas.Cf + 5 + (udtSetting.StrapWidth * 3)
        SeparatePieces(lyStraps, dpP0)

    End Sub

    Friend Sub TrenchCoatBeltLoops()

        gActiveCAD.SetLayer(-1, lyWaistband)
        gActiveCAD.SetColor(-1, colWaistband)

        Dim lnWth, lnHt As Double
        ' The loop width is the strap width plus 1 (e.g. 1.5 gives 2.5), with a fixed height of 1.
        lnWth = udtSetting.StrapWidth + 1 : lnHt = 1

        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 0 : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(lnWth) : dpP0.Y = 0 : dpP1.X = -(lnWth) : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = -(lnWth) : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = lnHt : dpP1.X = -(lnWth) : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then AddSeams(lyWaistband, colWaistband, False)

        ' The label sits two thirds of the width left of x = 0 rather than at the centre.
        dpP0.X = -(lnWth / 1.5) : dpP0.Y = lnHt / 2
        gsPieceName = "Belt Loops"
        DrawText(dpP0, lyWaistband)

        ' Same height as the epaulettes, so X is shifted three loop widths left (e.g. -7.5) to
        ' avoid overlap.
        dpP0.X = -(lnWth * 3) : dpP0.Y = udtMeas.Cf + 5 + (udtSetting.StrapWidth * 3)
        SeparatePieces(lyWaistband, dpP0)

    End Sub

    Friend Sub StraightStraps()

        Dim lnWth, lnHt As Double
        lnWth = 0 : lnHt = 0

        gActiveCAD.SetLayer(-1, lyStraps)
        gActiveCAD.SetColor(-1, colStraps)

        ' StrapStyle 2 gives a 35-long strap and 3 a 25-long strap 2.5 widths high; any other
        ' value falls back to the style name.
        Select Case udtStyle.StrapStyle
            Case 2
                lnWth = 35 : lnHt = udtSetting.StrapWidth
            Case 3
                lnWth = 25 : lnHt = udtSetting.StrapWidth * 2.5
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Wrap Dress"
                        lnWth = udtMeas.WaistCir : lnHt = udtSetting.StrapWidth
                    Case Else
                        ' Reduces to Cf / 3 + 2.75, e.g. Cf 15 gives 17.75 - 10 = 7.75.
                        lnWth = (udtMeas.Cf + 2.75) - ((udtMeas.Cf / 3) * 2) : lnHt = udtSetting.StrapWidth
                End Select
        End Select

        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 0 : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(lnWth) : dpP0.Y = 0 : dpP1.X = -(lnWth) : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = -(lnWth) : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = lnHt : dpP1.X = -(lnWth) : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(lyStraps, colStraps, False)

        dpP0.X = -(lnWth / 2) : dpP0.Y = lnHt / 2

        ' The label depends only on the style name, so a Wrap Dress keeps its belt label even when
        ' StrapStyle is 2 or 3.
        Select Case udtStyleText.UStyle
            Case "Wrap Dress"
                gsPieceName = "Belt - Cut 2"
            Case "Criss Cross"
                gsPieceName = "Optional Sideseam Tie"
            Case Else
                gsPieceName = "Straps"
        End Select

        DrawText(dpP0, lyStraps)

        dpP0.X = 0 : dpP0.Y = udtMeas.Cf + 5
        SeparatePieces(lyStraps, dpP0)

    End Sub

    Friend Sub TieFrontLoop()

        gActiveCAD.SetLayer(-1, lyStraps)
        gActiveCAD.SetColor(-1, colStraps)

        Dim lnWth, lnHt As Double
        ' Unlike the other pieces, this one extends toward positive X from the origin.
        lnWth = 1 : lnHt = 3

        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 0 : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)
        dpP0.X = lnWth : dpP0.Y = 0 : dpP1.X = lnWth : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = lnWth : dpP1.Y = 0
        ' A circle marking is placed at each corner as its edge is drawn.
        AddLineBP(dpP0, dpP1) : CircleMarking(dpP0) : CircleMarking(dpP1)
        dpP0.X = 0 : dpP0.Y = lnHt : dpP1.X = lnWth : dpP1.Y = lnHt
        AddLineBP(dpP0, dpP1) : CircleMarking(dpP0) : CircleMarking(dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(lyStraps, colStraps, False)

        dpP0.X = 0.25 : dpP0.Y = lnHt / 2
        gsPieceName = "Loop"
        ' Text is placed directly with AddTextBP at x 0.25, since the piece is only 1 wide.
        AddTextBP(dpP0, gsPieceName)

        ' Cf + 8 keeps this piece apart from the other straps placed on the same layer at Cf + 5.
        dpP0.X = 2 : dpP0.Y = udtMeas.Cf + 8
        SeparatePieces(lyStraps, dpP0)

    End Sub

End Module
