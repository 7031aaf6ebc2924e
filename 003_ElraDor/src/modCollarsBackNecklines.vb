''' <summary>
''' Drafts flat collar and bias-facing pieces for open back necklines onto the CAD drawing, one
''' Friend Sub per collar style. Each Sub measures the back neck arc ending at gdpBNeckPt with
''' LENGTHOFARC and adds the front neck length gdFNeckLength. It then lays the collar out along X
''' from x = 0, with height along Y. The two private helpers close the ends of straight collars:
''' they take height and length as arguments but read BExtension from the module field. All methods
''' share the module-level scratch points, so each call overwrites the values left by the last. The
''' layer and colour set at the top of each Sub govern every entity drawn after it.
''' </summary>
Module modCollarsBackNecklines
    ''' <summary>
    ''' GetExtensions fills both fields; DrawCollarCB reads BExtension directly from here, so its
    ''' end extension uses whatever value was stored last.
    ''' </summary>
    Dim FExtension As Double = 0.0#
    Dim BExtension As Double = 0.0#
    Dim dBJewelNeckLength As Double = 0.0#
    Dim StandWidth As Double = 0.0#
    ''' <summary>
    ''' Scratch points reused by every Sub; the helpers overwrite dpP0 and dpP1, so no value set
    ''' before a helper call can be relied on after it.
    ''' </summary>
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d
    Dim bReturnVal As Boolean = False

    Dim CbStylePt As modStructures.Point2d
    Dim CbNeckPt As modStructures.Point2d
    Dim CfNeckPt As modStructures.Point2d
    Dim CfStylePt As modStructures.Point2d
    Dim ShldNeckPt As modStructures.Point2d
    Dim ShldStylePt As modStructures.Point2d
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim P5 As modStructures.Point2d
    ''' <summary>
    ''' Module-level collar length used by the binding, band and tie Subs; the mandarin and Nehru
    ''' Subs declare a local of the same name that hides it.
    ''' </summary>
    Dim dCollarLength As Double = 0.0#
    Dim dCollarHeight As Double = 0.0#

    'Collars for Open Back Necklines
    Friend Sub BindingCollarOpenBack()
        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        'v3.4.2
        'Calculate Fext and Bext for Collar to be same as body
        GetExtensions(FExtension, BExtension)

        ' Replaces the back extension from GetExtensions with a fixed 0.5, so the x = 0 end gets a
        ' 0.5 extension, and for UClosure = 0 the far end does too.
        BExtension = 0.5

        ' Style 23 is drawn at a fixed 0.5 height whatever the CollarWidth setting.
        If udtStyle.CollarStyle = 23 Then 'Stand
            dCollarHeight = 0.5
        Else
            dCollarHeight = udtSetting.CollarWidth
        End If

        'Calculate collar pattern
        CbNeckPt.X = -gdBodyWidth
        ' Back neck start on the body pattern: X is the negative body width, Y the Cb measurement.
        CbNeckPt.Y = udtMeas.Cb

        'obtain neck style value for pattern
        'support both Standard and Drop Shoulder:
        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y
        ' dpP0, set 0.25 along +X from the start point, is the middle argument; every arc call in
        ' this module uses this start-plus-0.25 pattern. The result is the back neck length ending
        ' at gdpBNeckPt.
        dBJewelNeckLength = LENGTHOFARC(CbNeckPt, dpP0, gdpBNeckPt)

        'support both Standard and Drop Shoulder:
        If udtStyle.UClosure = 0 Then
            ' UClosure = 0 drafts both halves in one piece: front 4 and back 3 give (4 + 3) * 2 =
            ' 14; otherwise only one half, 7.
            dCollarLength = (gdFNeckLength + dBJewelNeckLength) * 2
        Else
            dCollarLength = gdFNeckLength + dBJewelNeckLength
        End If
        'make one piece of BIAS facing and copy it
        If udtStyle.UClosure = 0 Then
            ' The far end depends on the closure. A one-piece collar ends at the other CB and
            ' takes BExtension; a half collar ends at CF and takes FExtension.
            DrawCollarCF(dCollarHeight, dCollarLength, BExtension, "CB")
        Else
            DrawCollarCF(dCollarHeight, dCollarLength, FExtension, "CF")
        End If

        ' Closes the x = 0 end; it must come after the 0.5 override so that its extension uses
        ' 0.5.
        DrawCollarCB(dCollarHeight, "CB")
        'DrawCollarCB adds 'CB text

        dpP0.X = 0
        dpP0.Y = dCollarHeight
        dpP1.X = dCollarLength
        dpP1.Y = dCollarHeight
        ' Top and bottom edges span only 0 to dCollarLength; the extension rectangles beyond
        ' either end come from the helpers.
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dCollarLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)


        'grainline - half of collar height
        dpP0.X = 0
        dpP0.Y = dCollarHeight / 2
        dpP1.X = dCollarLength
        dpP1.Y = dCollarHeight / 2
        DrawMarkings(dpP0, dpP1)

        dpP0.X = dBJewelNeckLength + 1
        dpP0.Y = 0
        dpP1.X = dpP0.X
        dpP1.Y = dCollarHeight
        ' Bias grainline sits 1 past the shoulder notch, at -gd45Angle.
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        dpP0.X = dBJewelNeckLength
        dpP0.Y = 0
        ' Shoulder notch on the neck edge (y = 0), at the back neck length from x = 0.
        FilledRectangleMarking(dpP0)

        If udtStyle.UClosure = 0 Then
            ' The one-piece collar gets a second notch mirroring the first: length 14 and back 3
            ' give notches at 3 and 11.
            dpP0.X = dCollarLength - dBJewelNeckLength
            dpP0.Y = 0
            FilledRectangleMarking(dpP0)
        End If

        'seams
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, False)
        End If

        ' gsPieceName is set first; the name goes 2 past the shoulder notch, with the style text
        ' just below it.
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        dpP0.X = dBJewelNeckLength + 2
        dpP0.Y = 0.25
        AddTextBP(dpP0, gsPieceName)

        dpP0.X = dBJewelNeckLength + 2
        dpP0.Y = 0.06
        AddTextBP(dpP0, udtStyleText.UStyle)

    End Sub
    Friend Sub BandCollarOpenBack()
        'define and draw collar pattern from neck

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        'v3.4.2
        'Calculate Fext and Bext for Collar to be same as body
        GetExtensions(FExtension, BExtension)

        ' Unlike the binding collar, the height is always the CollarWidth setting.
        dCollarHeight = udtSetting.CollarWidth
        ' As in the binding collar, the back extension is forced to 0.5 after GetExtensions.
        BExtension = 0.5

        'Calculate collar pattern
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb

        'obtain neck style value for pattern
        'support both Standard and Drop Shoulder:
        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y
        dBJewelNeckLength = LENGTHOFARC(CbNeckPt, dpP0, gdpBNeckPt)

        'support both Standard and Drop Shoulder:
        If udtStyle.UClosure = 0 Then
            dCollarLength = (gdFNeckLength + dBJewelNeckLength) * 2
        Else
            dCollarLength = gdFNeckLength + dBJewelNeckLength
        End If

        'make one piece of BIAS facing and copy it
        If udtStyle.UClosure = 0 Then
            DrawCollarCF(dCollarHeight, dCollarLength, BExtension, "CB")
        Else
            DrawCollarCF(dCollarHeight, dCollarLength, FExtension, "CF")
        End If

        DrawCollarCB(dCollarHeight, "CB")
        'DrawCollarCB adds 'CB text


        dpP0.X = 0
        dpP0.Y = dCollarHeight
        dpP1.X = dCollarLength
        dpP1.Y = dCollarHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dCollarLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)


        'grainline - half of collar height
        dpP0.X = 0
        dpP0.Y = dCollarHeight / 2
        dpP1.X = dCollarLength
        dpP1.Y = dCollarHeight / 2
        DrawMarkings(dpP0, dpP1)

        'notches at neckline
        dpP0.X = dBJewelNeckLength
        dpP0.Y = 0
        FilledRectangleMarking(dpP0)

        If udtStyle.UClosure = 0 Then
            dpP0.X = dCollarLength - dBJewelNeckLength
            dpP0.Y = 0
            FilledRectangleMarking(dpP0)
        End If

        'seams, if any *****************************  SEAMS   *********************************
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(lyUCollar, colUCollar, False)
        End If

        'add text
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        dpP0.X = dBJewelNeckLength
        dpP0.Y = udtSetting.CollarWidth - 1
        ' Text is placed at the shoulder notch, 1 below the collar top, since Y is CollarWidth - 1
        ' and the top is at CollarWidth.
        modText.DrawText(dpP0, lyUCollar)

    End Sub
    Friend Sub MandarinCollarOpenBack()
        'Define and draws collar pattern from neck; includes overlap
        'Calculate collar pattern
        Dim dCollarLength As Double = 0.0#

        gActiveCAD.SetLayer(-1, lyLCollar)
        gActiveCAD.SetColor(-1, colLCollar)

        'Calculate collar pattern
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb

        'obtain neck style value for pattern
        'support both Standard and Drop Shoulder:
        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y
        dBJewelNeckLength = LENGTHOFARC(CbNeckPt, dpP0, gdpBNeckPt)
        Select Case udtStyle.FNeckline
            Case 3, 16, 29   'overlap
                ' Neckline styles 3, 16 and 29 take only half the front neck length: back 3 and
                ' front 4 give 3 + 2 = 5 instead of 7.
                dCollarLength = dBJewelNeckLength + gdFNeckLength / 2
            Case Else
                dCollarLength = dBJewelNeckLength + gdFNeckLength
        End Select

        dCollarHeight = udtSetting.CollarWidth
        CfNeckPt.X = dCollarLength
        ' The CF end of the neck edge rises 0.5 above the straight back section, and the neck arc
        ' curves up to it.
        CfNeckPt.Y = 0.5
        ShldNeckPt.X = dBJewelNeckLength
        ShldNeckPt.Y = 0
        ' P0, two thirds along the baseline, serves only as the reference Locate uses from the CF
        ' neck point.
        P0.X = dCollarLength * 0.67
        P0.Y = 0

        Locate(CfNeckPt, P0, udtSetting.CollarWidth, CfStylePt)

        ' Locate and then LinePt derive CfStylePt one CollarWidth from CfNeckPt, LinePt turning it
        ' by -gdRAngle; the result is the top corner of the CF edge.
        LinePt(CfNeckPt, CfStylePt, udtSetting.CollarWidth, -gdRAngle, CfStylePt)
        ' GetExtensions must precede DrawCollarCB, which reads the BExtension field; unlike the
        ' binding and band collars, the value is not reset to 0.5 here.
        GetExtensions(FExtension, BExtension)
        DrawCollarCB(dCollarHeight, "CB")
        'drawcollarcb adds "CB" text

        'center line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dBJewelNeckLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'ARC CBJewel to CfNeck
        dpP0.X = ShldNeckPt.X + 0.25
        dpP0.Y = ShldNeckPt.Y
        AddArcBP(ShldNeckPt, dpP0, CfNeckPt)
        'Notches
        DrawDiamondMarking(CfNeckPt)
        AddLineBP(CfNeckPt, CfStylePt)
        Select Case udtStyle.FNeckline
            ' Only neckline 1 gets a CF label, 0.25 inside the CF edge at mid height.
            Case 1
                dpP0.X = CfNeckPt.X - 0.25
                dpP0.Y = dCollarHeight / 2
                modText.DrawCFText(dpP0)
        End Select

        dpP0.X = dBJewelNeckLength
        dpP0.Y = dCollarHeight
        dpP1.X = dBJewelNeckLength + 0.25
        dpP1.Y = dCollarHeight
        ' Upper edge curve, from the top of the straight back section to the CF top corner.
        AddArcBP(dpP0, dpP1, CfStylePt)

        ' CfStylePt is reused from here on. P1 lies a third of the height down the CF edge; P0 and
        ' CfStylePt are then moved 1.25 and 1.5 along the upper arc, so CfStylePt no longer holds
        ' the corner. This must stay after the CF line and the upper arc are drawn.
        Locate(CfStylePt, CfNeckPt, dCollarHeight / 3, P1)
        dpP0.X = dBJewelNeckLength
        dpP0.Y = dCollarHeight
        dpP1.X = dBJewelNeckLength + 0.25
        dpP1.Y = dCollarHeight
        LocatePtArc(CfStylePt, dpP1, dpP0, 1.25, P0)
        LocatePtArc(CfStylePt, dpP1, dpP0, 1.5, CfStylePt)

        'making grainline
        DrawArcMarkings(P1, P0, CfStylePt)

        dpP0.X = 0
        dpP0.Y = dCollarHeight
        dpP1.X = dBJewelNeckLength
        dpP1.Y = dCollarHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = dBJewelNeckLength
        dpP0.Y = 0
        FilledRectangleMarking(dpP0)

        'seams
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(lyLCollar, colLCollar, True)
        End If

        dpP0.X = 1
        dpP0.Y = dCollarHeight - 0.25
        gsPieceName = udtStyleText.CollarStyle & " Collar"

        ' With BClosure = 0, giBodySideXData is set to 209 before the text is drawn.
        If udtStyle.BClosure = 0 Then
            giBodySideXData = 209
        End If
        DrawText(dpP0, lyLCollar)

        dpP0.X = 0
        dpP0.Y = -4
        ' Runs last, so every collar entity, seams and text included, is already on lyLCollar when
        ' that layer is separated with the (0, -4) offset.
        SeparatePieces(lyLCollar, dpP0)
    End Sub
    Friend Sub NehruCollarOpenBack()
        'DRAW BUTTON DIAMONDS ON CROSS OVER ARC.
        'Define and draws collar pattern from neck; includes overlap
        'Calculate collar pattern
        Dim dCollarLength As Double = 0.0#

        gActiveCAD.SetLayer(-1, lyLCollar)
        gActiveCAD.SetColor(-1, colLCollar)

        'Calculate collar pattern
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb

        'obtain neck style value for pattern
        'support both Standard and Drop Shoulder:
        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y
        dBJewelNeckLength = LENGTHOFARC(CbNeckPt, dpP0, gdpBNeckPt)
        Select Case udtStyle.FNeckline
            Case 3, 16, 29     'overlap
                dCollarLength = dBJewelNeckLength + gdFNeckLength / 2
            Case Else
                dCollarLength = dBJewelNeckLength + gdFNeckLength
        End Select

        dCollarHeight = udtSetting.CollarWidth
        CfNeckPt.X = dCollarLength
        CfNeckPt.Y = 0.5
        ShldNeckPt.X = dBJewelNeckLength
        ShldNeckPt.Y = 0
        P0.X = dCollarLength * 0.67
        P0.Y = 0

        ' CfStylePt is derived from CfNeckPt before that point is moved further down.
        Locate(CfNeckPt, P0, udtSetting.CollarWidth, CfStylePt)

        LinePt(CfNeckPt, CfStylePt, udtSetting.CollarWidth, -gdRAngle, CfStylePt)
        '(DRAW VERTICAL)
        GetExtensions(FExtension, BExtension)
        DrawCollarCB(dCollarHeight, "CB")
        'JEWEL LINE  STRAIGHT LINE ON RIGHT
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dBJewelNeckLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'CbJewelTOcFNECK THIS IS THE STRAIGHT LINE.
        LocatePtArc(CfNeckPt, P0, ShldNeckPt, 1, CfNeckPt)
        AddArcBP(ShldNeckPt, P0, CfNeckPt)
        'BUTTON ARC P0 PT- ARE TALKIN RADIUS CFROSSOEVER
        dpP0.X = dBJewelNeckLength
        dpP0.Y = dCollarHeight
        dpP1.X = dBJewelNeckLength + 0.25
        dpP1.Y = dCollarHeight
        ' The top does the same: CfStylePt moves 1 along the upper arc before drawing, so the CF
        ' edge joins the two moved points, not the square corner.
        LocatePtArc(CfStylePt, dpP1, dpP0, 1, CfStylePt)
        AddArcBP(dpP0, dpP1, CfStylePt)

        AddLineBP(CfNeckPt, CfStylePt)
        DrawDiamondMarking(CfNeckPt)

        dpP0.X = 0
        dpP0.Y = dCollarHeight
        dpP1.X = dBJewelNeckLength
        dpP1.Y = dCollarHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = dBJewelNeckLength
        dpP0.Y = 0
        FilledRectangleMarking(dpP0)
        dpP0.X = dBJewelNeckLength
        dpP0.Y = dCollarHeight
        ' A circle marks the shoulder position on the upper edge, in addition to the rectangle
        ' notch on the neck edge.
        FilledCircleMarking(dpP0)

        'seams
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(lyLCollar, colLCollar, True)
        End If

        dpP0.X = 1
        dpP0.Y = dCollarHeight - 0.25
        gsPieceName = udtStyleText.CollarStyle & " Collar"

        If udtStyle.BClosure = 0 Then
            giBodySideXData = 209
        End If
        DrawText(dpP0, lyLCollar)

        dpP0.X = 0
        dpP0.Y = -4
        SeparatePieces(lyLCollar, dpP0)
    End Sub
    Friend Sub TieCollarOpenBack()
        'Define and draw collar pattern from neck

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        'Calculate collar pattern
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb

        'obtain neck style value for pattern
        'support both Standard and Drop Shoulder:
        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y
        dBJewelNeckLength = LENGTHOFARC(CbNeckPt, dpP0, gdpBNeckPt)
        ' Only one half is drafted; the tie end is added past CB.
        dCollarLength = dBJewelNeckLength + gdFNeckLength

        dCollarHeight = udtSetting.CollarWidth
        ' The far end gets no extension and the "CB" label, while the x = 0 end is labelled "CF".
        ' BExtension is not set in this Sub, so DrawCollarCB's extension uses whatever the field
        ' last held.
        DrawCollarCF(dCollarHeight, dCollarLength, 0, "CB")
        DrawCollarCB(dCollarHeight, "CF")

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dCollarLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dCollarLength
        dpP0.Y = dCollarHeight
        dpP1.X = 0
        dpP1.Y = dCollarHeight
        AddLineBP(dpP0, dpP1)

        'tie short side
        dpP0.X = dBJewelNeckLength + gdFNeckLength + 20
        dpP0.Y = dCollarHeight
        dpP1.X = dBJewelNeckLength + gdFNeckLength
        dpP1.Y = dCollarHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = dBJewelNeckLength + gdFNeckLength + 19.5
        dpP0.Y = 0
        dpP1.X = dBJewelNeckLength + gdFNeckLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dBJewelNeckLength + gdFNeckLength + 19.5
        dpP0.Y = 0
        dpP1.X = dBJewelNeckLength + gdFNeckLength + 20
        dpP1.Y = dCollarHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = 0
        dpP1.X = 2
        dpP1.Y = dCollarHeight
        ' Bias grainline 2 in from the x = 0 end.
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        dpP0.X = dBJewelNeckLength
        dpP0.Y = 0
        FilledRectangleMarking(dpP0)

        'seams, if any
        If udtSetting.SeamAll > 0.0# Then
            ' Marks the seam allowance at x = 0, above the top edge and below the bottom edge,
            ' before the seams are added.
            dpP0.X = 0
            dpP0.Y = dCollarHeight
            dpP1.X = 0
            dpP1.Y = dCollarHeight + udtSetting.SeamAll
            DrawMarkings(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = -udtSetting.SeamAll
            DrawMarkings(dpP0, dpP1)

            AddSeams(lyUCollar, colUCollar, False)
        End If

        'add text
        dpP0.X = dBJewelNeckLength + 1
        dpP0.Y = dCollarHeight - 0.5
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        DrawText(dpP0, lyUCollar)
    End Sub
    Friend Sub CutOnBandCollarOpenBack()
        'DrawCollar  draw collar pattern open back closure 
        Dim DStand As Double
        Dim DBand As Double
        Dim dLength As Double

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        'Calculate collar pattern
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb

        'obtain neck style value for pattern
        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y
        dBJewelNeckLength = LENGTHOFARC(CbNeckPt, dpP0, gdpBNeckPt)

        DBand = udtSetting.CollarWidth
        ' The stand is drafted at twice the collar width and marked at mid height, so DStand / 2
        ' equals CollarWidth; a width of 1.5 gives a piece 3 tall.
        DStand = udtSetting.CollarWidth * 2
        dLength = dBJewelNeckLength + gdFNeckLength
        CfNeckPt.X = dBJewelNeckLength + gdFNeckLength
        ' The CF neck point sits at the front end, raised by half the CollarBandHeight setting.
        CfNeckPt.Y = udtSetting.CollarBandHeight / 2
        ShldNeckPt.X = dBJewelNeckLength
        ShldNeckPt.Y = 0

        GetExtensions(FExtension, BExtension)
        ' The CB line spans the full doubled height; the helper reads the BExtension field, so
        ' GetExtensions comes first.
        DrawCollarCB(DStand, "CB")
        'DrawCollarCB adds "CB" text to layer

        'JEWEL
        dpP0.X = 0
        dpP0.Y = 0
        AddLineBP(dpP0, ShldNeckPt)

        'ARC CBJewel to CfNeck
        dpP0.X = ShldNeckPt.X + 0.25
        dpP0.Y = 0
        AddArcBP(ShldNeckPt, dpP0, CfNeckPt)

        ' P0 is first found DStand / 2 along the neck arc, then LinePt overwrites it with a point
        ' turned by -gdRAngle at the same distance. The line from CfNeckPt to it is the front edge
        ' of the lower half.
        LocatePtArc(CfNeckPt, dpP0, ShldNeckPt, DStand / 2, P0)

        LinePt(CfNeckPt, P0, DStand / 2, -gdRAngle, P0)

        AddLineBP(CfNeckPt, P0)

        ' From P0 the outline steps 1 back in X at mid height, then rises to 1 above the doubled
        ' height; a width of 1.5 puts that corner at y = 4.
        dpP0.X = P0.X - 1
        dpP0.Y = DStand / 2
        AddLineBP(P0, dpP0)

        dpP0.X = P0.X - 1
        dpP0.Y = DStand / 2
        dpP1.X = P0.X - 1
        dpP1.Y = DStand + 1
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = DStand
        dpP1.X = 1
        dpP1.Y = DStand
        dpP2.X = P0.X - 1
        dpP2.Y = DStand + 1
        ' The top edge curves from the CB top at (0, DStand) to that raised corner.
        AddArcBP(dpP0, dpP1, dpP2)

        'notches
        dpP0.X = 0
        dpP0.Y = DStand / 2
        dpP1.X = P0.X - 1
        dpP1.Y = DStand / 2
        ' Mid-height marking from CB to the stepped-back front, at y = DStand / 2.
        DrawMarkings(dpP0, dpP1)

        dpP0.X = dBJewelNeckLength
        dpP0.Y = 0
        ' Circle at the shoulder position, and diamond at the CF neck point.
        FilledCircleMarking(dpP0)

        DrawDiamondMarking(CfNeckPt)

        'seams
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(lyUCollar, colUCollar, True)
        End If

        'add text
        dpP0.X = dBJewelNeckLength
        dpP0.Y = udtSetting.CollarWidth / 2
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        DrawText(dpP0, lyUCollar)

    End Sub

    ''' <summary>
    ''' The FExtension parameter hides the module field; callers pass BExtension, FExtension or 0.
    ''' Style 63 gets only the end line and its label. Other styles also close a rectangle
    ''' FExtension wide past dCollarLength: length 7 with 0.5 gives edges at x = 7 and 7.5.
    ''' </summary>
    Private Sub DrawCollarCF(dCollarHeight As Double, dCollarLength As Double, FExtension As Double, sText As String)
        If udtStyle.CollarStyle = 63 Then  'Bias Facing?
            dpP0.X = dCollarLength
            dpP0.Y = 0
            dpP1.X = dCollarLength
            dpP1.Y = dCollarHeight
            DrawCF(dpP0, dpP1)
            dpP0.X = dCollarLength - 0.125
            dpP0.Y = 0.125
            ' Label rotated 90, size 0.125, set 0.125 inside the end line.
            AddText(dpP0, sText, 90.0#, 0.125)
            Exit Sub
        End If

        dpP0.X = dCollarLength
        dpP0.Y = 0
        dpP1.X = dCollarLength
        dpP1.Y = dCollarHeight
        DrawCF(dpP0, dpP1)
        dpP0.X = dCollarLength - 0.125
        dpP0.Y = 0.125
        AddText(dpP0, sText, 90.0#, 0.125)

        dpP0.X = dCollarLength + FExtension
        dpP0.Y = 0
        dpP1.X = dCollarLength + FExtension
        dpP1.Y = dCollarHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = dCollarLength
        dpP0.Y = dCollarHeight
        dpP1.X = dCollarLength + FExtension
        dpP1.Y = dCollarHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = dCollarLength
        dpP0.Y = 0
        dpP1.X = dCollarLength + FExtension
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
    End Sub

    ''' <summary>
    ''' Same layout at x = 0, but the extension runs to -BExtension taken from the module field;
    ''' style 63 returns before any extension is drawn.
    ''' </summary>
    Private Sub DrawCollarCB(dCollarHeight As Double, sText As String)
        If udtStyle.CollarStyle = 63 Then  'Bias Facing?
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = dCollarHeight
            DrawCB(dpP0, dpP1)
            dpP0.X = 0.125
            dpP0.Y = dCollarHeight - 0.25
            AddText(dpP0, sText, -90.0#, 0.125)
            Exit Sub
        End If

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = dCollarHeight
        DrawCB(dpP0, dpP1)
        dpP0.X = 0.125
        dpP0.Y = dCollarHeight - 0.25
        AddText(dpP0, sText, -90.0#, 0.125)

        dpP0.X = -BExtension
        dpP0.Y = 0
        dpP1.X = -BExtension
        dpP1.Y = dCollarHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dCollarHeight
        dpP1.X = -BExtension
        dpP1.Y = dCollarHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -BExtension
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
    End Sub
End Module
