''' <summary>
''' Draws yoke pattern pieces into the CAD drawing, front and back, for neckline, armscye, chest,
''' shoulder, decorative and tuxedo yokes. Each routine works in the same order: it draws the
''' neckline and shoulder through helper routines, then any armscye arcs, then the yoke's lower
''' edge, places the label, adds seam allowance when SeamAll is positive, and finally moves the
''' piece with SeparatePieces. In the armscye, chest and shoulder yokes and the neckline back yoke,
''' udtStyle.YokeStyle 2 bends the lower edge into an arc through a point 0.25 in from the centre
''' line instead of drawing a straight line; the chest yokes and the tuxedo yoke also treat style 3
''' separately. Front pieces sit at X = 0 and extend to negative X, while back pieces have their
''' centre edge at X = -gdBodyWidth. The front routines set the front layer and colour themselves,
''' and the back routines set neither. The routines also write shared globals such as gdFShLth,
''' gdFArmTop, gdBArmTop and the armscye totals.
''' </summary>
Module modYokes
    ''' <summary>
    ''' Scratch points shared by every routine; each routine assigns a point before reading it, so
    ''' nothing carries over between calls.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As Point2d
    Dim BSideWaist, UarmMid, ArmscyeTop As Point2d
    ''' <summary>
    ''' Set to FYokeDepth - FNeckDepth by several front routines; for example, 9 and 3 give 6.
    ''' </summary>
    Dim YokeCfLength As Double
    Dim MidChest As Point2d
    ''' <summary>
    ''' Distance used only by the tuxedo yoke's curved style to trim the shoulder leg.
    ''' </summary>
    Dim LegLength As Double
    ''' <summary>
    ''' P0 receives the point computed by Locate in the decorative and tuxedo yokes.
    ''' </summary>
    Dim P0, P1 As Point2d
    ''' <summary>
    ''' Holds the result of gActiveCAD.Last in DecoYokeFront.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Front neckline yoke: neckline, shoulder and upper armscye, closed by a straight line from
    ''' centre front to ArmscyeTop; YokeStyle is not consulted here.
    ''' </summary>
    Friend Sub NecklineYokeFront(ByVal ShoulderPt As Point2d, _
                                                           ByVal ArmscyeTop As Point2d, _
                                                           ByVal UarmMid As Point2d, _
                                                           ByVal LArmMid As Point2d, _
                                                           ByVal FArmDepth As Point2d, _
                                                           ByVal BustAdj As Double, _
                                                           ByVal YokeDepth As Double)

        ' ----- Draw Neckline -----
        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)
        ' The neckline is drawn first, and the shoulder line below starts at gdpFNeckPt, so that
        ' global must hold the front neck point by this step.
        DrawYokeFrontNeckline(YokeDepth, BustAdj)

        ' ShoulderPt fills the last three arguments, so the shoulder line runs straight from the
        ' neck point to ShoulderPt.
        DrawFrontShoulderLine(gdpFNeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
        ' The shoulder length is stored globally as the straight distance from gdpFNeckPt to
        ' ShoulderPt.
        gdFShLth = LINELENGTH(gdpFNeckPt, ShoulderPt)

        ' ----- Draw Armscye -----
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        ' Only the upper armscye, from the shoulder through UarmMid to ArmscyeTop, is measured;
        ' this piece has no lower armscye.
        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        ' ----- Draw Neckline to Armscye at CF -----
        dpP0.X = 0 : dpP0.Y = YokeDepth
        ' The lower edge starts on centre front at the yoke depth, e.g. (0, 12) for YokeDepth 12,
        ' and runs straight to ArmscyeTop.
        AddLineBP(dpP0, ArmscyeTop)

        '----- Place Piece Label ---
        dpP0.X = -4 : dpP0.Y = YokeDepth
        gsPieceName = "Yoke Front"
        ' The label goes 4 units left of centre front at the yoke depth; gsPieceName is assigned
        ' first because DrawText is given only a position and a layer.
        DrawText(dpP0, lyYFront)

        ' A SeamAll of zero or less skips the seam allowance entirely.
        If (udtSetting.SeamAll > 0) Then
            AddSeams(lyYFront, colYFront, True)
        End If

        ' The separation offset is 10 in Y for jumpsuits and 5 otherwise, with no X shift for the
        ' front.
        Select Case giGarmentType
            Case gtJumpsuit
                dpP0.X = 0 : dpP0.Y = 10
            Case Else
                dpP0.X = 0 : dpP0.Y = 5

        End Select
        SeparatePieces(lyYFront, dpP0)

    End Sub

    ''' <summary>
    ''' Back counterpart of the neckline yoke, with the centre back edge at X = -gdBodyWidth and an
    ''' optional curved lower edge.
    ''' </summary>
    Friend Sub NecklineYokeBack(ByVal BNeckPt As Point2d, _
                                                          ByVal ShoulderPt As Point2d, _
                                                          ByVal UarmMid As Point2d, _
                                                          ByVal ArmscyeTop As Point2d, _
                                                          ByVal BArmDepth As Point2d, _
                                                          ByVal YokeDepth As Double)

        ' ----- Draw Neckline -----
        DrawYokeBackNeckline(YokeDepth)
        ' The shoulder length is not measured here, unlike in the front routine.
        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        ' ----- Draw Armscye -----
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        ' ----- Draw Neckline to Armscye at CF and Waist -----
        Select Case udtStyle.YokeStyle
            ' Example: with gdBodyWidth 10 and YokeDepth 8, the arc runs from (-10, 8) through
            ' (-9.75, 8) to ArmscyeTop, so it leaves the back edge almost level before curving up.
            Case 2 'Waist Dart
                dpP0.X = -gdBodyWidth : dpP0.Y = YokeDepth
                dpP1.X = -(gdBodyWidth - 0.25) : dpP1.Y = YokeDepth
                AddArcBP(dpP0, dpP1, ArmscyeTop)

            Case Else
                dpP0.X = -gdBodyWidth : dpP0.Y = YokeDepth
                AddLineBP(dpP0, ArmscyeTop)

        End Select

        '----- Place Piece Label ---
        dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = YokeDepth
        ' The label sits 3 units inside the back edge, e.g. at X = -7 for a body width of 10.
        gsPieceName = "Yoke Back"
        DrawText(dpP0, lyYBack)
        If (udtSetting.SeamAll > 0) Then
            AddSeams(lyYBack, colYBack, True)
        End If

        ' Back pieces shift in X by gdBackXOffset; Y follows the same 10 or 5 rule as the front.
        Select Case giGarmentType
            Case gtJumpsuit
                dpP0.X = gdBackXOffset : dpP0.Y = 10
            Case Else
                dpP0.X = gdBackXOffset : dpP0.Y = 5
        End Select
        SeparatePieces(lyYBack, dpP0)

    End Sub


    ''' <summary>
    ''' Front armscye yoke; it matches the neckline yoke except that style 2 curves the lower edge
    ''' and the label is placed from ArmscyeTop.
    ''' </summary>
    Friend Sub ArmscyeYokeFront(ByVal ShoulderPt As Point2d, _
                                                           ByVal ArmscyeTop As Point2d, _
                                                           ByVal UarmMid As Point2d, _
                                                           ByVal LArmMid As Point2d, _
                                                           ByVal FArmDepth As Point2d, _
                                                           ByVal BustAdj As Double, _
                                                           ByVal YokeDepth As Double)

        ' ----- Draw Neckline -----
        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)
        DrawYokeFrontNeckline(YokeDepth, BustAdj)

        DrawFrontShoulderLine(gdpFNeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
        gdFShLth = LINELENGTH(gdpFNeckPt, ShoulderPt)

        ' ----- Draw Armscye -----
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        ' ----- Draw Neckline to Armscye at CF and Waist -----
        Select Case udtStyle.YokeStyle
            Case 2
                dpP0.X = 0 : dpP0.Y = YokeDepth
                dpP1.X = -0.25 : dpP1.Y = YokeDepth
                ' The arc is drawn from ArmscyeTop to centre front, the reverse of the back
                ' routine's order, and passes 0.25 left of centre front at the yoke depth.
                AddArcBP(ArmscyeTop, dpP1, dpP0)

            Case Else
                dpP0.X = 0 : dpP0.Y = YokeDepth
                AddLineBP(dpP0, ArmscyeTop)

        End Select

        '----- Place Piece Label ---
        YokeCfLength = udtSetting.FYokeDepth - udtSetting.FNeckDepth
        ' The label is positioned 2 units past ArmscyeTop in Y rather than at the yoke depth.
        dpP0.X = -4 : dpP0.Y = ArmscyeTop.Y + 2
        gsPieceName = "Yoke Front"
        DrawText(dpP0, lyYFront)

        If (udtSetting.SeamAll > 0) Then
            AddSeams(lyYFront, colYFront, True)
        End If

        Select Case giGarmentType
            Case gtJumpsuit
                dpP0.X = 0 : dpP0.Y = 10
            Case Else
                dpP0.X = 0 : dpP0.Y = 5
        End Select
        SeparatePieces(lyYFront, dpP0)

    End Sub

    ' Calls GetHip
    Friend Sub ArmscyeYokeBack(ByVal BNeckPt As Point2d, _
                                                          ByVal ShoulderPt As Point2d, _
                                                          ByVal UarmMid As Point2d, _
                                                          ByVal ArmscyeTop As Point2d, _
                                                          ByVal BArmDepth As Point2d, _
                                                          ByVal YokeDepth As Double)

        ' The hip values start at zero and are handed to GetHip before any drawing.
        Dim dHipLine, dHipWidth As Double

        dHipLine = 0 : dHipWidth = 0
        GetHip(dHipLine, dHipWidth)

        ' ----- Draw Neckline -----
        DrawYokeBackNeckline(YokeDepth)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        ' ----- Draw Armscye -----
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        ' The lower edge below ends at the same ArmscyeTop that closes this arc.
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        ' ----- Draw Neckline to Armscye at CF and Waist -----
        Select Case udtStyle.YokeStyle
            Case 2
                dpP0.X = -gdBodyWidth : dpP0.Y = YokeDepth
                dpP1.X = -(gdBodyWidth - 0.25) : dpP1.Y = YokeDepth
                ' As in the neckline back yoke, style 2 bends the edge through a point 0.25 in
                ' from centre back.
                AddArcBP(dpP0, dpP1, ArmscyeTop)

            Case Else
                dpP0.X = -gdBodyWidth : dpP0.Y = YokeDepth
                AddLineBP(dpP0, ArmscyeTop)

        End Select

        '----- Place Piece Label ---
        dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = ArmscyeTop.Y + 2
        gsPieceName = "Yoke Back"
        DrawText(dpP0, lyYBack)
        If (udtSetting.SeamAll > 0) Then
            AddSeams(lyYBack, colYBack, True)
        End If

        ' GetSeparatePiecesBackOffset fills dpP0 and only its Y is overwritten afterwards, so the
        ' X it supplies is kept.
        GetSeparatePiecesBackOffset(dpP0)
        Select Case giGarmentType
            Case gtJumpsuit
                dpP0.Y = 10
            Case Else
                dpP0.Y = 5
        End Select
        SeparatePieces(lyYBack, dpP0)

    End Sub

    ''' <summary>
    ''' Front chest yoke bounded below by YokeSsPt; it draws the full armscye down to FArmDepth and
    ''' closes with a side line from FArmDepth to YokeSsPt.
    ''' </summary>
    Friend Sub ChestYokeFront(ByVal ShoulderPt As Point2d, _
                                                         ByVal YokeSsPt As Point2d, _
                                                         ByVal ArmscyeTop As Point2d, _
                                                         ByVal UarmMid As Point2d, _
                                                         ByVal LArmMid As Point2d, _
                                                         ByVal FArmDepth As Point2d, _
                                                         ByVal BustAdj As Double)

        Dim dCfLth As Double = 0

        ' ----- Draw Neckline -----
        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)
        ' Styles 2 and 3 raise the centre front end by FYokeDepth; for example, YokeSsPt.Y 14 and
        ' FYokeDepth 3 give a neckline length of 11, and the other styles use 14.
        Select Case udtStyle.YokeStyle
            Case 2, 3
                dCfLth = YokeSsPt.Y - udtSetting.FYokeDepth
            Case Else
                dCfLth = YokeSsPt.Y
        End Select

        DrawYokeFrontNeckline(dCfLth, BustAdj)
        DrawFrontShoulderLine(gdpFNeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
        gdFShLth = LINELENGTH(gdpFNeckPt, ShoulderPt)


        ' ----- Draw Armscye -----
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        ' LArmMid is ByVal, so overwriting it here changes only the local copy; the new point lies
        ' 0.25 from ArmscyeTop in Y on the same X.
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
        gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
        ' The total front armscye is the upper arc plus the lower arc just measured.
        gdFArmLength = gdFArmTop + gdFArmBot

        ' The front marks ArmscyeTop with a filled rectangle, and the chest back yoke uses a
        ' filled circle.
        FilledRectangleMarking(ArmscyeTop)

        ' ----- Draw Neckline to Armscye at CF and Waist -----
        Select Case udtStyle.YokeStyle
            ' Style 3 draws a straight line from the raised centre front point to YokeSsPt, style
            ' 2 draws an arc, and the other styles run level at YokeSsPt.Y.
            Case 3
                dpP0.X = 0 : dpP0.Y = YokeSsPt.Y - udtSetting.FYokeDepth
                AddLineBP(dpP0, YokeSsPt)

            Case 2
                dpP0.X = 0 : dpP0.Y = YokeSsPt.Y - udtSetting.FYokeDepth
                dpP1.X = -0.25 : dpP1.Y = YokeSsPt.Y - udtSetting.FYokeDepth
                AddArcBP(YokeSsPt, dpP1, dpP0)

            Case Else
                dpP0.X = 0 : dpP0.Y = YokeSsPt.Y
                AddLineBP(dpP0, YokeSsPt)
        End Select
        ' This side line closes the piece between the armscye bottom and the yoke's side point.
        AddLineBP(FArmDepth, YokeSsPt) 'to armscye

        YokeCfLength = udtSetting.FYokeDepth - udtSetting.FNeckDepth
        '----- Place Piece Label ---
        dpP0.X = -4 : dpP0.Y = ArmscyeTop.Y
        gsPieceName = "Yoke Front"
        DrawText(dpP0, lyYFront)
        If (udtSetting.SeamAll > 0) Then
            AddSeams(lyYFront, colYFront, True)
        End If

        Select Case giGarmentType
            Case gtJumpsuit
                dpP0.X = 0 : dpP0.Y = 10
            Case Else
                dpP0.X = 0 : dpP0.Y = 5
        End Select
        SeparatePieces(lyYFront, dpP0)

    End Sub

    ' Calls GetHip
    Friend Sub ChestYokeBack(ByVal BNeckPt As Point2d, _
                                                        ByVal ShoulderPt As Point2d, _
                                                        ByVal YokeSsPt As Point2d, _
                                                        ByVal UarmMid As Point2d, _
                                                        ByVal ArmscyeTop As Point2d, _
                                                        ByVal BArmDepth As Point2d)

        ' The back chest yoke uses BYokeDepth where the front uses FYokeDepth.
        Dim dHipLine, dHipWidth, dCfLth As Double

        dCfLth = 0 : dHipLine = 0 : dHipWidth = 0
        ' ----- Draw Neckline -----
        Select Case udtStyle.YokeStyle
            ' Example: YokeSsPt.Y 14 and BYokeDepth 2 give 12 for styles 2 and 3.
            Case 2, 3
                dCfLth = YokeSsPt.Y - udtSetting.BYokeDepth
            Case Else
                dCfLth = YokeSsPt.Y
        End Select

        GetHip(dHipLine, dHipWidth)
        DrawYokeBackNeckline(dCfLth)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        ' ----- Draw Armscye -----
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        ' dpP1 serves as the lower armscye's middle point, 0.25 from ArmscyeTop in Y.
        dpP1.X = ArmscyeTop.X : dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        ' The total back armscye combines the upper and lower arcs.
        gdBArmLength = gdBArmTop + gdBArmBot

        FilledCircleMarking(ArmscyeTop)

        ' The side line from the armscye bottom is drawn before the lower edge, which is the
        ' opposite order to the front.
        AddLineBP(BArmDepth, YokeSsPt) 'to armscye

        ' ----- Draw Neckline to Armscye at CF and Waist -----
        Select Case udtStyle.YokeStyle
            Case 3
                ' Like the front, style 3 drops straight from the raised centre back point to
                ' YokeSsPt.
                dpP0.X = -gdBodyWidth : dpP0.Y = YokeSsPt.Y - udtSetting.BYokeDepth
                AddLineBP(dpP0, YokeSsPt)

            Case 2
                dpP0.X = -gdBodyWidth : dpP0.Y = YokeSsPt.Y - udtSetting.BYokeDepth
                dpP1.X = -(gdBodyWidth - 0.25) : dpP1.Y = YokeSsPt.Y - udtSetting.BYokeDepth
                AddArcBP(dpP0, dpP1, YokeSsPt)

            Case Else
                dpP0.X = -gdBodyWidth : dpP0.Y = YokeSsPt.Y
                AddLineBP(dpP0, YokeSsPt)
        End Select

        '----- Place Piece Label ---
        dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = YokeSsPt.Y + 2
        ' The label sits 2 inside the back edge and 2 past YokeSsPt in Y.
        gsPieceName = "Yoke Back"
        DrawText(dpP0, lyYBack)
        If (udtSetting.SeamAll > 0) Then
            AddSeams(lyYBack, colYBack, True)
        End If
        GetSeparatePiecesBackOffset(dpP0)
        Select Case giGarmentType
            Case gtJumpsuit
                dpP0.Y = 10
            Case Else
                dpP0.Y = 5
        End Select
        SeparatePieces(lyYBack, dpP0)

    End Sub

    ''' <summary>
    ''' Front shoulder yoke: the lower edge ends at ShoulderPt itself, and no armscye is drawn even
    ''' though armscye points are passed in.
    ''' </summary>
    Friend Sub ShoulderYokeFront(ByVal NeckPt As Point2d, _
                                                            ByVal ShoulderPt As Point2d, _
                                                            ByVal ArmscyeTop As Point2d, _
                                                            ByVal UarmMid As Point2d, _
                                                            ByVal LArmMid As Point2d, _
                                                            ByVal FArmDepth As Point2d, _
                                                            ByVal BustAdj As Double, _
                                                            ByVal YokeDepth As Double)

        ' ----- Draw Neckline -----
        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)
        DrawYokeFrontNeckline(YokeDepth, BustAdj)

        ' A plain line replaces DrawFrontShoulderLine here, so the shoulder length comes from
        ' NeckPt rather than gdpFNeckPt.
        AddLineBP(NeckPt, ShoulderPt)
        gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
        ' ----- Draw Neckline to Armscye at CF and Waist -----
        Select Case udtStyle.YokeStyle
            Case 2
                dpP0.X = 0 : dpP0.Y = YokeDepth
                dpP1.X = -0.25 : dpP1.Y = YokeDepth
                ' Style 2 arcs from ShoulderPt through (-0.25, YokeDepth) to centre front at the
                ' yoke depth.
                AddArcBP(ShoulderPt, dpP1, dpP0)

            Case Else
                dpP0.X = 0 : dpP0.Y = YokeDepth
                AddLineBP(dpP0, ShoulderPt)
        End Select

        '----- Place Piece Label ---
        YokeCfLength = udtSetting.FYokeDepth - udtSetting.FNeckDepth
        dpP0.X = -4 : dpP0.Y = ShoulderPt.Y - 1
        gsPieceName = "Yoke Front"
        DrawText(dpP0, lyYFront)
        If (udtSetting.SeamAll > 0) Then
            AddSeams(lyYFront, colYFront, True)
        End If
        ' Apart from jumpsuits, this piece separates by 4 in Y rather than 5.
        Select Case giGarmentType
            Case gtJumpsuit
                dpP0.X = 0 : dpP0.Y = 10
            Case Else
                dpP0.X = 0 : dpP0.Y = 4
        End Select
        SeparatePieces(lyYFront, dpP0)

    End Sub

    ' Calls GetHip
    Friend Sub ShoulderYokeBack(ByVal BNeckPt As Point2d, _
                                                       ByVal ShoulderPt As Point2d, _
                                                       ByVal UarmMid As Point2d, _
                                                       ByVal ArmscyeTop As Point2d, _
                                                       ByVal BArmDepth As Point2d, _
                                                       ByVal YokeDepth As Double)

        ' The hip values are zeroed and filled by GetHip before the neckline is drawn.
        Dim dHipLine, dHipWidth As Double

        dHipLine = 0 : dHipWidth = 0
        ' ----- Draw Neckline -----
        GetHip(dHipLine, dHipWidth)
        DrawYokeBackNeckline(YokeDepth)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        ' ----- Draw Neckline to Armscye at CF and Waist -----
        Select Case udtStyle.YokeStyle
            Case 2
                dpP0.X = -gdBodyWidth : dpP0.Y = YokeDepth
                dpP1.X = -(gdBodyWidth - 0.25) : dpP1.Y = YokeDepth
                ' The curved or straight lower edge ends at ShoulderPt, matching the front
                ' shoulder yoke.
                AddArcBP(dpP0, dpP1, ShoulderPt)

            Case Else
                dpP0.X = -gdBodyWidth : dpP0.Y = YokeDepth
                AddLineBP(dpP0, ShoulderPt)
        End Select

        '----- Place Piece Label ---
        dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = ShoulderPt.Y
        ' The label is placed level with ShoulderPt, 2 inside the back edge.
        gsPieceName = "Yoke Back"
        DrawText(dpP0, lyYBack)
        If (udtSetting.SeamAll > 0) Then
            AddSeams(lyYBack, colYBack, True)
        End If
        GetSeparatePiecesBackOffset(dpP0)
        Select Case giGarmentType
            Case gtJumpsuit
                dpP0.Y = 10
            Case Else
                dpP0.Y = 5
        End Select
        SeparatePieces(lyYBack, dpP0)

    End Sub

    ''' <summary>
    ''' Decorative front yoke built from measurements rather than a YokeDepth parameter: a centre
    ''' front line with an angled end, a neck arc, a shortened shoulder line and a diagonal lower
    ''' edge.
    ''' </summary>
    Friend Sub DecoYokeFront(ByVal NeckPt As Point2d, _
                                                           ByVal ShoulderPt As Point2d, _
                                                           ByVal ArmscyeTop As Point2d, _
                                                           ByVal UarmMid As Point2d, _
                                                           ByVal LArmMid As Point2d, _
                                                           ByVal FArmDepth As Point2d, _
                                                           ByVal BustAdj As Double)
        Dim SideNeckPt As Point2d
        Dim dCfLth As Double '=Front NL - CF

        ' ----- Draw Neckline -----
        dCfLth = 0
        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)
        ' Example: with Cf 17 and FNeckDepth 3, dCfLth is 17 - 3 - 5 = 9.
        dCfLth = udtMeas.Cf - udtSetting.FNeckDepth - 5
        ' Continuing the example with BustAdj 0.5, the point lies on centre front at Y = 17 - 3 +
        ' 1 = 15.
        SideNeckPt.X = 0 : SideNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        ' DrawCF Neck to Armscye double line
        dpP0.X = 0 : dpP0.Y = SideNeckPt.Y + udtSetting.SeamAll
        ' The centre front line stops short by SeamAll + 0.25; with dCfLth 9 and SeamAll 0.5 it
        ' ends at Y = 12.25, and it starts SeamAll beyond the neck point.
        dpP1.X = 0 : dpP1.Y = dCfLth + 4 - (udtSetting.SeamAll + 0.25)
        DrawCF(dpP0, dpP1)

        ' The mirror data is attached only without a centre front box pleat; the handle is read
        ' right after DrawCF so it is taken before any other entity is drawn.
        If Not udtStyle.CFBoxPleat Then
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)
        End If

        ' The angled end runs from (-2, dCfLth + 2) to (0, dCfLth + 4), e.g. (-2, 11) to (0, 13).
        dpP0.X = -2 : dpP0.Y = dCfLth + 2
        dpP1.X = 0 : dpP1.Y = dCfLth + 4
        If udtSetting.SeamAll > 0 Then
            ' With a seam allowance, Locate gives P0 from dpP1, dpP0 and SeamAll; the stretch from
            ' P0 to dpP0 is a plain line and the stretch from dpP1 to P0 is drawn as centre front.
            Locate(dpP1, dpP0, udtSetting.SeamAll, P0)
            AddLineBP(P0, dpP0)
            DrawCF(dpP1, P0)
        Else
            AddLineBP(dpP0, dpP1)
        End If

        dpP1.X = -0.25 : dpP1.Y = SideNeckPt.Y
        ' The neck arc runs from NeckPt through a point 0.25 off centre front to the centre front
        ' neck point, and its length is stored globally.
        AddArcBP(NeckPt, dpP1, SideNeckPt)
        gdFNeckLength = LENGTHOFARC(NeckPt, dpP1, SideNeckPt)

        ' SideNeckPt is passed to LocateMid and then serves as the end of the shoulder line, the
        ' lower edge and the label position, so this call must follow the neck arc that used the
        ' old value.
        LocateMid(NeckPt, ShoulderPt, SideNeckPt)
        AddLineBP(NeckPt, SideNeckPt)
        ' The stored shoulder length is measured to the full ShoulderPt, not to the end of the
        ' shorter line just drawn.
        gdFShLth = LINELENGTH(NeckPt, ShoulderPt)


        dpP0.X = -2 : dpP0.Y = dCfLth + 2
        ' The lower edge runs from the angled end's outer point to SideNeckPt.
        AddLineBP(dpP0, SideNeckPt)

        YokeCfLength = udtSetting.FYokeDepth - udtSetting.FNeckDepth
        '----- Place Piece Label ---
        dpP0.X = -4 : dpP0.Y = SideNeckPt.Y - 1
        gsPieceName = "Yoke Front"
        DrawText(dpP0, lyYFront)
        If (udtSetting.SeamAll > 0) Then
            AddSeams(lyYFront, colYFront, True)
        End If
        Select Case giGarmentType
            Case gtJumpsuit
                dpP0.X = 0 : dpP0.Y = 10
            Case Else
                dpP0.X = 0 : dpP0.Y = 4
        End Select
        SeparatePieces(lyYFront, dpP0)

    End Sub

    ''' <summary>
    ''' Front tuxedo yoke: the shoulder runs only to MidShlth, and the lower edge meets it either as
    ''' a curve, a straight line from centre front or a corner.
    ''' </summary>
    Friend Sub TuxedoYokeFront(ByVal NeckPt As Point2d, _
                                                             ByVal MidShlth As Point2d, _
                                                             ByVal BustAdj As Double, _
                                                             ByVal YokeDepth As Double)
        ' ----- Draw Neckline -----
        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)
        DrawYokeFrontNeckline(YokeDepth, BustAdj)

        AddLineBP(NeckPt, MidShlth)
        ' ----- Draw Neckline to Armscye at CF and Waist -----
        Select Case udtStyle.YokeStyle
            Case 2 'This is a curve Shoulder
                ' Example: MidShlth.X -5 puts dpP0 at X = -4, so LegLength is 4 to centre front.
                dpP0.X = MidShlth.X + 1 : dpP0.Y = YokeDepth
                dpP1.X = 0 : dpP1.Y = YokeDepth
                LegLength = LINELENGTH(dpP0, dpP1)
                ' Locate gives P0 from dpP0, MidShlth and LegLength, and P0 then joins MidShlth
                ' with a straight leg.
                Locate(dpP0, MidShlth, LegLength, P0)
                AddLineBP(P0, MidShlth)
                dpP2.X = -0.25 : dpP2.Y = YokeDepth
                ' The arc starts at centre front, passes 0.25 off it at the yoke depth, and ends
                ' at P0.
                AddArcBP(dpP1, dpP2, P0)

            Case 3
                dpP0.X = 0 : dpP0.Y = YokeDepth
                ' Style 3 draws one straight line from centre front to MidShlth.
                AddLineBP(dpP0, MidShlth)

            Case Else
                ' The other styles form a corner 1 unit right of MidShlth.X at the yoke depth,
                ' then run level to centre front.
                dpP0.X = MidShlth.X + 1 : dpP0.Y = YokeDepth
                AddLineBP(dpP0, MidShlth)
                dpP1.X = 0 : dpP1.Y = YokeDepth
                AddLineBP(dpP0, dpP1)

        End Select

        '----- Place Piece Label ---
        dpP0.X = -4 : dpP0.Y = MidShlth.Y - 1
        gsPieceName = "Yoke Front"
        DrawText(dpP0, lyYFront)
        If (udtSetting.SeamAll > 0) Then
            AddSeams(lyYFront, colYFront, True)
        End If

        ' Unlike the other front yokes, this piece also shifts 4 in X when separated.
        Select Case giGarmentType
            Case gtJumpsuit
                dpP0.X = 4 : dpP0.Y = 10
            Case Else
                dpP0.X = 4 : dpP0.Y = 4
        End Select
        SeparatePieces(lyYFront, dpP0)

    End Sub


End Module
