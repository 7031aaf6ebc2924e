Partial Module modCollars
    '*************************************************************************************
    'This module is for all the Collar drawings.
    '*************************************************************************************
    '*************************************************************************************
#Region "#1 No Closure Band Collar"
    Friend Sub BandCollarForNoClosure()
        'This is the layer on which collar will be drawn.
        gActiveCAD.SetLayer(-1, lyLCollar)
        'This is the color that collar will be drawn in.
        gActiveCAD.SetColor(-1, colLCollar)
        StandWidth = udtSetting.CollarBandWidth
        'Defining all the points.
        CfNeckPt.X = gdBNeckLength + gdFNeckLength
        CfNeckPt.Y = 0
        CbNeckPt.X = 0
        CbNeckPt.Y = 0
        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0
        CfStylePt.X = CfNeckPt.X
        CfStylePt.Y = StandWidth
        CbStylePt.X = 0
        CbStylePt.Y = StandWidth
        'This subroutine draws the Collar at either CB or CF Closure, which ever is ON.
        DrawCollarCB(StandWidth)
        'Connecting the Neckline points with a line.
        AddLineBP(CbNeckPt, CfNeckPt)
        ' The CF line runs one seam allowance past the neckline and past the style line.
        dpP0.X = CfNeckPt.X
        dpP0.Y = CfNeckPt.Y - udtSetting.SeamAll
        dpP1.X = CfStylePt.X
        dpP1.Y = CfStylePt.Y + udtSetting.SeamAll
        DrawCF(dpP0, dpP1)
        dpP0.X = CfNeckPt.X - 0.125
        dpP0.Y = 0.125
        DrawPlaceOnFoldText(dpP0, gdRAngle)
        'Closing the style line.
        AddLineBP(CbStylePt, CfStylePt)
        FilledRectangleMarking(ShldNeckPt)
        ' Seams are added only after the whole outline is drawn. The layer and colour must match
        ' the SetLayer and SetColor calls above.
        If udtSetting.SeamAll > 0 Then AddSeams(lyLCollar, colLCollar, True)
        dpP0.X = 1 : dpP0.Y = StandWidth - 0.25
        gsPieceName = "Band Collar"
        DrawText(dpP0, lyLCollar)
        ' Separation is the last step, after the label is placed on layer 117.
        dpP0.X = 0 : dpP0.Y = -4
        SeparatePieces(lyLCollar, dpP0)
    End Sub
#End Region
    '#5 CB ClosurePanel for Collar 
