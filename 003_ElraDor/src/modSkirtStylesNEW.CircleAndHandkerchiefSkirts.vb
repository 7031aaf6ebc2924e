' Draws flat skirt pattern pieces into the active CAD drawing: a pleated back inset panel, a
' circle skirt, a handkerchief skirt and a chevron skirt front. Each routine first sets the layer
' and colour so that the entities it adds belong to that piece. It then derives coordinates from
' shared measurement, style and setting records. It writes them into shared scratch points (dpP0,
' dpP1, dpP2) just before each drawing call, so every call must follow its own assignments,
' because the scratch points still hold the previous call's values. Seams are requested only after
' a piece's outline lines exist, and labels come near the end.
Imports DevExpress.Utils
Imports System.Math
Partial Module modSkirtStylesNEW
    'Private variables

    Friend Sub NEWBackInsetPanelBtns()
        Dim numPleats As Integer
        Dim tempDouble As Double
        Dim sectionWidth As Double
        Dim pleatWidth As Double
        Dim topOfLeg As Double
        Dim temp1 As Point2d


        gActiveCAD.SetLayer(-1, lyYBack)
        gActiveCAD.SetColor(-1, colYBack)

        ' The panel gets one pleat at its centre and two pleats on each side, at one and two
        ' thirds of each half-width from the centre, which makes five in all.
        numPleats = 5

        pleatWidth = udtSetting.PleatWidth
        topOfLeg = udtSetting.KickPleatHeight

        ' Panel width is the dart position on both sides plus room for every pleat. For example, a
        ' dart position of 3 and a pleat width of 2 give 6 + 10 = 16.
        sectionWidth = (udtSetting.BTorsoDartPosition * 2) + (numPleats * pleatWidth)


        ' The panel's right edge sits at the back dart position, measured in from the negative
        ' body width, and the panel extends leftward by sectionWidth. For example, with a body
        ' width of 10, a dart position of 3 and a width of 16, the right edge is at -7, the centre
        ' at -15 and the left edge at -23.
        DartPt1.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        DartPt1.Y = topOfLeg

        temp1.X = DartPt1.X - (sectionWidth / 2)
        temp1.Y = topOfLeg

        BDartPt1.X = DartPt1.X - sectionWidth
        BDartPt1.Y = topOfLeg
        ' The two side edges run from the kick pleat height down to y = 0, and a top edge joins
        ' them at that height.
        dpP1.X = DartPt1.X
        dpP1.Y = 0
        AddLineBP(DartPt1, dpP1)
        AddLineBP(DartPt1, BDartPt1)
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        AddLineBP(BDartPt1, dpP1)
        dpP0.X = DartPt1.X
        dpP0.Y = 0
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        ' The hem runs along y = 0 between the two side edges.
        DrawHemline(dpP0, dpP1)
        dpP1.X = temp1.X
        dpP1.Y = 0
        ' The centre pleat line runs down the panel's middle, and its two legs sit half a pleat
        ' width on either side, from the top edge to the hem.
        DrawPleatCenter(temp1, dpP1)
        dpP0.X = temp1.X + (pleatWidth / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X + (pleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)
        dpP0.X = temp1.X - (pleatWidth / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X - (pleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        dpP0.X = DartPt1.X
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X
        dpP1.Y = DartPt1.Y
        ' Both points share one y, so LegLength is half the panel width. A third of it spaces the
        ' right-hand pleats, giving pleat centres at -12.333 and -9.667 for a width of 16.
        ' LegLength is a shared value and is overwritten here.
        LegLength = LINELENGTH(dpP0, dpP1)
        tempDouble = LegLength / 3
        dpP0.X = temp1.X + tempDouble
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X + tempDouble
        dpP1.Y = 0
        DrawPleatCenter(dpP0, dpP1)
        dpP0.X = temp1.X + tempDouble - (pleatWidth / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X + tempDouble - (pleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)
        dpP0.X = temp1.X + tempDouble + (pleatWidth / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X + tempDouble + (pleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        dpP0.X = temp1.X + (tempDouble * 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X + (tempDouble * 2)
        dpP1.Y = 0
        DrawPleatCenter(dpP0, dpP1)
        dpP0.X = temp1.X + (tempDouble * 2) - (pleatWidth / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X + (tempDouble * 2) - (pleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)
        dpP0.X = temp1.X + (tempDouble * 2) + (pleatWidth / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X + (tempDouble * 2) + (pleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        ' The left half has the same width, so the spacing comes out the same. It is recomputed
        ' here before the mirrored pleats are placed leftward from the centre.
        dpP0.X = BDartPt1.X
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X
        dpP1.Y = DartPt1.Y
        LegLength = LINELENGTH(dpP0, dpP1)
        tempDouble = LegLength / 3

        dpP0.X = temp1.X - tempDouble
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X - tempDouble
        dpP1.Y = 0
        DrawPleatCenter(dpP0, dpP1)
        dpP0.X = temp1.X - tempDouble - (pleatWidth / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X - tempDouble - (pleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)
        dpP0.X = temp1.X - tempDouble + (pleatWidth / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X - tempDouble + (pleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        dpP0.X = temp1.X - (tempDouble * 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X - (tempDouble * 2)
        dpP1.Y = 0
        DrawPleatCenter(dpP0, dpP1)
        dpP0.X = temp1.X - (tempDouble * 2) - (pleatWidth / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X - (tempDouble * 2) - (pleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)
        dpP0.X = temp1.X - (tempDouble * 2) + (pleatWidth / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = temp1.X - (tempDouble * 2) + (pleatWidth / 2)
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        ' With a seam allowance, the hem extension is drawn as two verticals set outward from each
        ' side edge by SeamAll. They run from the hem down to -HemWidth and are joined across the
        ' bottom, and then the general seams are added.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = 0
            dpP1.X = DartPt1.X + udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = BDartPt1.X - udtSetting.SeamAll
            dpP0.Y = 0
            dpP1.X = BDartPt1.X - udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = -udtSetting.HemWidth
            dpP1.X = BDartPt1.X - udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            AddSeams(lyYBack, colYBack, False)
        End If
        ' The label sits 2 units right of and 2 below the top-left corner.
        dpP0.X = BDartPt1.X + 2
        dpP0.Y = BDartPt1.Y - 2
        gsPieceName = "Pleated Panel"
        DrawText(dpP0, lyYBack)
        'Separate pieces
        dpP0.X = -15
        dpP0.Y = -2
        ' The finished panel is moved apart from other pieces on the back layer, using the offset
        ' (-15, -2) held in dpP0.
        SeparatePieces(lyYBack, dpP0)
    End Sub

    ''' <summary>
    ''' Draws one half-ring piece with two concentric arcs centred at (0, SkirtLen). The inner waist
    ''' arc has radius Radius, the outer hem arc has radius Radius + SkirtLen, and straight side
    ''' edges along y = SkirtLen join them.
    ''' </summary>
    Friend Sub NEWCircleSkirt()
        'Circular Style Skirt 

        Dim SkirtLen As Double
        Dim Radius As Double
        Dim Circumference As Double
        Dim iClosureType As Integer

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)
        ' Fills the front and back extension widths that the closure branches below use.
        GetExtensions(FExtension, BExtension)
        'Length
        Select Case giGarmentType
            Case gtDress 'Skirt
                iClosureType = udtStyle.UClosure

                Select Case udtStyle.ULength
                    Case 1
                        ' The inner arc is a half circle, so its length is pi × Radius. Here
                        ' Radius = C/(2·pi), so the arc length is C/2, the front plus back
                        ' stitched waist lengths. For example, 7 + 8 gives C = 30, Radius ≈ 4.775
                        ' and an arc of 15.
                        Circumference = (gdFStWaistLen + gdBStWaistLen) * 2
                        Radius = ((Circumference / 2) / (2 * pi)) * 2
                        Select Case udtStyleText.LStyle
                            Case "Circle"
                                SkirtLen = udtSetting.FinLength

                            Case "Yoked"
                                ' When LStyle is neither "Circle" nor "Yoked", SkirtLen keeps its
                                ' default of zero and the arcs coincide.
                                SkirtLen = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                        End Select

                    Case 2
                        ' The radius makes the half-circle arc equal to half the eased waist. For
                        ' example, a waist of 28 plus 2 ease gives Radius ≈ 4.775 and an arc of
                        ' 15.
                        Radius = (udtMeas.WaistCir + udtSetting.WaistEase) / (2 * pi)
                        Select Case udtStyleText.LStyle
                            Case "Circle"
                                SkirtLen = udtSetting.FinLength

                            Case "Yoked"
                                SkirtLen = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                        End Select

                    Case 3
                        Radius = ((gdEmpireFWaistLength + gdEmpireBWaistLength) * 2) / (2 * pi)
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                SkirtLen = udtSetting.FinLength - udtSetting.HipDepth
                            Case Else
                                ' For this length, a non-yoked skirt is lengthened by the waist
                                ' raise, and a yoked one is shortened by the hip depth alone.
                                SkirtLen = udtSetting.FinLength + udtSetting.RaiseWaist
                        End Select

                    Case 4
                        ' A contoured waist is sized from the stitched waist lengths, and any
                        ' other fit from the eased hip, so the waist arc equals half of that
                        ' measure.
                        Select Case udtStyle.WaistFit
                            Case 2 'contoured
                                Radius = ((gdFStWaistLen + gdBStWaistLen) * 2) / (2 * pi)
                            Case Else
                                Radius = (udtMeas.HipCir + udtSetting.HipEase) / (2 * pi)
                        End Select
                        ' Any ULength outside 1 to 4 matches no case, which leaves Radius and
                        ' SkirtLen at zero.
                        SkirtLen = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                End Select
            Case gtSkirt
                iClosureType = udtStyle.LClosure
                Select Case udtStyleText.LStyle
                    Case "Circle"
                        ' For the skirt garment, the arc is sized from the hip when LWaist is 1,
                        ' and otherwise from the waist. The shared front and back waist lengths
                        ' are overwritten with a quarter of the same measure.
                        If udtStyle.LWaist = 1 Then
                            Radius = (udtMeas.HipCir + udtSetting.HipEase) / (2 * pi)
                            gdFWaistLength = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
                            gdBWaistLength = gdFWaistLength
                        Else
                            Radius = (udtMeas.WaistCir + udtSetting.WaistEase) / (2 * pi)
                            gdFWaistLength = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)
                            gdBWaistLength = gdFWaistLength
                        End If

                        SkirtLen = udtSetting.FinLength

                    Case "Yoked"
                        Radius = (udtMeas.HipCir + udtSetting.HipEase) / (2 * pi)
                        ' A yoked skirt's length leaves out the front yoke depth, since the arc is
                        ' placed at the hip.
                        SkirtLen = udtSetting.FinLength - udtSetting.FYokeDepth
                End Select
        End Select

        ' The three points are the left end, the lowest point and the right end of the inner arc.
        ' For example, Radius 5 and SkirtLen 20 give (-5,20), (0,15) and (5,20).
        dpP0.X = -Radius
        dpP0.Y = SkirtLen
        dpP1.X = 0
        dpP1.Y = SkirtLen - Radius
        dpP2.X = Radius
        dpP2.Y = SkirtLen
        AddArcBP(dpP0, dpP1, dpP2)
        'create extensions on center back
        Select Case iClosureType
            ' These closures draw the left edge plainly and mark the right edge as centre front. A
            ' rectangle FExtension tall then runs above that right edge from the waist to the hem.
            Case 3, 4, 8, 12
                'front extension
                dpP0.X = -Radius
                dpP0.Y = SkirtLen
                dpP1.X = -(Radius + SkirtLen)
                dpP1.Y = SkirtLen
                AddLineBP(dpP0, dpP1)
                dpP0.X = Radius
                dpP0.Y = SkirtLen
                dpP1.X = Radius + SkirtLen
                dpP1.Y = SkirtLen
                DrawCF(dpP0, dpP1)
                dpP0.X = Radius
                dpP0.Y = SkirtLen + FExtension
                dpP1.X = SkirtLen + Radius
                dpP1.Y = SkirtLen + FExtension
                AddLineBP(dpP0, dpP1)
                dpP0.X = Radius
                dpP0.Y = SkirtLen
                dpP1.X = Radius
                dpP1.Y = SkirtLen + FExtension
                AddLineBP(dpP0, dpP1)
                dpP0.X = SkirtLen + Radius
                dpP0.Y = SkirtLen + FExtension
                dpP1.X = SkirtLen + Radius
                dpP1.Y = SkirtLen
                AddLineBP(dpP0, dpP1)

            ' This closure makes the extension rectangle one unit taller than FExtension. It also
            ' adds a second centre-front line at FExtension, so the fold and the extension edge
            ' are both marked.
            Case 5
                dpP0.X = -Radius
                dpP0.Y = SkirtLen
                dpP1.X = -(Radius + SkirtLen)
                dpP1.Y = SkirtLen
                AddLineBP(dpP0, dpP1)
                dpP0.X = Radius
                dpP0.Y = SkirtLen
                dpP1.X = Radius + SkirtLen
                dpP1.Y = SkirtLen
                DrawCF(dpP0, dpP1)
                dpP0.X = Radius
                dpP0.Y = SkirtLen + FExtension + 1
                dpP1.X = SkirtLen + Radius
                dpP1.Y = SkirtLen + FExtension + 1
                AddLineBP(dpP0, dpP1)
                dpP0.X = Radius
                dpP0.Y = SkirtLen
                dpP1.X = Radius
                dpP1.Y = SkirtLen + FExtension + 1
                AddLineBP(dpP0, dpP1)
                dpP0.X = SkirtLen + Radius
                dpP0.Y = SkirtLen + FExtension + 1
                dpP1.X = SkirtLen + Radius
                dpP1.Y = SkirtLen
                AddLineBP(dpP0, dpP1)
                dpP0.X = Radius
                dpP0.Y = SkirtLen + FExtension
                dpP1.X = Radius + SkirtLen
                dpP1.Y = SkirtLen + FExtension
                DrawCF(dpP0, dpP1)

            ' Every other closure gets plain straight side edges with no extension.
            Case Else
                dpP0.X = -Radius
                dpP0.Y = SkirtLen
                dpP1.X = -(Radius + SkirtLen)
                dpP1.Y = SkirtLen
                AddLineBP(dpP0, dpP1)
                dpP0.X = Radius
                dpP0.Y = SkirtLen
                dpP1.X = Radius + SkirtLen
                dpP1.Y = SkirtLen
                AddLineBP(dpP0, dpP1)
        End Select

        ' The outer hem arc passes through (0, -Radius), which is SkirtLen − (Radius + SkirtLen),
        ' so it is concentric with the waist arc.
        dpP0.X = -(Radius + SkirtLen)
        dpP0.Y = SkirtLen
        dpP1.X = 0
        dpP1.Y = -Radius
        dpP2.X = SkirtLen + Radius
        dpP2.Y = SkirtLen
        AddArcBP(dpP0, dpP1, dpP2)

        ' The style text sits 5 right of the centre and 10 below the side-edge line.
        dpP0.X = 5
        dpP0.Y = SkirtLen - 10
        gsPieceName = "Skirt Front/Back"
        giBodySideXData = 209
        DrawStyleText(dpP0, lyLFront)

        If udtSetting.SeamAll > 0 Then
            ' The seam call passes True here, while the pleated panel passes False.
            AddSeams(lyLFront, colLFront, True)
        End If

        ' Only yoked styles move the piece apart, offset downward by the finished length.
        If udtStyleText.LStyle = "Yoked" Then
            dpP0.X = 0
            dpP0.Y = -udtSetting.FinLength
            SeparatePieces(lyLFront, dpP0)
        End If
    End Sub


    ''' <summary>
    ''' Draws a square piece of side Radius + skirtLen whose top-left corner is cut by a
    ''' quarter-circle waist arc about the origin. Any exception is reported through GeneralError
    ''' under this method's name instead of propagating, and drawing stops at the failing step.
    ''' </summary>
    Friend Sub NEWHandkerchiefSkirt()
        Dim skirtLen As Double
        Dim Radius As Double
        Dim Circumference As Double
        Dim iClosureType As Integer

        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            GetExtensions(FExtension, BExtension)
            'Length
            Select Case giGarmentType
                Case gtDress 'Skirt
                    iClosureType = udtStyle.UClosure
                    Select Case udtStyle.ULength
                        Case 1
                            Circumference = (gdFStWaistLen + gdBStWaistLen) * 2
                            ' The waist is a quarter arc of length pi × Radius / 2. With Radius =
                            ' C/pi, that length is C/2. For example, C = 30 gives Radius ≈ 9.549
                            ' and an arc of 15.
                            Radius = (Circumference / (2 * pi)) * 2
                            Select Case udtStyleText.LStyle
                                Case "Handkerchief"
                                    skirtLen = udtSetting.FinLength
                                Case "Yoked"
                                    skirtLen = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                            End Select
                        Case 2
                            Radius = ((udtMeas.WaistCir + udtSetting.WaistEase) / (2 * pi)) * 2
                            Select Case udtStyleText.LStyle
                                Case "Handkerchief"
                                    skirtLen = udtSetting.FinLength
                                Case "Yoked"
                                    skirtLen = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                            End Select
                        Case 3
                            ' This case sizes from the shared front and back waist lengths. The
                            ' circle skirt routine uses the empire lengths at this point.
                            Radius = ((gdFWaistLength + gdBWaistLength) * 2 / (2 * pi)) * 2
                            Select Case udtStyleText.LStyle
                                Case "Yoked"
                                    skirtLen = (udtSetting.FinLength) - udtSetting.HipDepth
                                Case Else
                                    skirtLen = (udtSetting.FinLength) + udtSetting.RaiseWaist
                            End Select
                        Case 4
                            Select Case udtStyle.WaistFit
                                Case 2 'contoured
                                    ' A contoured waist here has no final doubling, so its quarter
                                    ' arc is a quarter of the stitched waist total. The hip branch
                                    ' likewise gives a quarter of the eased hip.
                                    Radius = (gdFStWaistLen + gdBStWaistLen) * 2 / (2 * pi)
                                Case Else
                                    Radius = (udtMeas.HipCir + udtSetting.HipEase) / (2 * pi)
                            End Select
                            skirtLen = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                    End Select
                Case gtTop, gtJacket
                    iClosureType = udtStyle.UClosure
                    ' Tops and jackets always use the eased waist doubled and the plain finished
                    ' length, without checking LStyle.
                    Radius = ((udtMeas.WaistCir + udtSetting.WaistEase) / (2 * pi)) * 2
                    skirtLen = udtSetting.FinLength
                Case gtSkirt
                    iClosureType = udtStyle.LClosure
                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Radius = ((udtMeas.HipCir + udtSetting.HipEase) / (2 * pi)) * 2
                            skirtLen = udtSetting.FinLength - udtSetting.FYokeDepth
                        Case "Handkerchief"
                            ' Doubling and then halving leaves (LowWaist + ease)/(2·pi). For
                            ' example, 28 + 2 gives Radius ≈ 4.775 and a quarter arc of 7.5.
                            Radius = (((udtSetting.LowWaist + udtSetting.WaistEase) / (2 * pi)) * 2) / 2
                            skirtLen = udtSetting.FinLength
                    End Select
            End Select
            ' The top edge runs along y = 0 from the arc's end to the square's corner, and its
            ' treatment depends on the closure. Codes 3, 4, 8 and 12 mark it as centre front and
            ' add an extension rectangle FExtension tall above it.
            Select Case iClosureType
                Case 3, 4, 8, 12
                    dpP0.X = Radius
                    dpP0.Y = 0
                    dpP1.X = Radius + skirtLen
                    dpP1.Y = 0
                    DrawCF(dpP0, dpP1)
                    dpP0.X = Radius
                    dpP0.Y = FExtension
                    dpP1.X = Radius + skirtLen
                    dpP1.Y = FExtension
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = Radius
                    dpP0.Y = FExtension
                    dpP1.X = Radius
                    dpP1.Y = 0
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = Radius + skirtLen
                    dpP0.Y = FExtension
                    dpP1.X = Radius + skirtLen
                    dpP1.Y = 0
                    AddLineBP(dpP0, dpP1)

                ' This closure makes the rectangle one unit taller and adds a second centre-front
                ' line at FExtension.
                Case 5
                    dpP0.X = Radius
                    dpP0.Y = 0
                    dpP1.X = Radius + skirtLen
                    dpP1.Y = 0
                    DrawCF(dpP0, dpP1)
                    dpP0.X = Radius
                    dpP0.Y = FExtension + 1
                    dpP1.X = Radius + skirtLen
                    dpP1.Y = FExtension + 1
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = Radius
                    dpP0.Y = FExtension + 1
                    dpP1.X = Radius
                    dpP1.Y = 0
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = Radius + skirtLen
                    dpP0.Y = FExtension + 1
                    dpP1.X = Radius + skirtLen
                    dpP1.Y = 0
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = Radius
                    dpP0.Y = FExtension
                    dpP1.X = Radius + skirtLen
                    dpP1.Y = FExtension
                    DrawCF(dpP0, dpP1)

                Case Else
                    dpP0.X = Radius
                    dpP0.Y = 0
                    dpP1.X = Radius + skirtLen
                    dpP1.Y = 0
                    AddLineBP(dpP0, dpP1)
            End Select


            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = -Radius
            dpP2.X = Radius
            dpP2.Y = 0
            ' P0 comes from LinePt, given the origin, (0, -Radius), the distance Radius and
            ' gd45Angle. It serves as the middle point of the waist arc from (0, -Radius) to
            ' (Radius, 0).
            LinePt(dpP0, dpP1, Radius, gd45Angle, P0)
            AddArcBP(dpP1, P0, dpP2)

            If udtStyleText.LStyle = "Yoked" Then
                ' Yoked styles get a filled marker halfway along the waist arc, found from the
                ' arc's full length.
                LegLength = LENGTHOFARC(dpP1, P0, dpP2)
                LocatePtArc(dpP1, P0, dpP2, LegLength / 2, dpP0)
                FilledRectangleMarking(dpP0)
            End If
            ' The remaining three sides close the square: down the left side from the arc, across
            ' the bottom, and up the right side to y = 0. For example, Radius 4 and skirtLen 20
            ' give a 24 × 24 square.
            dpP0.X = 0
            dpP0.Y = -Radius
            dpP1.X = 0
            dpP1.Y = -(Radius + skirtLen)
            AddLineBP(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = -(Radius + skirtLen)
            dpP1.X = Radius + skirtLen
            dpP1.Y = -(Radius + skirtLen)
            AddLineBP(dpP0, dpP1)

            dpP0.X = Radius + skirtLen
            dpP0.Y = -(Radius + skirtLen)
            dpP1.X = Radius + skirtLen
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)

            ' The right-hand side line is the last entity added, and it is tagged with a copy
            ' count of 3.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetNumCopiesXData(glEHandle0, 3)

            If udtSetting.SeamAll > 0 Then
                AddSeams(lyLFront, colLFront, True)
            End If

            ' The label is placed at (Radius, -Radius), just inside the arc's corner.
            dpP0.X = Radius
            dpP0.Y = -Radius
            gsPieceName = "Handkerchief Skirt"
            DrawStyleText(dpP0, lyLFront)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Draws one chevron band whose centre-front edge sits 4 units lower than its side edge. The
    ''' band's height is set by the tier count, and the back piece is drawn afterwards.
    ''' </summary>
    Friend Sub NEWChevronSkirtFront()

        Dim FSideHem As Point2d
        Dim FSideHip As Point2d
        Dim FSideTop As Point2d

        Dim tempDouble As Double

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)
        GetHip(FHip, BHip)

        CfWaistPt.X = 0
        ' The centre-front waist point is 4 below the side waist, which gives the chevron slope.
        ' For example, a finished length of 30 and a yoke depth of 6 put the side waist at y = 24
        ' and the centre front at y = 20.
        CfWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth - 4
        FSideWaist.X = -FHip
        FSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth


        ' The side's lower point is the side waist height divided by a tier factor, and the
        ' centre-front lower point (FSideHem, at x = 0) is 4 below that. With a side waist of 24,
        ' one tier gives 16 and 12, two tiers give about 17.98, and three give 19.2. A NumTiers
        ' outside 1 to 3 matches no case, so none of these points is set here.
        Select Case udtStyle.NumTiers
            Case 1
                CfHem.X = 0
                CfHem.Y = FSideWaist.Y - 4
                FSideHem.X = 0
                FSideHem.Y = (FSideWaist.Y / 1.5) - 4
                FSideTop.X = -FHip
                FSideTop.Y = FSideWaist.Y
                FSideHip.X = -FHip
                FSideHip.Y = FSideWaist.Y / 1.5
            Case 2
                CfHem.X = 0
                CfHem.Y = FSideWaist.Y - 4
                FSideHem.X = 0
                FSideHem.Y = (FSideWaist.Y / 1.335) - 4
                FSideTop.X = -FHip
                FSideTop.Y = FSideWaist.Y
                FSideHip.X = -FHip
                FSideHip.Y = FSideWaist.Y / 1.335

            Case 3
                CfHem.X = 0
                CfHem.Y = FSideWaist.Y - 4
                FSideHem.X = 0
                FSideHem.Y = (FSideWaist.Y / 1.25) - 4
                FSideTop.X = -FHip
                FSideTop.Y = FSideWaist.Y
                FSideHip.X = -FHip
                FSideHip.Y = FSideWaist.Y / 1.25
        End Select


        ' Closures 0, 1 and 6 draw the centre-front edge as CF and tag it as a mirror line. Every
        ' other closure draws a plain line.
        Select Case udtStyle.LClosure
            Case 0, 1, 6
                DrawCF(CfWaistPt, FSideHem)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
            Case Else
                AddLineBP(CfWaistPt, FSideHem)
        End Select

        AddLineBP(FSideWaist, CfWaistPt)
        ' The waist line just drawn is tagged with a copy count of NumTiers + 1, that is 2, 3 or
        ' 4.
        Select Case udtStyle.NumTiers
            Case 1
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetNumCopiesXData(glEHandle0, 2)
            Case 2
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetNumCopiesXData(glEHandle0, 3)
            Case 3
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetNumCopiesXData(glEHandle0, 4)
        End Select
        AddLineBP(FSideWaist, FSideHip)
        AddLineBP(FSideHem, FSideHip)
        ' The side edge and the lower edge close the band before any seams are added.
        If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, False)

        'Text
        dpP0.X = -3
        ' The piece name goes 3 left of centre front, a quarter unit below the centre-front waist,
        ' and the cutting note goes 2 units lower.
        dpP0.Y = CfWaistPt.Y - (1 / 4)
        gsPieceName = "Skirt Front"
        DrawText(dpP0, lyLFront)
        dpP0.Y = dpP0.Y - 2
        ' Tier counts 1, 2 and 3 set the cutting note to Three, Four and Five. Closures 1 and 6
        ' add "On Fold".
        Select Case udtStyle.NumTiers
            Case 1
                Select Case udtStyle.LClosure
                    Case 1, 6
                        gsPieceName = "Cut Three On Fold"
                    Case Else
                        gsPieceName = "Cut Three"
                End Select
            Case 2
                Select Case udtStyle.LClosure
                    Case 1, 6
                        gsPieceName = "Cut Four On Fold"
                    Case Else
                        gsPieceName = "Cut Four"
                End Select
            Case 3
                Select Case udtStyle.LClosure
                    Case 1, 6
                        gsPieceName = "Cut Five On Fold"
                    Case Else
                        gsPieceName = "Cut Five"
                End Select
        End Select

        DrawTextToAngle(dpP0, 0)
        ' The back piece is drawn only once the front and all its labels are finished.
        ChevronSkirtBack()
    End Sub
End Module
