Imports CADEngineCameo.NET

Partial Module modCollars

#Region " [ Variables ] "

#End Region

    Friend Sub NehruCollar()
        ' Purpose: This draws a collar to fit around the style neckline.
        ' Called by: PatternMaker, Mens, Collar Style, "Neru"
        ' Calls: AddMasterPiece, DrawDiamondMarking, DrawGrainline, AddLinesBP, Locate, LinePt, Status
        ' Calls: AddComment, DrawT, AddArcBP, DrawMarkings, AddSeams
        ' gdBNeckLen in globals, value
        ' gdFNeckLen in globals, value
        ' CollarWidth in settings, value
        ' FNeckline in stylerecord
        ' FClosure in stylerecord

        Dim BFNeckLen As Double
        BFNeckLen = 0
        gActiveCAD.SetLayer(-1, lyLCollar)
        gActiveCAD.SetColor(-1, colLCollar)

        Select Case udtStyle.FNeckline
            ' Example: back 3 and front 5 give 5.5 for these surplice necklines and 8 for the
            ' others.
            Case 3, 16, 29
                ' Surplice Neckline
                BFNeckLen = gdBNeckLength + (gdFNeckLength / 2)
            Case Else
                BFNeckLen = gdBNeckLength + gdFNeckLength
        End Select

        StandWidth = udtSetting.CollarWidth

        CfNeckPt.X = BFNeckLen
        CfNeckPt.Y = 0.5

        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0

        ' P0 is the middle point of the neck curve, two thirds along. Example: BFNeckLen 8 gives
        ' 5.36.
        P0.X = BFNeckLen * 0.67
        P0.Y = 0
        ' Both steps work from CfNeckPt at (BFNeckLen, 0.5), before CfNeckPt is moved onto the arc
        ' below. LinePt takes CfStylePt as input and writes the result back into it.
        Locate(CfNeckPt, P0, udtSetting.CollarWidth, CfStylePt)
        LinePt(CfNeckPt, CfStylePt, udtSetting.CollarWidth, -gdRAngle, CfStylePt)

        DrawCollarCB(StandWidth)

        dpP0.X = 0
        dpP0.Y = 0

        dpP1.X = gdBNeckLength
        dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        ' CfNeckPt is replaced by the point LocatePtArc returns. The arc, the front line and the
        ' diamond all use this moved point.
        LocatePtArc(CfNeckPt, P0, ShldNeckPt, 1, CfNeckPt)
        AddArcBP(ShldNeckPt, P0, CfNeckPt)

        dpP0.X = gdBNeckLength
        dpP0.Y = StandWidth

        dpP1.X = gdBNeckLength + 0.25
        dpP1.Y = StandWidth

        ' The outer edge works the same way: CfStylePt is moved onto an arc that starts at the
        ' shoulder at stand height.
        LocatePtArc(CfStylePt, dpP1, dpP0, 1, CfStylePt)
        AddArcBP(dpP0, dpP1, CfStylePt)

        AddLineBP(CfNeckPt, CfStylePt)

        DrawDiamondMarking(CfNeckPt)

        dpP0.X = 0
        dpP0.Y = StandWidth

        dpP1.X = gdBNeckLength
        dpP1.Y = StandWidth

        AddLineBP(dpP0, dpP1)

        dpP0.X = gdBNeckLength
        dpP0.Y = 0
        FilledRectangleMarking(dpP0)

        dpP0.X = gdBNeckLength
        dpP0.Y = StandWidth
        FilledCircleMarking(dpP0)

        ' No seam allowance is drawn when SeamAll is zero or negative.
        If udtSetting.SeamAll > 0 Then AddSeams(lyLCollar, colLCollar, True)

        dpP0.X = 1
        dpP0.Y = StandWidth - 0.25
        gsPieceName = udtStyleText.CollarStyle & " Collar"

        ' giBodySideXData is assigned only when there is no back closure; otherwise it keeps its
        ' earlier value when DrawText runs.
        If udtStyle.BClosure = 0 Then giBodySideXData = 209

        DrawText(dpP0, lyLCollar)

        dpP0.X = 0
        dpP0.Y = -4

        ' Of the pieces here, only this one is passed to SeparatePieces, with an offset of 4
        ' below.
        SeparatePieces(lyLCollar, dpP0)

    End Sub
    ''' <summary>
    ''' Draws a collar that runs from the centre back around the neckline. The front end can carry a
    ''' closure extension and rises into a wing point.
    ''' </summary>
    Friend Sub WingCollar()
        ' Purpose: This draws an upper collar as an extension of the back neck and the style neckline.
        ' Called by: PatternMaker, Mens, Collar Style, "bUWing"
        ' Calls: AddMasterPiece, DrawDiamondMarking, DrawGrainline, Locate, LinePt, Status, AddLinesBP, AddArcBP
        ' Calls: AddComment, DrawT, AddSeams, DrawMarkings

        'FExtension in modCStyle as Double
        'FSHPoint in modCStyle
        'FSTPoint in modCStyle
        'UWPPoint in modCStyle
        'CollarUpPoint
        'CollarUTPoint
        'dStyleLineLength in styletexts, value
        'gdBNeckLen in globals, value
        'gdFNeckLen in globals, value
        'CollarWidth in settings, value
        'UClosure in stylerecord
        'CollarProjection in settings, value
        'CollarBand in stylerecord

        Dim BFNeckLen As Double

        BFNeckLen = 0

        Dim BackNeckPt As New modStructures.Point2d

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)



        Select Case udtStyle.UClosure
            Case 5
                Call GetExtensions(FExtension, BExtension)
            Case 8 ' Tuxedo
                ' Together the two tests cover every button width, so dExtension is always set in
                ' this case. A width of exactly 3/4 takes 0.5.
                If udtSetting.ButtonWidth < 3 / 4 Then
                    dExtension = 0.25
                End If

                If udtSetting.ButtonWidth >= 3 / 4 Then
                    dExtension = 0.5
                End If
                ' Example: ButtonWidth 0.5 gives 0.25 + 0.25 = 0.5; ButtonWidth 1 gives 0.5 + 0.5
                ' = 1.
                FExtension = (udtSetting.ButtonWidth / 2) + dExtension
            Case Else
                FExtension = 0
        End Select

        ' This runs after the closure Select, so a collar band always drops the front extension,
        ' whatever the closure is.
        If udtStyle.CollarBand = True Then
            FExtension = 0
        End If

        Select Case udtStyle.FNeckline
            ' Surplice styles take half the front neck and ignore FExtension. Example: back 3 and
            ' front 5 give 5.5, against 8 plus FExtension otherwise.
            Case 3, 16, 29
                ' Surplice Neckline
                BFNeckLen = gdBNeckLength + (gdFNeckLength / 2)
            Case Else
                BFNeckLen = gdBNeckLength + gdFNeckLength + FExtension
        End Select

        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0


        DrawCollarCB(udtSetting.CollarWidth)

        dpP0.X = 0
        dpP0.Y = 0

        AddLineBP(dpP0, ShldNeckPt)

        CfNeckPt.X = BFNeckLen
        CfNeckPt.Y = 0.5

        ' Outside surplice styles BFNeckLen already holds one FExtension, so this end sits two
        ' extensions past the front neck. Example: back 3, front 5 and extension 1 give BFNeckLen
        ' 9 and this X 10.
        BackNeckPt.X = BFNeckLen + FExtension
        BackNeckPt.Y = 0.5

        dpP1.X = gdBNeckLength + 0.25
        dpP1.Y = 0

        ' The end point is moved along the arc before the arc is drawn only when there is a band
        ' and dStyleLineLength is positive.
        If udtStyle.CollarBand And dStyleLineLength > 0 Then
            LocatePtArc(ShldNeckPt, dpP1, BackNeckPt, dStyleLineLength, BackNeckPt)
        End If

        AddArcBP(ShldNeckPt, dpP1, BackNeckPt)

        If FExtension > 0 Then
            LocatePtArc(ShldNeckPt, dpP1, BackNeckPt, BFNeckLen, CfNeckPt)
        End If

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth

        dpP1.X = gdBNeckLength
        dpP1.Y = udtSetting.CollarWidth

        AddLineBP(dpP0, dpP1)

        dpP1.X = BFNeckLen + FExtension - 0.375
        dpP1.Y = udtSetting.CollarWidth + 0.5

        ' P1 is placed CollarWidth + 1.25 from BackNeckPt, toward a point 0.375 in from the front
        ' end and 0.5 above the outer edge.
        Locate(BackNeckPt, dpP1, udtSetting.CollarWidth + 1.25, P1)

        AddLineBP(BackNeckPt, P1)


        dpP1.X = gdBNeckLength + 0.5
        dpP1.Y = udtSetting.CollarWidth + 0.05

        dpP2.X = gdBNeckLength
        dpP2.Y = udtSetting.CollarWidth

        AddArcBP(dpP2, dpP1, P1)

        dpP0.X = gdBNeckLength
        dpP0.Y = 0
        FilledCircleMarking(dpP0)

        If udtStyle.CollarBand = False Then
            DrawDiamondMarking(BackNeckPt)
        End If

        If udtSetting.SeamAll > 0 Then AddSeams(lyUCollar, colUCollar, True)

        dpP0.X = gdBNeckLength
        dpP0.Y = udtSetting.CollarWidth / 2

        gsPieceName = udtStyleText.CollarStyle & " Collar"

        If udtStyle.BClosure = 0 Then giBodySideXData = 209
        DrawText(dpP0, lyUCollar)
    End Sub
    Friend Sub TurtleNeckCollar()
        ' Purpose: This draws the turtleneck collar to fit around the back and front neckline.
        ' Called by: PatternMaker, Mens, Collar, "Turtleneck"
        ' Calls: DrawDiamondMarking, DrawGrainline, AddLinesBP, Locate, LinePt, Status, AddComment, DrawT
        ' Calls: AddSeams, DrawMarkings

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        dpP0.X = 0
        dpP0.Y = 0

        ' This covers the full neck circumference, both halves; for example back 3 and front 5
        ' give 16. The height is twice CollarWidth, and DrawMarkings is given the line at
        ' CollarWidth.
        dpP1.X = gdBNeckLength * 2 + gdFNeckLength * 2
        dpP1.Y = 0

        AddLineBP(dpP0, dpP1)
        ' This call follows AddLineBP directly so that the handle read is that of the neck line.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = 0

        dpP1.X = 0
        dpP1.Y = udtSetting.CollarWidth * 2

        AddLineBP(dpP0, dpP1)

        dpP0.X = gdBNeckLength * 2 + gdFNeckLength * 2
        dpP0.Y = 0

        dpP1.X = gdBNeckLength * 2 + gdFNeckLength * 2
        dpP1.Y = udtSetting.CollarWidth * 2

        AddLineBP(dpP0, dpP1)

        dpP1.X = gdBNeckLength * 2 + gdFNeckLength * 2
        dpP1.Y = udtSetting.CollarWidth * 2

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth * 2

        AddLineBP(dpP0, dpP1)

        dpP1.X = gdBNeckLength * 2 + gdFNeckLength * 2
        dpP1.Y = udtSetting.CollarWidth

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth

        DrawMarkings(dpP0, dpP1)

        dpP0.X = gdBNeckLength + gdFNeckLength
        dpP0.Y = 0

        dpP1.X = gdBNeckLength + gdFNeckLength
        dpP1.Y = udtSetting.CollarWidth * 2

        ' Diamonds mark the front neck point at back + front (8 in the example). Squares mark the
        ' back neck points on either side (3 and 13), and the ends lie at 0 and 16.
        DrawDiamondMarking(dpP0)
        DrawDiamondMarking(dpP1)

        dpP0.X = gdBNeckLength
        dpP0.Y = 0

        dpP1.X = gdBNeckLength
        dpP1.Y = udtSetting.CollarWidth * 2

        FilledRectangleMarking(dpP0)
        FilledRectangleMarking(dpP1)

        dpP0.X = gdBNeckLength + gdFNeckLength * 2
        dpP0.Y = 0

        dpP1.X = gdBNeckLength + gdFNeckLength * 2
        dpP1.Y = udtSetting.CollarWidth * 2

        FilledRectangleMarking(dpP0)
        FilledRectangleMarking(dpP1)

        dpP0.X = gdBNeckLength
        dpP0.Y = 0.5

        dpP1.X = gdBNeckLength
        dpP1.Y = udtSetting.CollarWidth * 2 - 0.5

        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        dpP0.X = gdBNeckLength + 3
        dpP0.Y = udtSetting.CollarWidth - 1

        gsPieceName = udtStyleText.CollarStyle & " Collar"

        DrawText(dpP0, lyUCollar)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUCollar, colUCollar, False)

    End Sub
    Friend Sub MockTurtleNeckCollar()
        ' Purpose: This draws a collar for a short vest that fits around the back and front neckline.
        ' Called by: PatternMaker, Mens, Collar Style, "Mock Turtleneck"
        ' Calls: DrawDiamondMarking, DrawGrainline, AddLinesBP, Locate, LinePt, Status, AddComment, DrawT
        ' Calls: AddSeams

        'FExtension in modCStyle as Double
        'gdBNeckLen in globals, value
        'gdFNeckLen in globals, value
        'CollarWidth in settings, value
        ' FNeckline in stylerecord
        ' FClosure in stylerecord
        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        dpP0.X = 0
        dpP0.Y = 0

        dpP1.X = gdBNeckLength * 2 + gdFNeckLength * 2
        dpP1.Y = 0

        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = 0

        ' The sides slope in 0.375 at the middle line and back out again, so that line is 0.75
        ' shorter than the edges. Example: 16 becomes 0.375 to 15.625.
        dpP1.X = 0.375
        dpP1.Y = udtSetting.CollarWidth

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.375
        dpP0.Y = udtSetting.CollarWidth

        dpP1.X = 0
        dpP1.Y = udtSetting.CollarWidth * 2

        AddLineBP(dpP0, dpP1)

        dpP0.X = gdBNeckLength * 2 + gdFNeckLength * 2
        dpP0.Y = 0

        dpP1.X = gdBNeckLength * 2 + gdFNeckLength * 2 - 0.375
        dpP1.Y = udtSetting.CollarWidth

        AddLineBP(dpP0, dpP1)

        dpP0.X = gdBNeckLength * 2 + gdFNeckLength * 2 - 0.375
        dpP0.Y = udtSetting.CollarWidth

        dpP1.X = gdBNeckLength * 2 + gdFNeckLength * 2
        dpP1.Y = udtSetting.CollarWidth * 2

        AddLineBP(dpP0, dpP1)

        dpP1.X = gdBNeckLength * 2 + gdFNeckLength * 2
        dpP1.Y = udtSetting.CollarWidth * 2

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth * 2

        AddLineBP(dpP0, dpP1)

        dpP1.X = gdBNeckLength * 2 + gdFNeckLength * 2 - 0.375
        dpP1.Y = udtSetting.CollarWidth

        dpP0.X = 0.375
        dpP0.Y = udtSetting.CollarWidth

        DrawMarkings(dpP0, dpP1)

        dpP0.X = gdBNeckLength + gdFNeckLength
        dpP0.Y = 0

        dpP1.X = gdBNeckLength + gdFNeckLength
        dpP1.Y = udtSetting.CollarWidth * 2

        DrawDiamondMarking(dpP0)
        DrawDiamondMarking(dpP1)

        dpP0.X = gdBNeckLength
        dpP0.Y = 0

        dpP1.X = gdBNeckLength
        dpP1.Y = udtSetting.CollarWidth * 2

        FilledRectangleMarking(dpP0)
        FilledRectangleMarking(dpP1)

        dpP0.X = gdBNeckLength + gdFNeckLength * 2
        dpP0.Y = 0

        dpP1.X = gdBNeckLength + gdFNeckLength * 2
        dpP1.Y = udtSetting.CollarWidth * 2

        FilledRectangleMarking(dpP0)
        FilledRectangleMarking(dpP1)

        dpP0.X = gdBNeckLength
        dpP0.Y = 0.5

        dpP1.X = gdBNeckLength
        dpP1.Y = udtSetting.CollarWidth * 2 - 0.5

        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        dpP0.X = gdBNeckLength + 3
        dpP0.Y = udtSetting.CollarWidth - 1

        gsPieceName = udtStyleText.CollarStyle & " Collar"

        DrawText(dpP0, lyUCollar)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, False)
        End If

    End Sub
    Friend Sub KnitBand()
        ' Purpose: This draws a double knit band to fit around the back and style neckline.
        ' Called by: patternMaker, Mens, Collar Style, "Knit Band"
        ' Calls: DrawDiamondMarking, DrawGrainline, AddLinesBP, Locate, LinePt, Status, AddComment, DrawT, AddSeams

        'FExtension in modCStyle as Double
        'gdBNeckLen in globals, value
        'gdFNeckLen in globals, value
        'CollarWidth in settings, value
        ' FNeckline in stylerecord
        ' FClosure in stylerecord

        Dim BFNeckLen As Double
        BFNeckLen = 0

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)
        ' Only half the band is drawn, from x 0 to back + front neck, with no front extension.
        BFNeckLen = gdBNeckLength + gdFNeckLength


        dpP0.X = 0
        dpP0.Y = 0

        dpP1.X = BFNeckLen
        dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP1.X = BFNeckLen
        dpP1.Y = udtSetting.CollarWidth * 2

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth * 2

        AddLineBP(dpP0, dpP1)

        dpP0.X = BFNeckLen
        dpP0.Y = 0

        dpP1.X = BFNeckLen
        dpP1.Y = udtSetting.CollarWidth * 2

        AddLineBP(dpP0, dpP1)


        ' With no back closure, the x 0 edge becomes a CB line flagged through SetMirrorLineXData;
        ' otherwise it is a plain edge.
        If udtStyle.BClosure = 0 Then
            If udtSetting.SeamAll > 0 Then
                dpP0.X = 0
                dpP0.Y = -udtSetting.SeamAll

                dpP1.X = 0
                ' The CB line reaches SeamAll past both edges. Example: CollarWidth 1.5 and
                ' SeamAll 0.375 run it from -0.375 to 3.375.
                dpP1.Y = udtSetting.CollarWidth * 2 + udtSetting.SeamAll

                DrawCB(dpP0, dpP1)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
            Else
                dpP0.X = 0
                dpP0.Y = 0

                dpP1.X = 0
                dpP1.Y = udtSetting.CollarWidth * 2

                DrawCB(dpP0, dpP1)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
            End If
        Else
            dpP0.X = 0
            dpP0.Y = 0

            dpP1.X = 0
            dpP1.Y = udtSetting.CollarWidth * 2

            AddLineBP(dpP0, dpP1)

        End If

        dpP0.X = BFNeckLen
        dpP0.Y = 0

        dpP1.X = BFNeckLen
        dpP1.Y = udtSetting.CollarWidth * 2

        DrawDiamondMarking(dpP0)
        DrawDiamondMarking(dpP1)

        dpP0.X = 0
        dpP0.Y = 0

        dpP1.X = 0
        dpP1.Y = udtSetting.CollarWidth * 2

        FilledCircleMarking(dpP0)
        FilledCircleMarking(dpP1)

        dpP0.X = gdBNeckLength
        dpP0.Y = 0

        dpP1.X = gdBNeckLength
        dpP1.Y = udtSetting.CollarWidth * 2

        FilledRectangleMarking(dpP0)
        FilledRectangleMarking(dpP1)

        dpP1.X = BFNeckLen
        dpP1.Y = udtSetting.CollarWidth

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth

        DrawGrainline(dpP0, dpP1)

        dpP0.X = gdBNeckLength
        dpP0.Y = 0.5

        dpP1.X = gdBNeckLength
        dpP1.Y = udtSetting.CollarWidth * 2 - 0.5

        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        dpP0.X = gdBNeckLength + 1
        dpP0.Y = udtSetting.CollarWidth

        gsPieceName = udtStyleText.CollarStyle & " Collar"

        DrawText(dpP0, lyUCollar)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, False)
        End If

    End Sub
    Friend Sub SportCollar()
        ' Purpose: This draws a double knit collar that wraps around the back and style neckline.
        ' Called by: PatternMaker, Mens, Collar Style, "Double Knit"
        ' Calls: DrawDiamondMarking, DrawGrainline, AddLinesBP, Locate, LinePt, Status, AddComment, DrawT, AddSeams

        'FExtension in modCStyle
        'gdBNeckLen in globals, value
        'gdFNeckLen in globals, value
        'CollarWidth in settings, value
        'udtStyle.UClosure in stylerecord
        'FClosure in stylerecord

        Dim BFNeckLen As Double
        BFNeckLen = 0

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        Call GetExtensions(FExtension, BExtension)

        BFNeckLen = gdBNeckLength + gdFNeckLength

        dpP0.X = 0
        dpP0.Y = 0

        dpP1.X = BFNeckLen
        dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP1.X = BFNeckLen
        dpP1.Y = udtSetting.CollarWidth * 2

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth * 2

        AddLineBP(dpP0, dpP1)

        Select Case udtStyle.UClosure
            ' These closures extend the band FExtension past BFNeckLen, with diamonds at
            ' BFNeckLen. Other closures end at BFNeckLen and never use FExtension.
            Case 3, 4, 5, 8
                dpP0.X = BFNeckLen
                dpP0.Y = udtSetting.CollarWidth * 2

                dpP1.X = BFNeckLen + FExtension
                dpP1.Y = udtSetting.CollarWidth * 2

                AddLineBP(dpP0, dpP1)

                dpP0.X = BFNeckLen
                dpP0.Y = 0

                dpP1.X = BFNeckLen + FExtension
                dpP1.Y = 0

                AddLineBP(dpP0, dpP1)

                dpP0.X = BFNeckLen + FExtension
                dpP0.Y = 0

                dpP1.X = BFNeckLen + FExtension
                dpP1.Y = udtSetting.CollarWidth * 2

                AddLineBP(dpP0, dpP1)


                dpP0.X = BFNeckLen
                dpP0.Y = 0

                dpP1.X = BFNeckLen
                dpP1.Y = udtSetting.CollarWidth * 2

                DrawDiamondMarking(dpP0)
                DrawDiamondMarking(dpP1)
            Case Else

                dpP0.X = BFNeckLen
                dpP0.Y = 0

                dpP1.X = BFNeckLen
                dpP1.Y = udtSetting.CollarWidth * 2

                AddLineBP(dpP0, dpP1)
        End Select

        If udtStyle.UClosure = 0 Then
            If udtSetting.SeamAll > 0 Then
                dpP0.X = 0
                dpP0.Y = -udtSetting.SeamAll

                dpP1.X = 0
                dpP1.Y = udtSetting.CollarWidth * 2 + udtSetting.SeamAll

                DrawCB(dpP0, dpP1)

                'marking of the seam does not need to mirror, this sets the seam's MirrorLine Xdata to prevent it from mirroring.
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)

            Else
                dpP0.X = 0
                dpP0.Y = 0

                dpP1.X = 0
                dpP1.Y = udtSetting.CollarWidth * 2

                DrawCB(dpP0, dpP1)

                'marking of the cb does not need to mirror, this sets the cb's MirrorLine Xdata to prevent it from mirroring.
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)


            End If
        Else
            dpP0.X = 0
            dpP0.Y = 0

            dpP1.X = 0
            dpP1.Y = udtSetting.CollarWidth * 2

            AddLineBP(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = 0

            dpP1.X = 0
            dpP1.Y = udtSetting.CollarWidth * 2

            FilledCircleMarking(dpP0)
            FilledCircleMarking(dpP1)
        End If

        dpP0.X = gdBNeckLength
        dpP0.Y = 0

        dpP1.X = gdBNeckLength
        dpP1.Y = udtSetting.CollarWidth * 2

        FilledRectangleMarking(dpP0)
        FilledRectangleMarking(dpP1)

        ' The grainline stops at BFNeckLen, not at the end of the extension.
        dpP1.X = BFNeckLen
        dpP1.Y = udtSetting.CollarWidth

        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth

        DrawGrainline(dpP0, dpP1)

        dpP0.X = gdBNeckLength
        dpP0.Y = 0.5

        dpP1.X = gdBNeckLength
        dpP1.Y = udtSetting.CollarWidth * 2 - 0.5

        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        dpP0.X = gdBNeckLength + 1
        dpP0.Y = udtSetting.CollarWidth

        gsPieceName = udtStyleText.CollarStyle & " Collar"

        ' Here giBodySideXData depends on UClosure, whereas NehruCollar and WingCollar test
        ' BClosure.
        If udtStyle.UClosure = 0 Then giBodySideXData = 209
        DrawText(dpP0, lyUCollar)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, False)
        End If
    End Sub

    ''' <summary>
    ''' Draws one half of a fitted hood. A shoulder-neck dart is sized from the band width left over
    ''' beyond the front neck point.
    ''' </summary>
    Friend Sub DartedHood()

        ' Purpose: This draws the Uwing as a knit hood.
        ' Called by: Patternmaker, Boy's, Collar Style, "Knitted Hood"
        ' Calls: AddMasterPiece, DrawDartLeg, AddArc, DrawCF, DrawDiamondMarking
        ' Calls: DrawText, DrawT, AddSeams

        'CollarBandWidth in settings, value
        'CollarBandHeight in settings, value

        Dim dDartLen As Double
        Dim HPoint As New modStructures.Point2d
        Dim CF1Pt As New modStructures.Point2d
        Dim CF2Pt As New modStructures.Point2d
        Dim FPoint As New modStructures.Point2d
        Dim TPoint As New modStructures.Point2d
        Dim LegPt As New modStructures.Point2d

        dDartLen = 0

        gActiveCAD.SetLayer(-1, lyUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        ' construct dart base at ShldNeck

        dpP0.X = gdBNeckLength
        ' FPoint is still a new, unset point here, so this arc base lies on y = 0. FPoint is
        ' placed only after HPoint is known.
        dpP0.Y = FPoint.Y

        dpP1.X = gdBNeckLength + 0.25
        dpP1.Y = FPoint.Y

        dpP2.X = gdFNeckLength + gdBNeckLength
        dpP2.Y = -1.25

        ' HPoint is found on the arc from the shoulder neck toward (front + back neck, -1.25),
        ' with gdFNeckLength as the measure. The band, centre front and dart length below are all
        ' placed from it.
        LocatePtArc(dpP0, dpP1, dpP2, gdFNeckLength, HPoint)

        ' The dart takes up whatever band width lies beyond HPoint.X. Example: CollarBandWidth 12
        ' and HPoint.X 8 give 4. At zero both dart legs start from the same point, and a negative
        ' value moves FPoint right of the origin.
        dDartLen = udtSetting.CollarBandWidth - HPoint.X

        FPoint.X = -dDartLen
        FPoint.Y = 0

        CF1Pt.X = HPoint.X
        CF1Pt.Y = HPoint.Y + udtSetting.CollarBandHeight

        TPoint.X = gdBNeckLength
        TPoint.Y = FPoint.Y

        ' This equals gdBNeckLength - dDartLen, so the opening ends one dart width inside the
        ' shoulder mark.
        LegPt.X = -(dDartLen - gdBNeckLength)
        LegPt.Y = FPoint.Y

        FilledRectangleMarking(TPoint)
        FilledRectangleMarking(LegPt)

        ' One line runs along the whole neck edge from FPoint to the shoulder, straight across the
        ' dart opening.
        AddLineBP(FPoint, TPoint)

        ' The apex sits above the midpoint of LegPt and TPoint, and the dart opening is always
        ' dDartLen wide. Example: gdBNeckLength 3 and dDartLen 4 give LegPt.X -1, TPoint.X 3 and
        ' an apex at (1, 6), 2 higher than the opening is wide.
        CF2Pt.X = LegPt.X + dDartLen / 2
        CF2Pt.Y = FPoint.Y + (dDartLen + 2)

        DrawDartLeg(LegPt, CF2Pt)
        DrawDartLeg(TPoint, CF2Pt)

        ' draw dart centerfront
        dpP0.X = gdBNeckLength
        dpP0.Y = TPoint.Y

        dpP1.X = gdBNeckLength + 0.25
        dpP1.Y = TPoint.Y

        AddArcBP(dpP0, dpP1, HPoint)
        DrawCF(HPoint, CF1Pt)

        DrawDiamondMarking(HPoint)
        dpP0.X = HPoint.X - 0.5
        dpP0.Y = HPoint.Y + 2
        CircleMarking(dpP0)

        dpP0.X = HPoint.X
        dpP0.Y = CF1Pt.Y
        dpP1.X = HPoint.X * 0.5
        dpP1.Y = CF1Pt.Y

        AddLineBP(dpP0, dpP1)

        ' The top edge runs straight back to half of HPoint.X and then curves down to the back
        ' edge at half the hood height.
        dpP0.X = HPoint.X * 0.5
        dpP0.Y = CF1Pt.Y
        dpP1.X = (HPoint.X * 0.5) - 0.25
        dpP1.Y = CF1Pt.Y
        dpP2.X = -dDartLen
        dpP2.Y = CF1Pt.Y / 2

        AddArcBP(dpP0, dpP1, dpP2)

        dpP1.X = -dDartLen
        dpP1.Y = CF1Pt.Y / 2
        AddLineBP(FPoint, dpP1)

        dpP0.X = HPoint.X
        dpP0.Y = CF1Pt.Y
        dpP1.X = HPoint.X + 1
        dpP1.Y = CF1Pt.Y
        AddLineBP(dpP0, dpP1)

        ' These lines add a strip 1 wide past the centre front, from HPoint up to the top edge, to
        ' close the outline.
        dpP0.X = HPoint.X + 1
        dpP0.Y = CF1Pt.Y
        dpP1.X = HPoint.X + 1
        dpP1.Y = HPoint.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = HPoint.X + 1
        dpP0.Y = HPoint.Y
        AddLineBP(dpP0, HPoint)

        dpP0.X = 4
        dpP0.Y = CF1Pt.Y / 2

        gsPieceName = "Fitted Hood"

        DrawText(dpP0, lyUCollar)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCollar, colUCollar, True)
        End If

    End Sub

End Module