#Region "Draw CB Closure Panel"
    ''' <summary>
    ''' Closure extension past CB is half the button width plus 0.25 below a 0.750 button, or plus
    ''' 0.5 from 0.750 up. Example: button 1.0 gives 0.5 + 0.5 = 1.0; button 0.5 gives 0.25 + 0.25 =
    ''' 0.5.
    ''' </summary>
    Private Sub DrawCollarCB(ByVal dCollarWidth As Double)
        If udtSetting.ButtonWidth < 0.750 Then dExtension = 0.25
        If udtSetting.ButtonWidth >= 0.750 Then dExtension = 0.5
        Select Case udtStyle.BClosure
            Case 1, 5
                BExtension = 0
            Case 2, 3, 4
                BExtension = (udtSetting.ButtonWidth / 2) + dExtension
        End Select
        'The below subroutine will draw the seam extension if ON
        If udtStyle.CollarStyle = 36 AndAlso udtSetting.MitredCorners = True Then
            Select Case udtStyle.BClosure
                Case 1, 2, 5
                    'Seam and Extensions for CB OFF or CB On.
                    dpP0.X = 0 : dpP0.Y = -dCollarWidth
                    dpP1.X = 0 : dpP1.Y = dCollarWidth
                    AddLineBP(dpP0, dpP1)
                    ' Last must come straight after AddLineBP so the handle tagged below belongs
                    ' to this CB line.
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 3)
                    dpP0.X = 0.125 : dpP0.Y = dCollarWidth - 0.25
                    DrawCBText(dpP0)
                Case 3, 4
                    'Closure LBand and Extensions for CB OFF and CB On
                    dpP0.X = 0 : dpP0.Y = -dCollarWidth
                    dpP1.X = 0 : dpP1.Y = dCollarWidth
                    DrawCB(dpP0, dpP1)
                    dpP0.X = 0.125 : dpP0.Y = dCollarWidth - 0.25
                    DrawCBText(dpP0)
                    ' The extension edge sits BExtension left of CB, and the two short lines below
                    ' close it at the top and bottom edges.
                    dpP0.X = -BExtension : dpP0.Y = -dCollarWidth
                    dpP1.X = -BExtension : dpP1.Y = dCollarWidth
                    AddLineBP(dpP0, dpP1)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 3)

                    dpP0.X = 0 : dpP0.Y = dCollarWidth
                    dpP1.X = -BExtension : dpP1.Y = dCollarWidth
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = 0 : dpP0.Y = -dCollarWidth
                    dpP1.X = -BExtension : dpP1.Y = -dCollarWidth
                    AddLineBP(dpP0, dpP1)
                Case Else
                    'Centre Back of pattern
                    dpP0.X = 0 : dpP0.Y = -(dCollarWidth + udtSetting.SeamAll)
                    dpP1.X = 0 : dpP1.Y = dCollarWidth + udtSetting.SeamAll
                    DrawCB(dpP0, dpP1)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    ' The CB line is tagged as the mirror line for the folded piece.
                    SetMirrorLineXData(glEHandle0)
                    dpP0.X = 0.125 : dpP0.Y = dCollarWidth - 1.0
                    DrawPlaceOnFoldText(dpP0, gdRAngle)
            End Select
        Else 'Collar Style 2
            Select Case udtStyle.BClosure
                Case 1, 2, 5
                    dpP0.X = 0 : dpP0.Y = 0
                    dpP1.X = 0 : dpP1.Y = dCollarWidth
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = 0.125 : dpP0.Y = dCollarWidth - 0.25
                    DrawCBText(dpP0)
                Case 3, 4
                    dpP0.X = 0 : dpP0.Y = 0
                    dpP1.X = 0 : dpP1.Y = dCollarWidth
                    DrawCB(dpP0, dpP1)
                    dpP0.X = 0.125 : dpP0.Y = dCollarWidth - 0.25
                    DrawCBText(dpP0)
                    dpP0.X = -BExtension : dpP0.Y = 0
                    dpP1.X = -BExtension : dpP1.Y = dCollarWidth
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = 0 : dpP0.Y = dCollarWidth
                    dpP1.X = -BExtension : dpP1.Y = dCollarWidth
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = 0 : dpP0.Y = 0
                    dpP1.X = -BExtension : dpP1.Y = 0
                    AddLineBP(dpP0, dpP1)
                Case Else
                    'Centre Back of pattern
                    dpP0.X = 0 : dpP0.Y = -udtSetting.SeamAll
                    dpP1.X = 0 : dpP1.Y = dCollarWidth + udtSetting.SeamAll
                    DrawCB(dpP0, dpP1)
                    dpP0.X = 0.125 : dpP0.Y = dCollarWidth - 1.0
                    DrawPlaceOnFoldText(dpP0, gdRAngle)
            End Select
        End If
    End Sub
#End Region
#Region "#2 Vee with Notched Collar"
    Friend Sub VeeNotchedCollar()
        Dim CB, CF, AF As Double
        'This is the layer on which collar will be drawn.
        gActiveCAD.SetLayer(-1, lyUCollar)
        'This is the color that collar will be drawn in.
        gActiveCAD.SetColor(-1, colUCollar)
        GetExtensions(FExtension, BExtension)
        CF = udtSetting.CollarWidth
        ' The CB edge is twice the collar width. Example: collar width 2 gives a CB edge 4 long.
        CB = (udtSetting.CollarWidth * 2)
        AF = gdBNeckLength + gdFNeckLength
        'Defining all the points.
        CfNeckPt.X = gdBNeckLength + (gdFNeckLength / 2)
        CfNeckPt.Y = udtSetting.CollarBandHeight / 2
        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0
        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 0 : dpP1.Y = CB
        AddLineBP(dpP0, dpP1)
        'Draw an Arc First for Around Front Neckline
        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 1 : dpP1.Y = -0.25
        dAngle = DEG2RAD(35)
        ' CfNeckPt is both the input and the output here, so its value set above feeds this step.
        ' The neckline swings 35 degrees below the X axis, against 25 in the clover collar.
        LinePt(dpP0, CfNeckPt, AF, -dAngle, CfNeckPt)
        LocatePtArc(dpP0, dpP1, CfNeckPt, AF, CfNeckPt)
        AddArcBP(dpP0, dpP1, CfNeckPt)
        'Take a mark for Square
        LocatePtArc(dpP0, dpP1, CfNeckPt, gdBNeckLength, dpP0)
        FilledCircleMarking(dpP0)
        P0.X = CfNeckPt.X + 0.5
        P0.Y = 0
        P1.X = gdBNeckLength
        P1.Y = 0
        ' P2 is the midpoint. Example: CfNeckPt.X of 5 and back neck 3 give P0.X 5.5 and P2.X 4.25
        ' on Y = 0.
        LocateMid(P0, P1, P2) 'This point will be the T C of your Collar Band for Straight shoulder
        P4.X = CfNeckPt.X + 1
        P4.Y = CfNeckPt.Y / 2
        AddLineBP(CfNeckPt, P4)
        dpP0.X = 0 : dpP0.Y = CB
        dpP1.X = 1 : dpP1.Y = CB
        AddLineBP(dpP0, dpP1)
        ' This P3 only feeds LinePt. LinePt then replaces it with a point 2 from P2 at -45
        ' degrees.
        P3.X = P2.X : P3.Y = P2.Y + udtSetting.NotchWidth
        LinePt(P2, P3, 2, DEG2RAD(-45), P3)
        AddLineBP(P2, P3)
        dpP0.X = 1 : dpP0.Y = CB : dpP1.X = 1.25 : dpP1.Y = CB
        AddArcBP(dpP0, dpP1, P3)
        dpP1.X = P2.X + 0.25
        dpP1.Y = P2.Y
        AddArcBP(P2, dpP1, P4)
        dpP0.X = 0 : dpP0.Y = 0
        DrawMarkings(dpP0, P2)
        DrawDiamondMarking(CfNeckPt)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUCollar, colUCollar, True)
        dpP0.X = gdBNeckLength - 1
        dpP0.Y = udtSetting.CollarWidth / 2
        gsPieceName = udtStyleText.CollarStyle + " Collar"
        DrawText(dpP0, lyUCollar)
    End Sub
#End Region
#Region "#3 Vee Star Collar"
    Friend Sub VeeStarCollar()
        Dim CB, CF, AF, dStandWidth As Double
        'This is the layer on which collar will be drawn.
        gActiveCAD.SetLayer(-1, lyUCollar)
        'This is the color that collar will be drawn in.
        gActiveCAD.SetColor(-1, colUCollar)
        GetExtensions(FExtension, BExtension)
        ' The stand is the collar width plus the band height. Example: 2 + 1 = 3.
        dStandWidth = udtSetting.CollarWidth + udtSetting.CollarBandHeight
        AF = gdBNeckLength + gdFNeckLength
        'Defining all the points.
        CfNeckPt.X = gdBNeckLength * 2
        CfNeckPt.Y = udtSetting.CollarBandHeight / 2
        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = -0.25
        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 0 : dpP1.Y = dStandWidth
        AddLineBP(dpP0, dpP1)
        'Draw an Arc First for Around Front Neckline
        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 1 : dpP1.Y = 0
        AddArcBP(dpP0, dpP1, ShldNeckPt)
        'Take a mark for Square
        LocatePtArc(ShldNeckPt, dpP1, dpP0, -3, P0)
        LocatePtArc(ShldNeckPt, dpP1, dpP0, -0.25, dpP1)
        AddArcBP(ShldNeckPt, dpP1, P0)
        LocatePtArc(P0, dpP1, ShldNeckPt, -gdFNeckLength, CfNeckPt)
        AddLineBP(P0, CfNeckPt)
        Locate(CfNeckPt, P0, udtSetting.CollarWidth, P1)
        ' P1 is set square to the neckline at CF, one collar width long.
        LinePt(CfNeckPt, P1, udtSetting.CollarWidth, -gdRAngle, P1)
        AddLineBP(CfNeckPt, P1)
        'Draw the Star Point
        dpP1.X = CfNeckPt.X - 3 : dpP1.Y = udtSetting.CollarBandHeight
        AddLineBP(dpP1, P1)
        dpP1.X = 0 : dpP1.Y = dStandWidth
        ' The star tip starts 3 in from CfNeckPt and moves out by CollarPoint along the top edge.
        CfStylePt.X = CfNeckPt.X - 3 + udtSetting.CollarPoint
        CfStylePt.Y = dStandWidth
        AddLineBP(dpP1, CfStylePt)
        ' dpP1 was overwritten above, so the star's inner corner is set again before the closing
        ' line.
        dpP1.X = CfNeckPt.X - 3 : dpP1.Y = udtSetting.CollarBandHeight
        AddLineBP(CfStylePt, dpP1)
        dpP0.X = 0 : dpP0.Y = udtSetting.CollarBandHeight
        dpP1.X = CfNeckPt.X - 3 : dpP1.Y = udtSetting.CollarBandHeight
        DrawMarkings(dpP0, dpP1)
        FilledCircleMarking(ShldNeckPt)
        DrawDiamondMarking(CfNeckPt)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUCollar, colUCollar, True)
        dpP0.X = gdBNeckLength
        dpP0.Y = udtSetting.CollarWidth / 2
        gsPieceName = udtStyleText.CollarStyle + " Collar"
        DrawText(dpP0, lyUCollar)
    End Sub
#End Region
#Region "#4 Vee Wing Collar"
    Friend Sub VeeWingCollar()
        Dim CB, CF, AF As Double
        'This is the layer on which collar will be drawn.
        gActiveCAD.SetLayer(-1, lyUCollar)
        'This is the color that collar will be drawn in.
        gActiveCAD.SetColor(-1, colUCollar)
        GetExtensions(FExtension, BExtension)
        CB = udtSetting.CollarWidth
        AF = gdBNeckLength + gdFNeckLength
        'Defining all the points.
        CfNeckPt.X = gdBNeckLength + gdFNeckLength
        CfNeckPt.Y = 0
        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0
        ' The wing tip sits 2 in from CF and rises CollarPoint above the CB height. Example: width
        ' 2 and point 0.5 give Y = 2.5.
        CfStylePt.X = CfNeckPt.X - 2
        CfStylePt.Y = CB + udtSetting.CollarPoint
        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 0 : dpP1.Y = CB
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = 0
        AddLineBP(dpP0, CfNeckPt)
        dpP0.X = 0 : dpP0.Y = CB
        dpP1.X = 0.25 : dpP1.Y = CB
        AddArcBP(dpP0, dpP1, CfStylePt)
        dpP0.X = CfNeckPt.X - 1 : dpP0.Y = CB / 2
        AddArcBP(CfStylePt, dpP0, CfNeckPt)
        dpP0.X = gdBNeckLength : dpP0.Y = 0
        FilledCircleMarking(dpP0)
        DrawDiamondMarking(CfNeckPt)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUCollar, colUCollar, True)
        dpP0.X = gdBNeckLength : dpP0.Y = udtSetting.CollarWidth / 2
        gsPieceName = udtStyleText.CollarStyle + " Collar"
        DrawText(dpP0, lyUCollar)
    End Sub
#End Region
#Region "#5 Vee Clover Collar"
    Friend Sub VeeCloverCollar()
        Dim CB, CF, AF As Double
        'This is the layer on which collar will be drawn.
        gActiveCAD.SetLayer(-1, lyUCollar)
        'This is the color that collar will be drawn in.
        gActiveCAD.SetColor(-1, colUCollar)
        GetExtensions(FExtension, BExtension)
        CF = udtSetting.CollarWidth
        CB = udtSetting.CollarWidth
        AF = gdBNeckLength + gdFNeckLength
        'Defining all the points.
        CfNeckPt.X = gdBNeckLength + gdFNeckLength
        CfNeckPt.Y = udtSetting.CollarBandHeight / 2
        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0
        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 0 : dpP1.Y = CB
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 1 : dpP1.Y = 0
        dAngle = DEG2RAD(25)
        LinePt(dpP0, CfNeckPt, AF, -dAngle, CfNeckPt)
        LocatePtArc(dpP0, dpP1, CfNeckPt, AF, CfNeckPt)
        AddArcBP(dpP0, dpP1, CfNeckPt)
        LocatePtArc(dpP0, dpP1, CfNeckPt, gdBNeckLength, dpP0)
        FilledCircleMarking(dpP0)
        dpP0.X = 0 : dpP0.Y = CB
        P1.X = gdBNeckLength : P1.Y = CB
        AddLineBP(dpP0, P1)
        P0.X = CfNeckPt.X - 0.5 : P0.Y = 0
        AddLineBP(CfNeckPt, P0)
        ' P2 halves the style line between the top edge end P1 and the front point P0. The two
        ' arcs through P2 form the clover curve.
        LocateMid(P0, P1, P2)
        dpP1.X = P1.X + 0.25 : dpP1.Y = P1.Y
        AddArcBP(P1, dpP1, P2)
        dpP1.X = P0.X - 0.1 : dpP1.Y = P0.Y + 0.25
        AddArcBP(P2, dpP1, P0)
        dpP0.X = 0 : dpP0.Y = CB / 2
        DrawMarkings(dpP0, P2)
        DrawDiamondMarking(CfNeckPt)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUCollar, colUCollar, True)
        dpP0.X = gdBNeckLength - 1
        dpP0.Y = udtSetting.CollarWidth / 2
        gsPieceName = udtStyleText.CollarStyle + " Collar"
        DrawText(dpP0, lyUCollar)
    End Sub
#End Region
#Region "#6 Cut On Band Collar"
    Friend Sub CutOnBandCollar()
        Dim CB, CF, AF As Double
        'This is the layer on which collar will be drawn.
        gActiveCAD.SetLayer(-1, lyUCollar)
        'This is the color that collar will be drawn in.
        gActiveCAD.SetColor(-1, colUCollar)
        CF = udtSetting.CollarWidth
        ' CB is twice the collar width, so DrawCollarCB draws the closure lines over the full
        ' doubled height.
        CB = (udtSetting.CollarWidth * 2)
        AF = gdBNeckLength + gdFNeckLength
        'Defining all the points.
        CfNeckPt.X = gdBNeckLength + gdFNeckLength
        CfNeckPt.Y = udtSetting.CollarBandHeight / 2
        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0
        'This subroutine draws the Collar at either CB or CF Closure, which ever is ON.
        DrawCollarCB(CB)
        'Connecting the back neckline from CB to the Shoulder point.
        dpP0.X = 0 : dpP0.Y = 0
        AddLineBP(dpP0, ShldNeckPt)
        dpP0.X = ShldNeckPt.X + 0.25 : dpP0.Y = 0
        AddArcBP(ShldNeckPt, dpP0, CfNeckPt)
        LocatePtArc(CfNeckPt, dpP0, ShldNeckPt, CB / 2, P0)
        'Connecting Band of Collar
        LinePt(CfNeckPt, P0, CB / 2, -gdRAngle, P0)
        AddLineBP(CfNeckPt, P0)
        'Sketching the Starting Point of the Collar
        dpP0.X = P0.X - 1 : dpP0.Y = CB / 2
        AddLineBP(P0, dpP0)
        ' The front edge stands 1 in from the band corner and runs from the band top to 1 above
        ' CB.
        dpP0.X = P0.X - 1 : dpP0.Y = CB / 2 : dpP1.X = P0.X - 1 : dpP1.Y = CB + 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = CB : dpP1.X = 1 : dpP1.Y = CB
        dpP2.X = P0.X - 1 : dpP2.Y = CB + 1
        AddArcBP(dpP0, dpP1, dpP2)
        ' The markings run along the band top at Y = CB / 2.
        dpP0.X = 0 : dpP0.Y = CB / 2
        dpP1.X = P0.X - 1 : dpP1.Y = CB / 2
        DrawMarkings(dpP0, dpP1)
        dpP0.X = gdBNeckLength : dpP0.Y = 0
        FilledCircleMarking(dpP0)
        DrawDiamondMarking(CfNeckPt)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUCollar, colUCollar, True)
        dpP0.X = gdBNeckLength : dpP0.Y = udtSetting.CollarWidth / 2
        gsPieceName = udtStyleText.CollarStyle + " Collar"
        DrawText(dpP0, lyUCollar)
    End Sub
#End Region
End Module
