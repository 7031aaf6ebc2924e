''' <summary>
''' Drafts the center-back edge of a back pattern piece in the active CAD drawing, together with any
''' back closure, extension, hem-allowance and seam-allowance lines. DrawCenterBack and
''' DrawAlternateCenterBack set the layer and colour, fix the neck and hem points on the center-back
''' line at X = -gdBodyWidth, and then hand off on udtStyle.BClosure to one of four closure
''' routines. All of these routines read shared style, measurement and setting structures and global
''' geometry. They also share module-level scratch points, so a routine that is called can overwrite
''' points its caller set earlier. Some branches store results in globals (gdFinCBLength,
''' gdBStartButton, gdpCbPleatAtNeck) or register the drawn line as a mirror line.
''' </summary>
Module modNecklineClosuresBack
    ''' <summary>
    ''' Receives the return value of gActiveCAD.Last when the plain center-back line is looked up
    ''' for mirror-line registration.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' These are scratch points shared by every routine in the module. Each drawing step reassigns
    ''' them just before use, so their values do not survive a call into another routine here.
    ''' </summary>
    Private dpP0, dpP1, dpP2, dpMidDart As modStructures.Point2d
    ''' <summary>
    ''' P0, P1 and P2 hold constructed points. In the overlap closure they are the arc end, the
    ''' shoulder point and an arc offset. In the zipper closure P0 is the position of the circle
    ''' marking.
    ''' </summary>
    Private P1, P0, P2, BUDartPoint, BLDartPoint As modStructures.Point2d
    Private CenterTop, CenterBottom As modStructures.Point2d
    Private DartPt, BNeckPt As modStructures.Point2d

    ''' <summary>
    ''' Draws the primary center-back edge. It takes the neck point from the neckline calculations,
    ''' replaces it for particular neckline codes, and puts the hem at BackFinLength on the
    ''' body-width line. It then either draws a cut-on or four-section edge directly, or hands off
    ''' to a closure routine on BClosure.
    ''' </summary>
    Friend Sub DrawCenterBack(ByVal BackFinLength As Double, ByVal HemAllowance As Double,
                          ByVal BExtension As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim CbHem As New modStructures.Point2d                                          'Dec 13, 2018
        Dim CbNeckPt As New modStructures.Point2d
        Dim BZFSet As Double = 0

        ' The layer and colour are set first, so every entity drawn below goes onto the caller's
        ' layer unless a branch switches to lyUFront.
        modGlobals.gActiveCAD.SetLayer(-1, iLayerNum)
        modGlobals.gActiveCAD.SetColor(-1, LayerColor)
        Call modNecklineCalculations.GetCbNeckPoint(CbNeckPt)

        ' Neckline code 30 pins the neck point to Y = 0 on the center line. The listed codes
        ' replace it with the center-back waist point. Any other code keeps the value from
        ' GetCbNeckPoint.
        Select Case udtStyle.BNeckline
            Case 30                                                                     'Sabrina(Basic) neckline
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = 0.0
            Case 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 31, 32, 33, 34, 37, 41, 42, 44, 45
                CbNeckPt.X = gdpCbWaistPt.X                                             'Dec 12, 2018
                CbNeckPt.Y = gdpCbWaistPt.Y               'All other necklines
        End Select

        ' The hem point always sits on the center-back line X = -gdBodyWidth, at the finished back
        ' length.
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        ' For hem shapes 3, 4 and 11 the allowance passed in is replaced by the configured hem
        ' width. Every later hem-allowance offset uses this adjusted value.
        Select Case udtStyle.HemShape
            Case 3, 4, 11 : HemAllowance = udtSetting.HemWidth
            Case Else
        End Select                                  'Adjust hem allowance for garment type and style

        ' For a cut-on train, a dress gets one line from neck to hem. Other garments stop the line
        ' at Y = 0 on the center-back X.
        If udtStyleText.TrainStyle = "Cut On" Then          'May 31, 2019
            If giGarmentType = gtDress Then
                Call AddLineBP(CbNeckPt, CbHem)             'Pajamas
            Else
                dpP1.X = CbHem.X : dpP1.Y = 0.0
                Call AddLineBP(CbNeckPt, dpP1)                                       '='UFront
            End If
        Else
            ' For back style 2, both the neck and the hem are joined to one point at Y = 0, set
            ' 0.5 in from the center line. No closure routine runs, and no box pleat is drawn.
            If udtStyle.CbBackStyle = 2 Then                'Four section front 'Dec 12, 2018
                dpP1.X = -(gdBodyWidth - 0.5) : dpP1.Y = 0.0
                Call AddLineBP(CbNeckPt, dpP1)                       'Horizontal line
                Call AddLineBP(CbHem, dpP1)
                dpP0.X = CbNeckPt.X + 0.125 : dpP0.Y = CbNeckPt.Y - 1.0
                Call DrawCBText(dpP0)

                ' The seam allowance is drawn as two lines. One is a vertical line SeamAll outside
                ' the hem point, of length HemAllowance. The other is a horizontal line at CbHem.Y
                ' - HemAllowance that joins the center line to it.
                If udtSetting.SeamAll > 0.0 Then
                    dpP0.X = CbHem.X - udtSetting.SeamAll : dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - udtSetting.SeamAll : dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)                                       'Side seam hemline
                    dpP0.X = CbHem.X : dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = CbHem.X - udtSetting.SeamAll : dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                    ' Switches to the lyUFront layer and colour after the seam lines, so anything
                    ' the caller draws next lands there.
                    gActiveCAD.SetLayer(-1, lyUFront)
                    gActiveCAD.SetColor(-1, colUFront)
                End If
            Else
                ' Darts for a seated figure are drawn before the closure, using the same neck
                ' point.
                If udtMeas.SeatedFigure Then
                    Call DrawCenterBackDarts(CbNeckPt)
                End If
                ' Closure 0 is split by neckline. The listed neckline codes get the zipper
                ' treatment, and every other code gets the plain no-closure edge. Closures 1 and 2
                ' share the zipper routine.
                Select Case udtStyle.BClosure
                    Case 0
                        Select Case udtStyle.BNeckline
                            Case 7, 14, 19, 24, 25, 26, 27, 30, 31, 32, 33, 35, 37, 41, 42
                                Call DrawBackZipperClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)  '<*> Types 14, 19 done
                            Case Else
                                Call DrawBackNoClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)      '<*> Types 21, 43 done
                        End Select
                    Case 1, 2
                        Call DrawBackZipperClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)      '<*> Types 3 (20), 5 (21), 18 (37) done
                    Case 3
                        Call DrawBackPlacketClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)     '<*> with front closure 1 done
                    Case 4
                        Call DrawBackOverlapClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
                        '<*> Done
                End Select
                ' The box pleat is skipped when giComponentFlag is 2, even if the style asks for
                ' it.
                If udtStyle.CbBoxPleat And giComponentFlag <> 2 Then Call DrawCenterBackBoxPleat(CbNeckPt, CbHem)
            End If
        End If
    End Sub                                         'Dec 14, 2018

    ''' <summary>
    ''' Draws the center back when there is no opening. When giComponentFlag is 2 it opens the
    ''' center dart and draws a line shortened at both ends. Otherwise it draws the fold line, its
    ''' text, place-on-fold text and seam-allowance stubs according to kick pleat, box pleat, upper
    ''' closure and hem settings.
    ''' </summary>
    Friend Sub DrawBackNoClosure(ByVal BExtension As Double, ByVal CbNeckPt As modStructures.Point2d,
                             ByVal BNeckPt As modStructures.Point2d, ByVal CbHem As modStructures.Point2d,
                             ByVal HemAllowance As Double)
        ' Component flag 2 draws a reduced set: open dart, center line, and CB text 0.125 inside
        ' the neck point, with no fold text or seam stubs.
        Select Case giComponentFlag
            Case 2
                Call OpenDartOnCenter(CbNeckPt)                                             'New Sept 19, 2018
                Select Case udtStyle.BNeckline
                    Case 7, 14, 24, 27, 32, 33, 35, 37, 41, 42
                        Call AddLineBP(CbHem, CbNeckPt)                                     '<*> May 26, 2019
                    Case Else
                        ' Both ends are pulled in by SeamAll. For example, a neck Y of 0 and a hem
                        ' Y of 20 with SeamAll 0.625 give a DrawCB from Y 19.375 to Y 0.625.
                        dpP0.X = CbHem.X : dpP0.Y = CbHem.Y - udtSetting.SeamAll
                        dpP1.X = CbNeckPt.X : dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll          'New May 23, 2019
                        Call DrawCB(dpP0, dpP1)
                End Select
                dpP0.X = CbNeckPt.X + 0.125 : dpP0.Y = CbNeckPt.Y - 1.0  'Feb 29, 2020
                Call DrawCBText(dpP0)
            Case Else
                ' A jumpsuit gets only the full center line. The neck adjustment, text, fold
                ' marking and seam stubs below are all skipped.
                If giGarmentType = gtJumpsuit Then              'Must draw full line on left of front
                    Call AddLineBP(CbNeckPt, CbHem)
                Else                                        'Minimize change to original coding
                    Select Case udtStyle.BNeckline
                        Case 7, 14, 20, 23, 24, 25, 26, 27, 29, 31, 32, 35, 37, 41, 42
                            ' If Cb minus the neck depth falls below the hem Y, the neck point is
                            ' placed 1 beyond the hem. Otherwise a depth under 3 forces the neck
                            ' to Cb - 3. Example: Cb 16, depth 2, hem Y 10 gives 14, which is not
                            ' below 10, so Y becomes 13.
                            If (udtMeas.Cb - udtSetting.BNeckDepth) < CbHem.Y Then          'Jun 13, 2019
                                CbNeckPt.Y = CbHem.Y + 1.0                               'New May 23, 2019
                            Else
                                If udtSetting.BNeckDepth < 3 Then CbNeckPt.Y = udtMeas.Cb - 3.0
                            End If
                            Call AddLineBP(CbNeckPt, CbHem)
                        Case 33
                            Call AddLineBP(CbNeckPt, CbHem)
                        ' These neckline codes draw nothing at this step. Their center line comes
                        ' only from the kick-pleat or closure logic that follows.
                        Case 15, 16, 17, 18, 19, 21, 22, 28, 30, 34, 36, 38, 39, 40
                    End Select
                    ' Without a kick pleat, a separating zipper on a dress gets a plain line, and
                    ' other cases get a center-back line. With a kick pleat the edge is always a
                    ' plain line.
                    If Not udtStyle.BKickPleat Then
                        Select Case udtStyle.UClosure
                            Case 10, 11                          'Separating Zipper
                                If giGarmentType = gtDress Then
                                    Call AddLineBP(CbNeckPt, CbHem)
                                Else : Call DrawCB(CbNeckPt, CbHem)
                                End If
                            Case Else
                                Call DrawCB(CbNeckPt, CbHem)                                    'Draw Line at Centerback from neckline to waistline
                                If Not udtStyle.CbBoxPleat Then
                                    ' The handle of the entity just drawn is read straight after
                                    ' DrawCB. The mirror line is registered only when there is no
                                    ' box pleat, so this pair must stay next to each other.
                                    bReturnVal = gActiveCAD.Last(glEHandle0)                                'Get the handle
                                    Call SetMirrorLineXData(glEHandle0)                                     'Register as a mirror line
                                End If
                        End Select
                    Else : If udtStyle.BKickPleat = True Then Call AddLineBP(CbNeckPt, CbHem) 'New Jul 26 2019
                    End If
                    ' The listed neckline codes set the CB text 0.1 past the neck point instead of
                    ' 1.0. Both positions are 0.125 inside the center line.
                    Select Case udtStyle.BNeckline
                        Case 20, 21, 23, 25, 27, 31, 32, 37, 40, 41, 42, 44, 45
                            dpP0.X = -(gdBodyWidth - 0.125) : dpP0.Y = CbNeckPt.Y - 0.1
                        Case Else
                            dpP0.X = -(gdBodyWidth - 0.125) : dpP0.Y = CbNeckPt.Y - 1.0
                    End Select
                    Call DrawCBText(dpP0)

                    ' Place-on-fold text goes 0.25 inside the center line and 1 past the hem,
                    ' rotated by gdRAngle. It is left out for a kick pleat, for a dress with a
                    ' separating zipper, and for a box pleat.
                    If Not udtStyle.BKickPleat Then
                        Select Case udtStyle.UClosure
                            Case 10, 11                          'Separating Zipper
                                If giGarmentType = gtDress Then
                                Else
                                    dpP0.X = -(gdBodyWidth - 0.25) : dpP0.Y = CbHem.Y + 1.0
                                    Call DrawPlaceOnFoldText(dpP0, gdRAngle)
                                End If
                            Case Else
                                If Not udtStyle.CbBoxPleat Then
                                    dpP0.X = -(gdBodyWidth - 0.25) : dpP0.Y = CbHem.Y + 1.0
                                    Call DrawPlaceOnFoldText(dpP0, gdRAngle)
                                End If
                        End Select
                    End If
                    If udtSetting.SeamAll > 0.0 Then
                        If giGarmentType <> gtJumpsuit Then                                              'Left Front
                            ' A short extra center-back segment runs from the neck point to
                            ' SeamAll beyond it. It is drawn only with no box pleat, no kick pleat
                            ' and a hem shape other than 2.
                            If Not udtStyle.CbBoxPleat And Not udtStyle.BKickPleat And udtStyle.HemShape <> 2 Then
                                dpP1.X = CbHem.X : dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
                                Call DrawCB(CbNeckPt, dpP1)
                            End If
                            ' With no hemline treatment, hem shapes 1, 3, 4 and 11 get a stub of
                            ' the full hem allowance, and other shapes get a stub of SeamAll. Any
                            ' other treatment draws a SeamAll stub as a hemline seam.
                            If udtStyleText.HemlineTreatment = "None" Then
                                If Not udtStyle.CbBoxPleat Then
                                    Select Case udtStyle.HemShape
                                        Case 1, 3, 4, 11       '(CircSkirts)
                                            If Not udtStyle.BKickPleat And giGarmentType <> gtJumpsuit Then   'Left front single line
                                                dpP1.X = CbHem.X : dpP1.Y = CbHem.Y - HemAllowance
                                                Call DrawCB(CbHem, dpP1)
                                            End If
                                        Case Else
                                            dpP1.X = CbHem.X : dpP1.Y = CbHem.Y - udtSetting.SeamAll    'May 30, 2019
                                            Call DrawCB(CbHem, dpP1)
                                    End Select
                                End If
                            Else
                                If Not udtStyle.CbBoxPleat Then
                                    dpP1.X = CbHem.X : dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                    Call DrawHemlineSeam(CbHem, dpP1)
                                End If
                            End If
                        End If
                    End If
                    ' Records the pleat position at the neck, half the pleat width outside the
                    ' center line. For example, a body width of 8 and a pleat width of 2 give X =
                    ' -9 at the neck Y.
                    gdpCbPleatAtNeck.X = -(gdBodyWidth + udtSetting.PleatWidth / 2.0)
                    gdpCbPleatAtNeck.Y = CbNeckPt.Y                                                   'Dec 13, 2018
                End If 'New May 31, 2019
        End Select

    End Sub           'Dec 14, 2018

    ''' <summary>
    ''' Draws a center back with a placket. It draws the center line, a parallel extension line
    ''' BExtension further out, and the connectors at neck and hem. It also stores the finished
    ''' center-back length and the first button position for later use.
    ''' </summary>
    Friend Sub DrawBackPlacketClosure(ByVal BExtension As Double, ByVal CbNeckPt As modStructures.Point2d, ByVal BNeckPt As modStructures.Point2d, ByVal CbHem As modStructures.Point2d, ByVal HemAllowance As Double)

        Call DrawCB(CbNeckPt, CbHem)
        ' gdFinCBLength is the neck-to-hem distance of the center line. gdBStartButton starts the
        ' buttons at the neck Y.
        gdFinCBLength = LINELENGTH(CbNeckPt, CbHem)
        gdBStartButton = CbNeckPt.Y
        ' The extension edge lies at X = -(gdBodyWidth + BExtension). For example, a body width of
        ' 8 and an extension of 1.5 put it at X = -9.5, from neck Y to hem Y.
        dpP0.X = -(gdBodyWidth + BExtension) : dpP0.Y = CbNeckPt.Y
        dpP1.X = -(gdBodyWidth + BExtension) : dpP1.Y = CbHem.Y
        Call AddLineBP(dpP0, dpP1)                                                                'Extension Line at Center Back
        dpP1.X = -(gdBodyWidth + BExtension) : dpP1.Y = CbNeckPt.Y
        Call AddLineBP(CbNeckPt, dpP1)
        dpP1.X = -(gdBodyWidth + BExtension) : dpP1.Y = CbHem.Y
        ' The hem connector is a plain line when the numeric hemline treatment is above 0 or
        ' giComponentFlag is 2. Otherwise it is drawn as a hemline.
        If (udtStyle.HemlineTreatment) > 0 Or (giComponentFlag = 2) Then
            Call AddLineBP(CbHem, dpP1)
        Else
            Call DrawHemline(CbHem, dpP1)

        End If
        Select Case udtStyle.BNeckline                                          '<*> Done May 31, 2019 types 6 & 7
            Case 20, 21, 23, 25, 27, 31, 32, 37, 40, 41, 42, 44, 45
                dpP0.X = -(gdBodyWidth - 0.125) : dpP0.Y = CbNeckPt.Y - 0.1 'May 20, 2019
            Case Else
                dpP0.X = -(gdBodyWidth - 0.125) : dpP0.Y = CbNeckPt.Y - 1.0
        End Select

        Call DrawCBText(dpP0)
        ' The hem allowance is outlined only with no hemline treatment and a flag other than 2. A
        ' horizontal line at CbHem.Y - HemAllowance runs out to SeamAll past the extension, and a
        ' vertical line closes it at that X.
        If udtSetting.SeamAll > 0.0 And giComponentFlag <> 2 Then                              'New Aug 25, 2019
            If udtStyleText.HemlineTreatment = "None" Then
                ' Hem shape 2 replaces the hem allowance with the seam allowance for these
                ' outlines.
                If udtStyle.HemShape = 2 Then HemAllowance = udtSetting.SeamAll            'June 06, 2019
                dpP0.X = CbHem.X : dpP0.Y = CbHem.Y - HemAllowance
                dpP1.X = -(gdBodyWidth + BExtension + udtSetting.SeamAll) : dpP1.Y = CbHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = -(gdBodyWidth + BExtension + udtSetting.SeamAll) : dpP0.Y = CbHem.Y
                dpP1.X = -(gdBodyWidth + BExtension + udtSetting.SeamAll) : dpP1.Y = CbHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a zipped center back. Neckline codes 7 and 14 adjust the neck point and finish the
    ''' allowances elsewhere. Other codes draw the line, an optional marking, fitting-top seam
    ''' lines, text and hem seams.
    ''' </summary>
    Friend Sub DrawBackZipperClosure(ByVal BExtension As Double, ByVal CbNeckPt As modStructures.Point2d, ByVal BNeckPt As modStructures.Point2d, ByVal CbHem As modStructures.Point2d, ByVal HemAllowance As Double)          'Jun 12, 2019
        ' Component flag 2 draws only the plain neck-to-hem line.
        If giComponentFlag = 2 Then        'Covered Button               '<*> May 31, 2019 types 14
            Call AddLineBP(CbNeckPt, CbHem)
        Else
            Select Case udtStyle.BNeckline
                Case 7, 14
                    ' Uses the same neck-depth rule as the no-closure edge: one beyond the hem if
                    ' Cb minus depth falls below the hem Y, otherwise Cb - 3 when the depth is
                    ' under 3.
                    If (udtMeas.Cb - udtSetting.BNeckDepth) < CbHem.Y Then          'Jun 13, 2019
                        CbNeckPt.Y = CbHem.Y + 1.0                               'New May 23, 2019
                    Else
                        If udtSetting.BNeckDepth < 3 Then CbNeckPt.Y = udtMeas.Cb - 3.0
                    End If
                    Call AddLineBP(CbNeckPt, CbHem)                                     '<*> May 26, 2019
                    If udtSetting.SeamAll > 0.0 Then Call FinishBackHemAllowances(CbNeckPt, CbHem, BExtension) 'Aug 18, 2019
                Case Else
                    Call AddLineBP(CbNeckPt, CbHem)
                    ' Closure 2 adds a circle marking at the point Locate finds half the Cb
                    ' measurement along the neck-to-hem line.
                    If udtStyle.BClosure = 2 Then
                        Call Locate(CbNeckPt, CbHem, udtMeas.Cb / 2.0, P0)
                        Call CircleMarking(P0)
                    End If
                    ' A sloper styled as a Fitting Top gets a seam-allowance outline. A line
                    ' SeamAll outside the center line runs from hem Y to neck Y, and both ends are
                    ' joined back to the center line.
                    If giGarmentType = gtSloper Then
                        If udtStyleText.UStyle = "Fitting Top" Then                         'New Aug 25, 2019
                            dpP0.X = CbHem.X - udtSetting.SeamAll : dpP0.Y = CbHem.Y
                            dpP1.X = CbHem.X - udtSetting.SeamAll : dpP1.Y = CbNeckPt.Y
                            Call DrawCB(dpP0, dpP1)

                            dpP0.X = CbHem.X - udtSetting.SeamAll : dpP0.Y = CbNeckPt.Y
                            Call DrawCB(dpP0, CbNeckPt)

                            dpP1.X = CbHem.X - udtSetting.SeamAll : dpP1.Y = CbHem.Y
                            Call DrawCB(CbHem, dpP1)
                        End If
                    End If
                    ' The text is placed 0.25 inside the center line, against 0.125 in the other
                    ' closures. Neckline code 19 joins the short 0.1 offset list here.
                    Select Case udtStyle.BNeckline
                        Case 19, 20, 21, 23, 25, 27, 31, 32, 37, 40, 41, 42, 44, 45
                            dpP0.X = -(gdBodyWidth - 0.25) : dpP0.Y = CbNeckPt.Y - 0.1
                        Case Else
                            dpP0.X = -(gdBodyWidth - 0.25) : dpP0.Y = CbNeckPt.Y - 1.0
                    End Select
                    Call DrawCBText(dpP0)

                    If udtSetting.SeamAll > 0.0 Then                                    'Add Hemline Seams New Jul 26 2019
                        If giGarmentType <> gtSloper Then                                      'Overlay Pajama Jacket
                            If udtStyle.HemShape = 2 Then HemAllowance = udtSetting.SeamAll
                            ' Hem seams are drawn only when the garment is not a sloper, dress or
                            ' jumpsuit. One line runs from SeamAll outside at the hem to the
                            ' hem-allowance depth, and a horizontal line at that depth runs back
                            ' to the neck X.
                            If giGarmentType <> gtDress And giGarmentType <> gtJumpsuit Then
                                dpP0.X = CbNeckPt.X - udtSetting.SeamAll : dpP0.Y = CbHem.Y
                                dpP1.X = CbHem.X - udtSetting.SeamAll : dpP1.Y = CbHem.Y - HemAllowance
                                Call DrawHemlineSeam(dpP0, dpP1)

                                dpP0.X = CbNeckPt.X : dpP0.Y = CbHem.Y - HemAllowance
                                dpP1.X = CbHem.X - udtSetting.SeamAll : dpP1.Y = CbHem.Y - HemAllowance
                                Call DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Draws an overlapping back closure. The back neck and shoulder points are mirrored across the
    ''' center line, a short arc is added at the neck, a new shoulder line is built from the
    ''' mirrored points, and a curved side edge runs to the hem at the extension.
    ''' </summary>
    Friend Sub DrawBackOverlapClosure(ByVal BExtension As Double, ByVal CbNeckPt As modStructures.Point2d, ByVal BNeckPt As modStructures.Point2d, ByVal CbHem As modStructures.Point2d, ByVal HemAllowance As Double)

        Dim NewCbPt, NewBShldPt As New modStructures.Point2d
        ' Reflects the back neck point across X = -gdBodyWidth. For example, a body width of 8 and
        ' a neck X of -5.5 give -(8 + 2.5) = -10.5 at the same Y. The shoulder point below is
        ' reflected the same way.
        NewCbPt.X = -(gdBodyWidth + (gdBodyWidth - Math.Abs(gdpBNeckPt.X)))                 'Dec 14, 2018
        NewCbPt.Y = gdpBNeckPt.Y

        NewBShldPt.X = -(gdBodyWidth + (gdBodyWidth - Math.Abs(gdpBShldPt.X)))
        NewBShldPt.Y = gdpBShldPt.Y

        Call DrawCB(CbNeckPt, CbHem)                                                        'Dec 14, 2018
        dpP0.X = CbNeckPt.X + 0.125 : dpP0.Y = CbNeckPt.Y / 2.0
        DrawCBText(dpP0)                                                                    'Dec 14, 2018
        ' dpP1 sits 0.25 beyond the neck point. The new top line is an arc through the neck point,
        ' dpP1 and P0, where P0 comes from LocatePtArc with 0.5 toward the mirrored neck.
        dpP1.X = CbNeckPt.X - 0.25 : dpP1.Y = CbNeckPt.Y                                    'Dec 14, 2018
        Call LocatePtArc(NewCbPt, dpP1, CbNeckPt, 0.5, P0)                                  '<*> Done May 30, 2019
        Call AddArcBP(CbNeckPt, dpP1, P0)                                                   'New Top line
        Call LocatePtArc(CbNeckPt, dpP1, NewCbPt, 0.5 + udtSetting.SeamAll, P2)             'P2 Done verified Aug 15, 2019
        ' The shoulder point is found in three steps. First Locate moves 0.5 from the mirrored
        ' shoulder toward the mirrored neck. Then LinePt steps 0.5 at gdRAngle. Finally Locate
        ' measures gdFShLth from P0 toward that result, and the line joins P0 to it.
        Call Locate(NewBShldPt, NewCbPt, 0.5, P1)
        Call LinePt(P1, NewBShldPt, 0.5, gdRAngle, P1)                                      'New Point Shoulder/Side seam
        Call Locate(P0, P1, gdFShLth, P1)                                                   'Dec 14, 2018
        Call AddLineBP(P0, P1)

        ' This ties the extension to the shoulder point's X. For example, a P1.X of 2.0 and an
        ' extension of 1.5 make 1.5 < 3.0 true, so the extension becomes 1.0. Every point below
        ' uses the adjusted value.
        If BExtension < P1.X + 1.0 Then BExtension = P1.X - 1.0               'New March 17, 2019
        ' Both length groups draw the side edge as an arc from the shoulder point, bulging 0.25
        ' past the hem, to the extension at hem Y. Lengths 1 and 3 always close the hem with a
        ' plain line.
        Select Case udtStyle.ULength                                                        '<*> Done verified May 31, 2019
            Case 1, 3
                dpP0.X = -(gdBodyWidth + BExtension) : dpP0.Y = CbHem.Y

                dpP1.X = -(gdBodyWidth + BExtension) : dpP1.Y = CbHem.Y + 0.25
                Call AddArcBP(P1, dpP1, dpP0)                       'Side seam Nov 29, 2018
                dpP1.X = CbHem.X - BExtension : dpP1.Y = CbHem.Y                            'Dec 13, 2018
                Call AddLineBP(CbHem, dpP1)
            Case Else
                dpP0.X = -(gdBodyWidth + BExtension) : dpP0.Y = CbHem.Y
                dpP1.X = -(gdBodyWidth + BExtension) : dpP1.Y = CbHem.Y + 0.25
                Call AddArcBP(P1, dpP1, dpP0)                       'Side seam Nov 29, 2018

                ' For other lengths, a true hemline is drawn only with no hemline treatment and a
                ' zero CbExtension. Otherwise a plain line is drawn.
                If udtStyleText.HemlineTreatment = "None" And udtSetting.CbExtension = 0.0 Then                   'Nov 29, 2018
                    Call DrawHemline(CbHem, dpP0)                   'Dec 13, 2018
                Else : Call AddLineBP(CbHem, dpP0)                    'Dec 13, 2018
                End If                   'Nov 29, 2018
        End Select     'Dec 13, 2018

        'New get layer Aug 15, 2019
        If udtSetting.SeamAll > 0.0 And giComponentFlag <> 2 Then                               'New Aug 25, 2019
            ' The hem allowance outline matches the placket closure: a horizontal line at the
            ' allowance depth out to SeamAll past the extension, and a vertical line at that X.
            ' Hem shape 2 again uses SeamAll as the depth.
            If udtStyleText.HemlineTreatment = "None" Then
                If udtStyle.HemShape = 2 Then HemAllowance = udtSetting.SeamAll            'June 06, 2019
                dpP0.X = CbHem.X : dpP0.Y = CbHem.Y - HemAllowance
                dpP1.X = -(gdBodyWidth + BExtension + udtSetting.SeamAll) : dpP1.Y = CbHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)                                            'Hemline reverse side

                dpP0.X = -(gdBodyWidth + BExtension + udtSetting.SeamAll) : dpP0.Y = CbHem.Y
                dpP1.X = -(gdBodyWidth + BExtension + udtSetting.SeamAll) : dpP1.Y = CbHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)

            End If
        End If
    End Sub        'Dec 13, 2018


    ''' <summary>
    ''' Draws a center back from a neck point the caller supplies. The hem is shortened by the
    ''' center-back extension setting. It then hands off to the same closure routines, with a
    ''' simpler selection than DrawCenterBack.
    ''' </summary>
    Friend Sub DrawAlternateCenterBack(ByVal CbNeckPt As modStructures.Point2d,
                                   ByVal BackFinLength As Double, ByVal HemAllowance As Double, ByVal BExtension As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim CbHem As New modStructures.Point2d
        Dim BZFSet As Double = 0.0
        ' The hem Y is the finished length minus udtSetting.CbExtension. For example, a length of
        ' 24 with an extension of 2 puts the hem at Y 22.
        CbHem.X = -gdBodyWidth : CbHem.Y = BackFinLength - udtSetting.CbExtension 'Point at full finished length

        ' For a dress, the hem allowance is replaced by the seam allowance before any closure
        ' routine uses it.
        If giGarmentType = gtDress Then HemAllowance = udtSetting.SeamAll                         'New from Jun 05, 2019

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        ' A cut-on train draws one line to the hem for a dress, or to Y = 0 otherwise. It then
        ' switches to the lyUFront layer, and no closure is drawn.
        If udtStyleText.TrainStyle = "Cut On" Then              'May 31, 2019
            If giGarmentType = gtDress Then
                dpP1.X = -gdBodyWidth : dpP1.Y = BackFinLength          'Pajamas
            Else : dpP1.X = -gdBodyWidth : dpP1.Y = 0.0 'Knit Dress version
            End If
            Call AddLineBP(CbNeckPt, dpP1)
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

        Else
            ' Darts are drawn only for a back yoke with seam types 2, 3 or 4 on a seated figure,
            ' unlike DrawCenterBack, which draws them for any seated figure.
            If udtStyle.BYoke = True Then                   'New Jun 13, 2019
                Select Case udtStyle.YokeSeam
                    Case 2, 3, 4
                        If udtMeas.SeatedFigure Then Call DrawCenterBackDarts(CbNeckPt)
                    Case Else
                End Select
            End If

            ' Here closure 0 always goes to the no-closure routine, with no split by neckline
            ' code.
            Select Case udtStyle.BClosure
                Case 0
                    Call DrawBackNoClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)           '<*> Done with yokes May 16, 2019
                Case 1, 2
                    Call DrawBackZipperClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)     '<*> Done June 06, 2019
                Case 3
                    Call DrawBackPlacketClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)       '<*> Done June 06, 2019
                Case 4
                    Call DrawBackOverlapClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
            End Select
            ' The box pleat is drawn whenever the style requests it, whatever the value of
            ' giComponentFlag.
            If udtStyle.CbBoxPleat = True Then Call DrawCenterBackBoxPleat(CbNeckPt, CbHem)
        End If
    End Sub

End Module
