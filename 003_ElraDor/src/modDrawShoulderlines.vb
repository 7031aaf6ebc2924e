Module modDrawShoulderlines

    ''' <summary>
    ''' Scratch state shared by every sub in this module. Each sub assigns these before it reads
    ''' them, so nothing carries over between calls, but every call overwrites them.
    ''' </summary>
    Dim dpP0, dpP1 As Point2d
    ''' <summary>
    ''' Besides dart legs, this also holds the back shoulder length for the ease tests and other
    ''' scratch lengths.
    ''' </summary>
    Dim LegLength As Double 'Dart length
    Dim P0, P1, P2, P3, P4, P5 As Point2d

    ''' <summary>
    ''' Draws the front shoulder for the current neckline and dart style and stores its length in
    ''' gdFShLth for the back routines. NeckPt is ByRef and comes back changed for neckline 33.
    ''' Necklines 22 and 23 and the Case 1 sides of 20 and 33 leave gdFShLth as it was.
    ''' </summary>
    Friend Sub DrawFrontShoulderLine(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d,
                                     ByRef ShoulderRight As Point2d, ByRef ShoulderLeft As Point2d)

        'In case of Neck Dart draw RIGHT shoulder line.

        'Check if Shoulder line is buttoned placket
        If udtStyle.ShoulderPlacket = True Then
            ' Placket styles skip everything below; the placket sub stores gdFShLth itself.
            DrawFrontShoulderLinePlacket(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
        Else

            Select Case udtStyle.FNeckline
                Case 20
                    'Locate Dart point
                    Select Case giFBodySide
                        ' Locate writes its result back into gdpDrapedFNeckPt, using half of
                        ' ShLth. The global draped neck point is therefore moved, and later
                        ' readers, including neckline 8 and DrawFrontDartsShoulderLine, see the
                        ' moved point.
                        Case 0 'Buttoned toward conter front
                            'Locate Dart point
                            Locate(ShoulderPt, gdpDrapedFNeckPt, udtMeas.ShLth / 2, gdpDrapedFNeckPt)
                            'Draw neck dart line
                            NeckPt.X = gdpDrapedFNeckPt.X 'from pt (Dart pt)
                            ' NeckPt is ByRef, so the caller also gets the dart point back as its
                            ' neck point.
                            NeckPt.Y = gdpDrapedFNeckPt.Y 'Dart pt
                            AddLineBP(NeckPt, ShoulderPt)
                            'Get the length of the shoulder line for later use 
                            gdFShLth = LINELENGTH(gdpDrapedFNeckPt, ShoulderPt)
                        Case 1 'Buttoned away from conter front
                            AddLineBP(NeckPt, ShoulderPt)
                    End Select

                Case 33
                    Select Case giFBodySide
                        ' As in neckline 20, gdpDrapedFNeckPt and the caller's NeckPt are both
                        ' replaced with the located dart point.
                        Case 0 'Buttoned toward conter front
                            'Locate Dart point
                            Locate(ShoulderPt, gdpDrapedFNeckPt, udtMeas.ShLth / 2, gdpDrapedFNeckPt)
                            'Draw neck dart line
                            NeckPt.X = gdpDrapedFNeckPt.X 'from pt (Dart pt)
                            NeckPt.Y = gdpDrapedFNeckPt.Y 'Dart pt
                            ' The dart points sit a third of the way in from each end. With a
                            ' 6-unit line, P0 and P2 are 2 from their ends and 2 apart.
                            LegLength = LINELENGTH(NeckPt, ShoulderPt)
                            'Locate Dart
                            Locate(ShoulderPt, NeckPt, LegLength / 3, P0)
                            Locate(NeckPt, ShoulderPt, LegLength / 3, P2)
                            'Draw Dart
                            AddLineBP(ShoulderPt, P0)
                            RectangleMarking(P0)

                            P1.X = P0.X
                            P1.Y = P0.Y + 1.5
                            ' P1 and P2 get the same 1.5 shift in Y, so the distance between them
                            ' stays the third measured above.
                            P2.Y = P2.Y + 1.5 'Make it little longer than band
                            RectangleMarking(P1) 'Line bottom point

                            'Bring Buttonhole point 2 * band width away from
                            'neck point
                            LegLength = LINELENGTH(P1, P2)
                            ' P1 is both the direction and the output here, so its distance is
                            ' measured first. The gap is doubled: in the 6-unit example, 2 becomes
                            ' 4.
                            Locate(P2, P1, LegLength * 2, P1)
                            AddLineBP(P1, P2)
                            CircleMarking(P2) 'Buttonhole point

                            'Buttonhole is 3 inches far from neck point
                            P3.X = P2.X
                            P3.Y = P2.Y + 1.5 'Make it little longer than band
                            ' NeckPt is ByRef, so the caller's neck point comes back with Y
                            ' increased by 3. P3 and the lines below use the shifted point.
                            NeckPt.Y = NeckPt.Y + 3 'Pt
                            CircleMarking(P3) 'Buttonhole Pt

                            'Bring Buttonhole point 2 * band width away from
                            'neck point
                            LegLength = LINELENGTH(P3, NeckPt)
                            ' P3 is overwritten the same way, which doubles its distance from the
                            ' shifted NeckPt.
                            Locate(NeckPt, P3, LegLength * 2, P3)
                            AddLineBP(P3, NeckPt)

                            'Draw the other parallel line of the new neck edge
                            AddLineBP(P1, P0)
                            'Connect Buttonhole points
                            AddLineBP(P2, P3)

                            'Store for later use 
                            gdFShLth = LINELENGTH(gdpDrapedFNeckPt, ShoulderPt)

                            'Draw description 
                            dpP0.X = P0.X + 0.5
                            dpP0.Y = P0.Y
                            ' DrawTextToAngle takes only a position and an angle. The label is set
                            ' in gsPieceName just before the call and stays there afterward.
                            gsPieceName = "Pleats Fold Up"
                            DrawTextToAngle(dpP0, 0.0)

                        ' Same dart as Case 0, but built from the caller's NeckPt.
                        ' gdpDrapedFNeckPt is neither moved nor used, and gdFShLth is not stored.
                        Case 1 'Buttoned away from conter front

                            LegLength = LINELENGTH(NeckPt, ShoulderPt)
                            'Locate Dart
                            Locate(ShoulderPt, NeckPt, LegLength / 3, P0)
                            Locate(NeckPt, ShoulderPt, LegLength / 3, P2)
                            'Draw Dart
                            AddLineBP(ShoulderPt, P0)
                            RectangleMarking(P0)

                            P1.X = P0.X
                            P1.Y = P0.Y + 1.5
                            P2.Y = P2.Y + 1.5 'Make it little longer than band
                            RectangleMarking(P1) 'Line bottom point

                            'Bring Buttonhole point 2 * band width away from
                            'neck point
                            LegLength = LINELENGTH(P1, P2)
                            Locate(P2, P1, LegLength * 2, P1)
                            AddLineBP(P1, P2)
                            CircleMarking(P2) 'Buttonhole point

                            'Buttonhole is 3 inches far from neck point
                            P3.X = P2.X
                            P3.Y = P2.Y + 1.5 'Make it little longer than band
                            NeckPt.Y = NeckPt.Y + 3
                            CircleMarking(P3) 'Buttonhole Pt

                            'Bring Buttonhole point 2 * band width away from
                            'neck point
                            LegLength = LINELENGTH(P3, NeckPt)
                            Locate(NeckPt, P3, LegLength * 2, P3)
                            AddLineBP(P3, NeckPt)

                            'Draw the other parallel line of the new neck edge
                            AddLineBP(P1, P0)
                            'Connect Buttonhole points
                            AddLineBP(P2, P3)

                    End Select


                Case 22, 23
                    ' Nothing is drawn and gdFShLth keeps its previous value.
                    Exit Sub 'Since it is skipped below

                Case 8
                    ' Uses the global draped neck point, not the NeckPt argument.
                    AddLineBP(gdpDrapedFNeckPt, ShoulderPt)
                    gdFShLth = LINELENGTH(gdpDrapedFNeckPt, ShoulderPt)

                Case Else
                    Select Case udtStyle.FDarts
                        Case 4 'U Dart Front
                            AddLineBP(NeckPt, ShoulderRight)
                            AddLineBP(ShoulderLeft, ShoulderPt)
                            ' The U dart splits the shoulder in two, and the stored length is the
                            ' sum of both parts, e.g. 2.5 + 2 gives 4.5.
                            gdFShLth = LINELENGTH(NeckPt, ShoulderRight) + LINELENGTH(ShoulderLeft, ShoulderPt)
                        Case Else
                            AddLineBP(NeckPt, ShoulderPt) 'right side
                            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
                    End Select
            End Select
        End If

    End Sub


    Friend Sub DrawBackShoulderLine(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d)

        'Check if Shoulder line is buttoned placket
        If udtStyle.ShoulderPlacket = True Then
            ' ShoulderPt is passed for all three point parameters. ShoulderRight and ShoulderLeft
            ' are ByVal there, so they keep the value ShoulderPt had on entry, before the zero
            ' fill and the move to gdFShLth change it.
            DrawBackShoulderLinePlacket(NeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
        Else

            ' A coordinate of exactly 0.0 counts as unset and is filled from gdpBNeckPt or
            ' gdpBShldPt, one axis at a time. Both points are ByRef, so the filled values go back
            ' to the caller even when nothing is drawn.
            If NeckPt.X = 0.0 Then NeckPt.X = gdpBNeckPt.X 'NeckPt
            If NeckPt.Y = 0.0 Then NeckPt.Y = gdpBNeckPt.Y
            If ShoulderPt.X = 0.0 Then ShoulderPt.X = gdpBShldPt.X ' ShoulderPt 
            If ShoulderPt.Y = 0.0 Then ShoulderPt.Y = gdpBShldPt.Y

            Select Case udtStyle.BNeckline
                Case 13, 16

                ' The back line takes its length from gdFShLth, which the front routines in this
                ' module store, so a front shoulder must be drawn first. ShoulderPt is rebuilt
                ' from the global back points, and the point passed in is replaced.
                Case Else

                    'In case of Neck Dart draw RIGHT shoulder line.
                    Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, ShoulderPt)
                    'Add Shortage for non O Fit styles
                    If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = ShoulderPt.Y + 0.25
                    ' The 0.25 shift is applied to Y after Locate, so the drawn line no longer
                    ' measures exactly gdFShLth, and the caller receives the shifted ShoulderPt.
                    AddLineBP(NeckPt, ShoulderPt)

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Placket version of the front shoulder. From DrawFrontShoulderLine it is only reached with
    ''' ShoulderPlacket True, so the Case placket branches run there.
    ''' </summary>
    Friend Sub DrawFrontShoulderLinePlacket(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d,
                                            ByRef ShoulderRight As Point2d, ByRef ShoulderLeft As Point2d)

        Dim placket As Boolean = True
        'Vertical opening closed with Buttons
        Dim PlacketW As Double = udtSetting.ButtonWidth * 2 + 0.375 '3 / 4 pr 2.5 inches

        ' Back shoulder length, compared with gdFShLth below. Ease circles are added only when the
        ' back is longer than the front.
        LegLength = Math.Round(LINELENGTH(gdpBNeckPt, gdpBShldPt), 3)

        'In case of Neck Dart draw RIGHT shoulder line.
        Select Case udtStyle.FDarts
            Case 8 'Lapped
                gActiveCAD.SetLayer(-1, lyUFront)
                gActiveCAD.SetColor(-1, colUFront)
                Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
                    ' Case placket matches when ShoulderPlacket is True, the same as an If test.
                    Case placket
                        DrawMarkings(NeckPt, ShoulderRight)
                        'Locate the top and the bottom point of the right placket
                        Call Locate(NeckPt, ShoulderRight, PlacketW, P0)
                        Call Locate(ShoulderRight, NeckPt, PlacketW, P1)
                        'locate the other two paralel lines to polyline
                        Select Case giFBodySide
                            ' The sign of the offset angle flips with giFBodySide so the placket
                            ' lands on the matching side. Every value other than 1 takes the Case
                            ' Else signs.
                            Case 1
                                LinePt(NeckPt, P0, PlacketW, gdRAngle, P0)
                                LinePt(ShoulderRight, P1, PlacketW, -gdRAngle, P1)
                            Case Else
                                LinePt(NeckPt, P0, PlacketW, -gdRAngle, P0)
                                LinePt(ShoulderRight, P1, PlacketW, gdRAngle, P1)
                        End Select
                        'Locate dart
                        LocateMid(NeckPt, P0, P2)
                        LocateMid(ShoulderRight, P1, P3)
                        'Draw lines
                        AddLineBP(P0, P1)
                        AddLineBP(NeckPt, P0)
                        AddLineBP(ShoulderRight, P1)
                        'Draw dart
                        DrawMarkings(P2, P3)
                    Case Else
                        AddLineBP(NeckPt, ShoulderRight)
                End Select
                ' Rounded to three decimals, like LegLength, so the ease test below compares a
                ' three-decimal back length with a three-decimal front length.
                gdFShLth = Math.Round(LINELENGTH(NeckPt, ShoulderRight) + LINELENGTH(ShoulderLeft, ShoulderPt), 3)
                If LegLength > gdFShLth And udtSetting.ShoulderLength = 0 And udtStyle.BDarts <> 1 Then
                    Locate(NeckPt, ShoulderRight, 0.5, P1)
                    FilledEaseCircleMarking(P1) 'Add fullness circle
                End If
                gActiveCAD.SetLayer(-1, lyUSFront)
                gActiveCAD.SetColor(-1, colUSFront)
                Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
                    Case placket
                        DrawMarkings(ShoulderPt, ShoulderLeft)
                        'Locate the top and the bottom point of the right placket
                        Call Locate(ShoulderPt, ShoulderLeft, PlacketW, P0)
                        Call Locate(ShoulderLeft, ShoulderPt, PlacketW, P1)
                        'locate the other two paralel lines to polyline
                        Select Case giFBodySide
                            Case 1
                                LinePt(ShoulderPt, P0, PlacketW, -gdRAngle, P0)
                                LinePt(ShoulderLeft, P1, PlacketW, gdRAngle, P1)
                            Case Else
                                LinePt(ShoulderPt, P0, PlacketW, gdRAngle, P0)
                                LinePt(ShoulderLeft, P1, PlacketW, -gdRAngle, P1)
                        End Select
                        'Locate dart
                        LocateMid(ShoulderLeft, P1, P2)
                        LocateMid(ShoulderPt, P0, P3)
                        'Draw lines
                        AddLineBP(P0, P1)
                        AddLineBP(ShoulderPt, P0)
                        AddLineBP(ShoulderLeft, P1)
                        'Draw dart
                        DrawMarkings(P2, P3)
                    Case Else
                        AddLineBP(ShoulderLeft, ShoulderPt)
                End Select
                If LegLength > gdFShLth And udtSetting.ShoulderLength = 0 And udtStyle.BDarts <> 1 Then
                    Locate(ShoulderPt, ShoulderLeft, 0.5, P0)
                    FilledEaseCircleMarking(P0) 'Add fullness circle
                End If
                ' Back to layer 100 and colUFront, so drawing after this sub lands on the front
                ' layer.
                gActiveCAD.SetLayer(-1, lyUFront)
                gActiveCAD.SetColor(-1, colUFront)
            Case 4 'U dart
                AddLineBP(NeckPt, ShoulderRight)
                AddLineBP(ShoulderLeft, ShoulderPt)
                ' Rounded to three decimals here too, like the rounding in Case Else.
                gdFShLth = Math.Round(LINELENGTH(NeckPt, ShoulderRight) + LINELENGTH(ShoulderLeft, ShoulderPt), 3)
                If LegLength > gdFShLth And udtSetting.ShoulderLength = 0 And udtStyle.BDarts <> 1 Then
                    Locate(ShoulderPt, ShoulderLeft, 0.5, P0)
                    Locate(NeckPt, ShoulderRight, 0.5, P1)
                    FilledEaseCircleMarking(P0) 'Add fullness circle
                    FilledEaseCircleMarking(P1) 'Add fullness circle
                End If
            Case Else
                Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
                    Case placket
                        DrawMarkings(NeckPt, ShoulderPt)
                        'Locate the top and the bottom point of the right placket
                        Call Locate(NeckPt, ShoulderPt, PlacketW, P0)
                        Call Locate(ShoulderPt, NeckPt, PlacketW, P1)
                        'locate the other two paralel lines to polyline
                        Select Case giFBodySide
                            Case 1
                                LinePt(NeckPt, P0, PlacketW, gdRAngle, P0)
                                LinePt(ShoulderPt, P1, PlacketW, -gdRAngle, P1)
                            Case Else
                                LinePt(NeckPt, P0, PlacketW, -gdRAngle, P0)
                                LinePt(ShoulderPt, P1, PlacketW, gdRAngle, P1)
                        End Select
                        'Locate dart
                        LocateMid(NeckPt, P0, P2)
                        LocateMid(ShoulderPt, P1, P3)
                        'Draw lines
                        AddLineBP(P0, P1)
                        AddLineBP(NeckPt, P0)
                        AddLineBP(ShoulderPt, P1)
                        'Draw dart
                        DrawMarkings(P2, P3)
                    Case Else
                        AddLineBP(NeckPt, ShoulderPt) 'right side
                End Select
                ' Three decimals here, as in the Lapped and U dart cases.
                gdFShLth = Math.Round(LINELENGTH(NeckPt, ShoulderPt), 3)
                ' Dolman styles get the line but no ease circles.
                If udtStyleText.UStyle = "Dolman" Then

                Else
                    ' ShoulderPlacket <> True makes this test false whenever the placket branch
                    ' above ran, so placket shoulders get no circles in this case.
                    If LegLength > gdFShLth And udtSetting.ShoulderLength = 0 And udtStyle.ShoulderPlacket <> True And udtStyle.BDarts <> 1 Then
                        Locate(ShoulderPt, NeckPt, 0.5, P0)
                        Locate(NeckPt, ShoulderPt, 0.5, P1)
                        FilledEaseCircleMarking(P1) 'Add fullness circle
                        FilledEaseCircleMarking(P0) 'Add fullness circle
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Placket version of the back shoulder. NeckPt is ByVal, so its zero fill stays local;
    ''' ShoulderPt is ByRef, so the caller receives the relocated point. The offset angle signs here
    ''' are fixed and do not follow giFBodySide.
    ''' </summary>
    Friend Sub DrawBackShoulderLinePlacket(ByVal NeckPt As Point2d, ByRef ShoulderPt As Point2d,
                                           ShoulderRight As Point2d, ShoulderLeft As Point2d)

        Dim placket As Boolean = True
        Dim PlacketW As Double = udtSetting.ButtonWidth + 0.25 '1 1/4
        If NeckPt.X = 0.0 Then NeckPt.X = gdpBNeckPt.X 'NeckPt
        If NeckPt.Y = 0.0 Then NeckPt.Y = gdpBNeckPt.Y
        If ShoulderPt.X = 0.0 Then ShoulderPt.X = gdpBShldPt.X ' ShoulderPt 
        If ShoulderPt.Y = 0.0 Then ShoulderPt.Y = gdpBShldPt.Y

        'Set Shoulder line curve
        gdFShLth = Math.Round(gdFShLth, 3)
        ' And binds tighter than Or, so this reads ShoulderLength <> 0 Or (ShoulderPlacket And not
        ' Dolman). A nonzero ShoulderLength relocates the point even for Dolman. Neither operator
        ' short-circuits, so both sides are always evaluated.
        If udtSetting.ShoulderLength <> 0 Or udtStyle.ShoulderPlacket = True And udtStyleText.UStyle <> "Dolman" Then
            ' ShoulderPt is both input and output: the back line keeps its direction but takes the
            ' front length.
            Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt) 'to ShoulderPt
        End If

        'In case of Neck Dart draw RIGHT shoulder line.
        Select Case udtStyle.BDarts
            Case 1
                ' Rounded to a whole number, while gdFShLth was rounded to three decimals above.
                LegLength = Math.Round(LINELENGTH(NeckPt, ShoulderLeft) + LINELENGTH(ShoulderRight, ShoulderPt))
                gActiveCAD.SetLayer(-1, lyUBack)
                gActiveCAD.SetColor(-1, colUBack)
                Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
                    Case placket
                        DrawMarkings(NeckPt, ShoulderLeft)
                        'Locate the top and the bottom point of the left placket
                        Call Locate(NeckPt, ShoulderLeft, PlacketW, P0)
                        Call Locate(ShoulderLeft, NeckPt, PlacketW, P1)
                        'locate the other two paralel lines to polyline
                        LinePt(NeckPt, P0, PlacketW, gdRAngle, P0)
                        LinePt(ShoulderLeft, P1, PlacketW, -gdRAngle, P1) 'Draw lines
                        AddLineBP(P0, P1)
                        AddLineBP(NeckPt, P0)
                        AddLineBP(ShoulderLeft, P1)
                    Case Else
                        AddLineBP(NeckPt, ShoulderLeft)
                End Select
                ' LegLength is the total of both halves, so both circles depend on the whole back
                ' length.
                If LegLength > gdFShLth Then
                    Locate(NeckPt, ShoulderLeft, 0.5, P1)
                    FilledEaseCircleMarking(P1) 'Add fullness circle 
                End If

                gActiveCAD.SetLayer(-1, lyUSBack)
                gActiveCAD.SetColor(-1, colUSBack)
                Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
                    Case placket
                        DrawMarkings(ShoulderPt, ShoulderRight)
                        'Locate the top and the bottom point of the right placket
                        Call Locate(ShoulderPt, ShoulderRight, PlacketW, P0)
                        Call Locate(ShoulderRight, ShoulderPt, PlacketW, P1)
                        'locate the other two paralel lines to polyline
                        LinePt(ShoulderPt, P0, PlacketW, -gdRAngle, P0)
                        LinePt(ShoulderRight, P1, PlacketW, gdRAngle, P1) 'Draw lines
                        AddLineBP(P0, P1)
                        AddLineBP(ShoulderPt, P0)
                        AddLineBP(ShoulderRight, P1)
                    Case Else
                        AddLineBP(ShoulderPt, ShoulderRight)
                End Select
                ' FDarts 4 on the front forces this circle regardless of the lengths.
                If (udtStyle.FDarts = 4) Or LegLength > gdFShLth Then
                    Locate(ShoulderPt, ShoulderRight, 0.5, P0)
                    FilledEaseCircleMarking(P0) 'Add fullness circle
                End If
                gActiveCAD.SetLayer(-1, lyUBack)
                gActiveCAD.SetColor(-1, colUBack)
            Case Else
                Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
                    Case placket
                        DrawMarkings(NeckPt, ShoulderPt)
                        'Locate the top and the bottom point of the right placket
                        Call Locate(NeckPt, ShoulderPt, PlacketW, P0)
                        Call Locate(ShoulderPt, NeckPt, PlacketW, P1)
                        'locate the other two paralel lines to polyline
                        LinePt(NeckPt, P0, PlacketW, gdRAngle, P0)
                        LinePt(ShoulderPt, P1, PlacketW, -gdRAngle, P1)
                        'Draw lines
                        AddLineBP(P0, P1)
                        AddLineBP(NeckPt, P0)
                        AddLineBP(ShoulderPt, P1)
                    Case Else
                        AddLineBP(NeckPt, ShoulderPt) 'right side
                End Select

                ' The Dolman test comes after the line is drawn, so a Dolman back still gets the
                ' line but no circles.
                LegLength = Math.Round(LINELENGTH(NeckPt, ShoulderPt), 3)
                If udtStyleText.UStyle = "Dolman" Then

                Else
                    If (udtStyle.FDarts = 4) Or LegLength > gdFShLth Then
                        Locate(ShoulderPt, NeckPt, 0.5, P0)
                        Locate(NeckPt, ShoulderPt, 0.5, P1)
                        FilledEaseCircleMarking(P0) 'Add fullness circle
                        FilledEaseCircleMarking(P1) 'Add fullness circle
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Draws the front shoulder for dart styles. All points are ByVal, so only gdFShLth goes back
    ''' out, and only the neckline 20 path and the FDarts Case Else path set it.
    ''' </summary>
    Friend Sub DrawFrontDartsShoulderLine(ByVal NeckPt As Point2d, ByVal ShoulderPt As Point2d, _
                        ByVal ShoulderRight As Point2d, ByVal ShoulderLeft As Point2d)

        Select Case udtStyle.FNeckline
            Case 20
                AddLineBP(gdpDrapedFNeckPt, ShoulderPt)
                gdFShLth = LINELENGTH(gdpDrapedFNeckPt, ShoulderPt)
                Exit Sub
            Case 22, 23
                Exit Sub 'Since it is skipped below
            Case Else

        End Select

        Select Case udtStyle.FDarts
            Case 4 'Draw right side
                'In case of Neck Dart draw RIGHT shoulder line.
                AddLineBP(NeckPt, ShoulderRight)
                AddLineBP(ShoulderLeft, ShoulderPt)

            Case 5
                If udtStyle.FNeckline = 20 Then
                    AddLineBP(gdpDrapedFNeckPt, ShoulderPt)
                Else
                    AddLineBP(NeckPt, ShoulderPt)
                End If
            Case 6, 7
                AddLineBP(NeckPt, ShoulderPt)
            ' Uses the global front neck point, not the NeckPt argument.
            Case Else
                'In case of Neck Dart draw RIGHT shoulder line.
                AddLineBP(gdpFNeckPt, ShoulderPt)
                'Get the length of the shoulder line for later use 
                gdFShLth = LINELENGTH(gdpFNeckPt, ShoulderPt)
        End Select

    End Sub

    ''' <summary>
    ''' Dolman front: draws the body shoulder on layer 100 and a floating short-sleeve shoulder on
    ''' layer 126, then returns to layer 100. ShortTopPt is ByVal, so its shifts stay local.
    ''' </summary>
    Friend Sub DrawFrontShoulderLineDolman(ByVal NeckPt As Point2d, ByVal TopWristPt As Point2d,
                                           ByVal ShortTopPt As Point2d)

        Dim placket As Boolean = True
        'Vertical opening closed with Buttons
        Dim PlacketW As Double = udtSetting.ButtonWidth * 2 + 0.375 '3 / 4 pr 2.5 inches

        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        'draw shoulder line to sleeve line 
        Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
            Case placket
                ' Pulls the end in by the front placket width before drawing; with ButtonWidth 1
                ' this moves it 2.375.
                ShortTopPt.X = ShortTopPt.X - PlacketW
                DrawMarkings(NeckPt, ShortTopPt)
                'Locate the top and the bottom point of the right placket
                Call Locate(NeckPt, ShortTopPt, PlacketW, P0)
                Call Locate(ShortTopPt, NeckPt, PlacketW, P1)
                'locate the other two paralel lines to polyline
                Select Case giFBodySide
                    Case 1
                        LinePt(NeckPt, P0, PlacketW, gdRAngle, P0)
                        LinePt(ShortTopPt, P1, PlacketW, -gdRAngle, P1)
                    Case Else
                        LinePt(NeckPt, P0, PlacketW, -gdRAngle, P0)
                        LinePt(ShortTopPt, P1, PlacketW, gdRAngle, P1)
                End Select
                'Locate dart
                LocateMid(NeckPt, P0, P2)
                LocateMid(ShortTopPt, P1, P3)
                'Draw lines
                AddLineBP(P0, P1)
                AddLineBP(NeckPt, P0)
                AddLineBP(ShortTopPt, P1)
                'Draw dart
                DrawMarkings(P2, P3)
            Case Else
                AddLineBP(NeckPt, ShortTopPt)
        End Select

        gActiveCAD.SetLayer(-1, lySleeveShort)
        gActiveCAD.SetColor(-1, colSleeveShort)
        'Draw floating shortsleeve shoulder line
        Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
            Case placket
                'Slide the floater to body shoulder right hand detail for show 
                ShortTopPt.X = ShortTopPt.X + (udtSetting.ButtonWidth * 2 + 0.375) + (udtSetting.ButtonWidth + 0.25)
                DrawMarkings(TopWristPt, ShortTopPt)
                'Locate the top and the bottom point of the right placket
                Locate(TopWristPt, ShortTopPt, PlacketW, P0)
                Locate(ShortTopPt, TopWristPt, PlacketW, P1)
                'locate the other two paralel lines to polyline
                Select Case giFBodySide
                    Case 1
                        LinePt(TopWristPt, P0, PlacketW, -gdRAngle, P0)
                        LinePt(ShortTopPt, P1, PlacketW, gdRAngle, P1)
                    Case Else
                        LinePt(TopWristPt, P0, PlacketW, gdRAngle, P0)
                        LinePt(ShortTopPt, P1, PlacketW, -gdRAngle, P1)
                End Select
                'Locate dart
                LocateMid(ShortTopPt, P1, P2)
                LocateMid(TopWristPt, P0, P3)
                'Draw lines
                AddLineBP(P0, P1)
                AddLineBP(TopWristPt, P0)
                AddLineBP(ShortTopPt, P1)
                'Draw dart
                DrawMarkings(P2, P3)
            Case Else
                AddLineBP(ShortTopPt, TopWristPt) 'right side
        End Select

        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)

    End Sub
    Friend Sub DrawBackShoulderLineDolman(ByVal NeckPt As Point2d, ByVal TopWristPt As Point2d,
                                          ByVal ShortTopPt As Point2d)

        Dim placket As Boolean = True
        Dim PlacketW As Double = udtSetting.ButtonWidth + 0.25 '1 1/4

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        'Draw shoulder line to sleeve line 
        Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
            Case placket
                ' Shifts by the front placket width, not by this sub's own PlacketW.
                ShortTopPt.X = ShortTopPt.X + (udtSetting.ButtonWidth * 2 + 0.375)
                DrawMarkings(NeckPt, ShortTopPt)
                'Locate the top and the bottom point of the left placket
                Call Locate(NeckPt, ShortTopPt, PlacketW, P0)
                Call Locate(ShortTopPt, NeckPt, PlacketW, P1)
                'locate the other two paralel lines to polyline
                LinePt(NeckPt, P0, PlacketW, gdRAngle, P0)
                LinePt(ShortTopPt, P1, PlacketW, -gdRAngle, P1) 'Draw lines
                AddLineBP(P0, P1)
                AddLineBP(NeckPt, P0)
                AddLineBP(ShortTopPt, P1)
            Case Else
                AddLineBP(NeckPt, ShortTopPt)
        End Select

        gActiveCAD.SetLayer(-1, lySleeveShortBack)
        gActiveCAD.SetColor(-1, colSleeveShortBack)
        'Draw floating shortsleeve shoulder line back
        Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
            Case placket
                'Slide the floater to body shoulder right hand detail for show 
                ShortTopPt.X = ShortTopPt.X - (udtSetting.ButtonWidth * 2 + 0.375) - (udtSetting.ButtonWidth + 0.25)
                DrawMarkings(TopWristPt, ShortTopPt)
                'Locate the top and the bottom point of the right placket
                Call Locate(TopWristPt, ShortTopPt, PlacketW, P0)
                Call Locate(ShortTopPt, TopWristPt, PlacketW, P1)
                'locate the other two paralel lines to polyline
                LinePt(TopWristPt, P0, PlacketW, -gdRAngle, P0)
                LinePt(ShortTopPt, P1, PlacketW, gdRAngle, P1)
                'Draw lines
                AddLineBP(P0, P1)
                AddLineBP(TopWristPt, P0)
                AddLineBP(ShortTopPt, P1)
            Case Else
                AddLineBP(TopWristPt, ShortTopPt)
        End Select

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
    End Sub
    ''' <summary>
    ''' Princess Dolman front: neck to shoulder on layer 100, shoulder to short top on 102, the
    ''' floating sleeve on 126, then back to 100.
    ''' </summary>
    Friend Sub DrawFrontShoulderLineDolmanPrincess(ByVal NeckPt As Point2d, ByVal TopWristPt As Point2d,
                                                   ByVal ShoulderPt As Point2d, ByVal ShortTopPt As Point2d)

        Dim placket As Boolean = True
        'Vertical opening closed with Buttons
        Dim PlacketW As Double = udtSetting.ButtonWidth * 2 + 0.375 '3 / 4 pr 2.5 inches

        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        'draw shoulder line to sleeve line 
        Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
            Case placket
                DrawMarkings(NeckPt, ShoulderPt)
                'Locate the top and the bottom point of the right placket
                Call Locate(NeckPt, ShoulderPt, PlacketW, P0)
                Call Locate(ShoulderPt, NeckPt, PlacketW, P1)
                'locate the other two paralel lines to polyline
                Select Case giFBodySide
                    Case 1
                        LinePt(NeckPt, P0, PlacketW, gdRAngle, P0)
                        LinePt(ShoulderPt, P1, PlacketW, -gdRAngle, P1)
                    Case Else
                        LinePt(NeckPt, P0, PlacketW, -gdRAngle, P0)
                        LinePt(ShoulderPt, P1, PlacketW, gdRAngle, P1)
                End Select
                'Locate dart
                LocateMid(NeckPt, P0, P2)
                LocateMid(ShoulderPt, P1, P3)
                'Draw lines
                AddLineBP(P0, P1)
                AddLineBP(NeckPt, P0)
                AddLineBP(ShoulderPt, P1)
                'Draw dart
                DrawMarkings(P2, P3)
            Case Else
                AddLineBP(NeckPt, ShoulderPt)
        End Select

        gActiveCAD.SetLayer(-1, lyUSFront)
        gActiveCAD.SetColor(-1, colUSFront)
        'Draw floating shortsleeve shoulder line
        Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
            Case placket
                ' The middle line uses a point 2.375 left of the passed one when ButtonWidth is 1.
                ShortTopPt.X = ShortTopPt.X - (udtSetting.ButtonWidth * 2 + 0.375)
                DrawMarkings(ShoulderPt, ShortTopPt)
                'Locate the top and the bottom point of the right placket
                Call Locate(ShoulderPt, ShortTopPt, PlacketW, P0)
                Call Locate(ShortTopPt, ShoulderPt, PlacketW, P1)
                'locate the other two paralel lines to polyline
                Select Case giFBodySide
                    Case 1
                        LinePt(ShoulderPt, P0, PlacketW, gdRAngle, P0)
                        LinePt(ShortTopPt, P1, PlacketW, -gdRAngle, P1)
                    Case Else
                        LinePt(ShoulderPt, P0, PlacketW, -gdRAngle, P0)
                        LinePt(ShortTopPt, P1, PlacketW, gdRAngle, P1)
                End Select
                'Locate dart
                LocateMid(ShortTopPt, P1, P2)
                LocateMid(ShoulderPt, P0, P3)
                'Draw lines
                AddLineBP(P0, P1)
                AddLineBP(ShoulderPt, P0)
                AddLineBP(ShortTopPt, P1)
                'Draw dart
                DrawMarkings(P2, P3)
            Case Else
                AddLineBP(ShoulderPt, ShortTopPt)
        End Select

        gActiveCAD.SetLayer(-1, lySleeveShort)
        gActiveCAD.SetColor(-1, colSleeveShort)
        'Draw floating shortsleeve shoulder line
        Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
            Case placket
                'Slide the floater to body shoulder right hand detail for show 
                ShortTopPt.X = ShortTopPt.X + (udtSetting.ButtonWidth * 2 + 0.375) + (udtSetting.ButtonWidth + 0.25)
                DrawMarkings(TopWristPt, ShortTopPt)
                'Locate the top and the bottom point of the right placket
                Call Locate(TopWristPt, ShortTopPt, PlacketW, P0)
                Call Locate(ShortTopPt, TopWristPt, PlacketW, P1)
                'locate the other two paralel lines to polyline
                Select Case giFBodySide
                    Case 1
                        LinePt(TopWristPt, P0, PlacketW, -gdRAngle, P0)
                        LinePt(ShortTopPt, P1, PlacketW, gdRAngle, P1)
                    Case Else
                        LinePt(TopWristPt, P0, PlacketW, gdRAngle, P0)
                        LinePt(ShortTopPt, P1, PlacketW, -gdRAngle, P1)
                End Select
                'Locate dart
                LocateMid(ShortTopPt, P1, P2)
                LocateMid(TopWristPt, P0, P3)
                'Draw lines
                AddLineBP(P0, P1)
                AddLineBP(TopWristPt, P0)
                AddLineBP(ShortTopPt, P1)
                'Draw dart
                DrawMarkings(P2, P3)
            Case Else
                AddLineBP(ShortTopPt, TopWristPt) 'right side
        End Select

        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
    End Sub

    ''' <summary>
    ''' Princess Dolman back: neck to shoulder on layer 104, short top to shoulder on 105, the
    ''' floating sleeve on 127, then back to 104.
    ''' </summary>
    Friend Sub DrawBackShoulderLineDolmanPrincess(ByVal NeckPt As Point2d, ByVal TopWristPt As Point2d, ByVal ShoulderPt As Point2d, ByVal ShortTopPt As Point2d)

        Dim placket As Boolean = True
        Dim PlacketW As Double = udtSetting.ButtonWidth + 0.25 '1 1/4

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        'Draw shoulder line to sleeve line 
        Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
            Case placket
                DrawMarkings(NeckPt, ShoulderPt)
                'Locate the top and the bottom point of the left placket
                Call Locate(NeckPt, ShoulderPt, PlacketW, P0)
                Call Locate(ShoulderPt, NeckPt, PlacketW, P1)
                'locate the other two paralel lines to polyline
                LinePt(NeckPt, P0, PlacketW, gdRAngle, P0)
                LinePt(ShoulderPt, P1, PlacketW, -gdRAngle, P1) 'Draw lines
                AddLineBP(P0, P1)
                AddLineBP(NeckPt, P0)
                AddLineBP(ShoulderPt, P1)
            Case Else
                AddLineBP(NeckPt, ShoulderPt)
        End Select

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        'Draw floating shortsleeve shoulder line back
        Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
            Case placket
                'Slide the floater to body shoulder right hand detail for show 
                ShortTopPt.X = ShortTopPt.X + (udtSetting.ButtonWidth * 2 + 0.375)
                DrawMarkings(ShortTopPt, ShoulderPt)
                'Locate the top and the bottom point of the right placket
                Call Locate(ShortTopPt, ShoulderPt, PlacketW, P0)
                Call Locate(ShoulderPt, ShortTopPt, PlacketW, P1)
                'locate the other two paralel lines to polyline
                LinePt(ShortTopPt, P0, PlacketW, -gdRAngle, P0)
                LinePt(ShoulderPt, P1, PlacketW, gdRAngle, P1)
                'Draw lines
                AddLineBP(P0, P1)
                AddLineBP(ShortTopPt, P0)
                AddLineBP(ShoulderPt, P1)
            Case Else
                AddLineBP(ShortTopPt, ShoulderPt)
        End Select

        gActiveCAD.SetLayer(-1, lySleeveShortBack)
        gActiveCAD.SetColor(-1, colSleeveShortBack)
        'Draw floating shortsleeve shoulder line back
        Select Case udtStyle.ShoulderPlacket 'with a shoulder placket
            Case placket
                'Slide the floater to body shoulder right hand detail for show 
                ShortTopPt.X = ShortTopPt.X - (udtSetting.ButtonWidth * 2 + 0.375) - (udtSetting.ButtonWidth + 0.25)
                DrawMarkings(TopWristPt, ShortTopPt)
                'Locate the top and the bottom point of the right placket
                Call Locate(TopWristPt, ShortTopPt, PlacketW, P0)
                Call Locate(ShortTopPt, TopWristPt, PlacketW, P1)
                'locate the other two paralel lines to polyline
                LinePt(TopWristPt, P0, PlacketW, -gdRAngle, P0)
                LinePt(ShortTopPt, P1, PlacketW, gdRAngle, P1)
                'Draw lines
                AddLineBP(P0, P1)
                AddLineBP(TopWristPt, P0)
                AddLineBP(ShortTopPt, P1)
            Case Else
                AddLineBP(TopWristPt, ShortTopPt)
        End Select

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
    End Sub

End Module
