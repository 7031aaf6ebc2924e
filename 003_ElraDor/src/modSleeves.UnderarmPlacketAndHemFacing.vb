' Draws two sleeve pattern pieces into the active CAD drawing. One piece is the sleeve body from
' the underarm points down to the wrist: an optional split into upper and lower pieces, underarm
' side plackets, the hem, and the grainline. The other is a hem facing piece drawn on the cuff
' layer. Both routines read and write module-level points (BUArmPt, FUarmPt, BWristPt, FWristPt,
' P0–P5, dpP0, dpP1) and the udtSetting and udtStyle records. Each switches the layer and colour
' while it draws and sets them back to lySleeve after its cuff or short-sleeve work. Any exception
' is passed to GeneralError with the method name.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Reflection.MethodBase
Partial Module modSleeves

    ''' <summary>
    ''' Expects BUArmPt and FUarmPt to be set before the call. Also writes gdFinWrist, gdBicepWidth
    ''' and gdSleeveOverarmLength for later use.
    ''' </summary>
    Friend Sub DrawSleeveUnderarmPlacket(ByVal SlvLength As Double, ByVal XOffset As Double)

        Dim UPFwdPt As Point2d
        Dim UPBckPt As Point2d
        ' Hem allowance passed to AddSleeveHem for the bottom edge of the upper piece when a
        ' detachable sleeve is split at UPFwdPt–UPBckPt.
        Dim dUPlay As Double = 1.5
        ' Front placket strip width, two button widths plus 3/8 plus seam allowance, so the back
        ' strip is one button width narrower. With ButtonWidth 0.5 and SeamAll 0.625, front = 2.0
        ' and back = 1.5.
        Dim dPlLenFwd As Double = udtSetting.ButtonWidth * 2 + 3 / 8 + udtSetting.SeamAll
        Dim dPlLenBck As Double = udtSetting.ButtonWidth + 3 / 8 + udtSetting.SeamAll

        Try

            ' Changes the shared setting, so every later reader of SleevePleatWidth sees 1 instead
            ' of 0.
            If udtSetting.SleevePleatWidth = 0 Then udtSetting.SleevePleatWidth = 1

            'Draw Bottom Of Sleeve
            GetWristPts(SlvLength, XOffset, BWristPt, FWristPt)

            'Front Sleeve
            Locate(BUArmPt, BWristPt, udtDefault.SleeveShortLen, UPBckPt)
            ' Both split points are placed udtDefault.SleeveShortLen along their own
            ' underarm-to-wrist seam. On slanted seams they land at different heights.
            Locate(FUarmPt, FWristPt, udtDefault.SleeveShortLen, UPFwdPt)

            ' Copies the back point's Y to the front point so the split line across the sleeve is
            ' level.
            UPFwdPt.Y = UPBckPt.Y

            ' Shape names are compared as exact strings. Any other text skips every drawing
            ' branch, but the bicep width, overarm length and non-detachable placket code after
            ' End Select still run.
            Select Case udtStyleText.SleeveHemShape
                Case "Straight", "Curved", "Pleated"

                    ' A detachable sleeve is drawn in two parts: the upper piece from underarm to
                    ' split line on the current layer, then the lower piece on lySleeveShort.
                    If udtStyle.SleeveDetachable Then
                        'Back Sleeve

                        If udtStyleText.UStyle = "Side Placket" Then 'Side Placket
                            ' With a side placket the underarm edges are drawn as markings rather
                            ' than outline lines, because the placket strips drawn below carry the
                            ' outer edge.
                            DrawMarkings(BUArmPt, UPBckPt)
                            DrawMarkings(FUarmPt, UPFwdPt)
                            AddLineBP(UPFwdPt, UPBckPt)
                        Else
                            AddLineBP(BUArmPt, UPBckPt)
                            AddLineBP(FUarmPt, UPFwdPt)

                            'Draw Bottom Of Sleeve
                            DrawHemline(UPFwdPt, UPBckPt)
                        End If

                        ' Only sleeves without a side placket get the 1.5 allowance at the split
                        ' line.
                        If udtStyleText.UStyle <> "Side Placket" Then
                            'Draw Bottom Of Sleeve
                            AddSleeveHem(UPFwdPt, UPBckPt, dUPlay)

                        End If

                        'For Side Placket
                        If udtStyleText.UStyle = "Side Placket" Then 'Side Placket

                            ' Each strip starts from points placed the strip width in from both
                            ' ends of the seam. These are turned about the seam ends by gdRAngle,
                            ' with opposite signs at the two ends so both land on the same side,
                            ' then joined into three new edges.
                            Locate(FUarmPt, UPFwdPt, dPlLenFwd, P0)
                            Locate(UPFwdPt, FUarmPt, dPlLenFwd, P1)

                            LinePt(FUarmPt, P0, dPlLenFwd, gdRAngle, P0)
                            LinePt(UPFwdPt, P1, dPlLenFwd, -gdRAngle, P1)

                            AddLineBP(P0, P1)
                            AddLineBP(FUarmPt, P0)
                            AddLineBP(UPFwdPt, P1)

                            ' Moves P0 and P1 to the midpoints of the strip's short edges, so
                            ' DrawMarkings runs down the middle of the strip.
                            LocateMid(FUarmPt, P0, P0)
                            LocateMid(UPFwdPt, P1, P1)

                            DrawMarkings(P0, P1)

                            Locate(BUArmPt, UPBckPt, dPlLenBck, P0)
                            Locate(UPBckPt, BUArmPt, dPlLenBck, P1)

                            LinePt(BUArmPt, P0, dPlLenBck, -gdRAngle, P0)
                            LinePt(UPBckPt, P1, dPlLenBck, gdRAngle, P1)

                            AddLineBP(P0, P1)
                            AddLineBP(BUArmPt, P0)
                            AddLineBP(UPBckPt, P1)

                            LocateMid(BUArmPt, P0, P0)
                            LocateMid(UPBckPt, P1, P1)

                            DrawMarkings(P0, P1)

                        End If

                        'Sleeve Layer
                        gActiveCAD.SetLayer(-1, lySleeveShort)
                        gActiveCAD.SetColor(-1, colSleeveShort)

                        'Sleeve Wrist
                        If udtStyleText.UStyle = "Side Placket" Then 'Side Placket
                            DrawMarkings(BWristPt, UPBckPt)
                            DrawMarkings(FWristPt, UPFwdPt)
                            AddLineBP(UPFwdPt, UPBckPt)
                        Else
                            AddLineBP(BWristPt, UPBckPt)
                            AddLineBP(FWristPt, UPFwdPt)
                        End If

                        ' Draws the split line as the top of the lower piece in every case.
                        AddLineBP(UPFwdPt, UPBckPt)

                        'Draw Bottom Of Sleeve
                        Select Case udtStyleText.SleeveHemShape
                            Case "Curved", "Pleated"

                                ' Curved and pleated shapes get their hem here for any cuff value.
                                ' The cuff branch below repeats the call only for other shapes, so
                                ' these two are not drawn twice.
                                DrawShirtSleeveHem()

                        End Select

                        ' Cuff 0 means an open hem. A straight hem without a placket gets a
                        ' hemline and a hem. A placket gets a plain wrist line. A curved or
                        ' pleated hem without a placket gets nothing further.
                        If udtStyle.SleeveCuff = 0 Then

                            If udtStyleText.SleeveHemShape = "Straight" And udtStyleText.UStyle <> "Side Placket" Then

                                DrawHemline(BWristPt, FWristPt)

                                'Draw Bottom Of Sleeve
                                DrawShirtSleeveHem()
                            ElseIf udtStyleText.UStyle = "Side Placket" Then
                                AddLineBP(BWristPt, FWristPt)
                            End If
                        Else
                            If udtStyleText.SleeveHemShape = "Straight" Or udtStyleText.UStyle = "Side Placket" Then
                                AddLineBP(BWristPt, FWristPt)
                            End If

                            'Draw Bottom Of Sleeve
                            If udtStyleText.SleeveHemShape <> "Curved" And udtStyleText.SleeveHemShape <> "Pleated" Then DrawShirtSleeveHem()

                        End If


                        If udtStyleText.SleeveHemShape = "Straight" And udtStyleText.UStyle <> "Side Placket" Then

                            'Draw Bottom Of Sleeve
                            AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
                        End If

                        ' Finished wrist width is the straight distance between the wrist points.
                        ' The Gathered branch replaces this with an arc length.
                        gdFinWrist = LINELENGTH(BWristPt, FWristPt)

                        ' The grainline runs at X = 0, inset one unit from each end of the lower
                        ' piece when the wrist has the lower Y, as DrawSleeveHemFacing places it.
                        dpP0.X = 0
                        dpP0.Y = UPBckPt.Y - 1

                        dpP1.X = 0
                        dpP1.Y = BWristPt.Y + 1

                        DrawGrainline(dpP0, dpP1)

                        ' Same strip construction as for the upper piece, now spanning the split
                        ' line to the wrist.
                        If udtStyleText.UStyle = "Side Placket" Then 'Side Placket

                            Locate(UPFwdPt, FWristPt, dPlLenFwd, P0)
                            Locate(FWristPt, UPFwdPt, dPlLenFwd, P1)

                            LinePt(UPFwdPt, P0, dPlLenFwd, gdRAngle, P0)
                            LinePt(FWristPt, P1, dPlLenFwd, -gdRAngle, P1)

                            AddLineBP(P0, P1)
                            AddLineBP(UPFwdPt, P0)
                            AddLineBP(FWristPt, P1)

                            LocateMid(UPFwdPt, P0, P0)
                            LocateMid(FWristPt, P1, P1)

                            DrawMarkings(P0, P1)

                            Locate(UPBckPt, BWristPt, dPlLenBck, P0)
                            Locate(BWristPt, UPBckPt, dPlLenBck, P1)

                            LinePt(UPBckPt, P0, dPlLenBck, -gdRAngle, P0)
                            LinePt(BWristPt, P1, dPlLenBck, gdRAngle, P1)

                            AddLineBP(P0, P1)
                            AddLineBP(UPBckPt, P0)
                            AddLineBP(BWristPt, P1)

                            LocateMid(UPBckPt, P0, P0)
                            LocateMid(BWristPt, P1, P1)

                            DrawMarkings(P0, P1)

                        End If

                        'Interfacing Layer
                        gActiveCAD.SetLayer(-1, lySleeve)
                        ' Returns to the main sleeve layer so later drawing does not fall on the
                        ' short-sleeve layer.
                        gActiveCAD.SetColor(-1, colSleeve)
                    Else

                        If udtStyleText.UStyle = "Side Placket" Then 'Side Placket
                            DrawMarkings(BUArmPt, BWristPt)
                            DrawMarkings(FUarmPt, FWristPt)

                        Else

                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
                        End If

                        ' For one-piece straight, curved and pleated sleeves the wrist is measured
                        ' straight across.
                        gdFinWrist = LINELENGTH(BWristPt, FWristPt)

                        'Draw Bottom Of Sleeve
                        If udtStyle.SleeveCuff = 0 Then

                            If udtStyleText.SleeveHemShape = "Straight" And udtStyleText.UStyle <> "Side Placket" Then

                                DrawHemline(BWristPt, FWristPt)

                                'Draw Bottom Of Sleeve
                                DrawShirtSleeveHem()

                            ElseIf udtStyleText.UStyle = "Side Placket" Then
                                Select Case udtStyleText.SleeveHemShape
                                    Case "Curved", "Pleated"

                                        DrawShirtSleeveHem()

                                    Case Else

                                        AddLineBP(BWristPt, FWristPt)

                                End Select


                            End If

                            ' Sloper garments and zero seam allowance get no hem allowance, and a
                            ' placket or non-straight shape never gets one here.
                            If giGarmentType <> gtSloper Then
                                If udtStyleText.SleeveHemShape = "Straight" And udtStyleText.UStyle <> "Side Placket" Then
                                    If udtSetting.SeamAll > 0 Then AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
                                End If
                            End If

                        Else

                            ' The inner Select only runs for straight hems or plackets. Curved and
                            ' pleated shapes reach it only with a placket and then get the shirt
                            ' hem; every other shape gets a straight wrist line.
                            If udtStyleText.SleeveHemShape = "Straight" Or udtStyleText.UStyle = "Side Placket" Then
                                Select Case udtStyleText.SleeveHemShape
                                    Case "Curved", "Pleated"

                                        DrawShirtSleeveHem()

                                    Case Else

                                        AddLineBP(BWristPt, FWristPt)

                                End Select
                            End If

                            'Draw Bottom Of Sleeve
                        End If
                    End If
                ' Gathered sleeves are never split, even when detachable, and always end in a
                ' curved wrist.
                Case "Gathered"
                    If udtStyleText.UStyle = "Side Placket" Then 'Side Placket
                        DrawMarkings(BUArmPt, BWristPt)
                        DrawMarkings(FUarmPt, FWristPt)

                    Else

                        AddLineBP(BUArmPt, BWristPt)
                        AddLineBP(FUarmPt, FWristPt)
                    End If

                    'Draw bottom of sleeve

                    'Adjust Curved Sleeve Hem by width of sleeve and insert ease
                    LocateMid(BWristPt, FWristPt, P0)
                    ' Lowers the middle of the wrist curve by half a unit to add ease for the
                    ' gathers.
                    P0.Y = P0.Y - 0.5
                    AddArcBP(BWristPt, P0, FWristPt)
                    ' Measured along the arc, so the finished wrist is slightly longer than the
                    ' straight width.
                    gdFinWrist = LENGTHOFARC(BWristPt, P0, FWristPt)

                    DrawShirtSleeveHem()
            End Select

            ' Straight distance across the sleeve at the underarm points.
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            ' Measured down from SlvLength to the back wrist. With SlvLength 24 and BWristPt.Y 1,
            ' the overarm length is 23.
            gdSleeveOverarmLength = SlvLength - BWristPt.Y

            'Back Sleeve Opening
            'If not detachable and is side placket place placket on BACK of sleeve
            If udtStyleText.UStyle = "Side Placket" And udtStyle.SleeveDetachable = False Then

                ' One-piece side-placket sleeves get both front and back strips along the full
                ' underarm-to-wrist seams, using the same construction as the detachable case.
                Locate(FUarmPt, FWristPt, dPlLenFwd, P0)
                Locate(FWristPt, FUarmPt, dPlLenFwd, P1)

                LinePt(FUarmPt, P0, dPlLenFwd, gdRAngle, P0)
                LinePt(FWristPt, P1, dPlLenFwd, -gdRAngle, P1)

                AddLineBP(P0, P1)
                AddLineBP(FUarmPt, P0)
                AddLineBP(FWristPt, P1)

                LocateMid(FUarmPt, P0, P0)
                LocateMid(FWristPt, P1, P1)

                DrawMarkings(P0, P1)

                Locate(BUArmPt, BWristPt, dPlLenBck, P0)
                Locate(BWristPt, BUArmPt, dPlLenBck, P1)

                LinePt(BUArmPt, P0, dPlLenBck, -gdRAngle, P0)
                LinePt(BWristPt, P1, dPlLenBck, gdRAngle, P1)

                AddLineBP(P0, P1)
                AddLineBP(BUArmPt, P0)
                AddLineBP(BWristPt, P1)

                LocateMid(BUArmPt, P0, P0)
                LocateMid(BWristPt, P1, P1)

                DrawMarkings(P0, P1)

            End If

        Catch ex As Exception
            ' Any drawing already added stays in the drawing; only the method name and exception
            ' are reported.
            Dim ErrorString As String
            ErrorString = GetCurrentMethod.Name
            GeneralError(ErrorString, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the sleeve hem facing on lyCuff, starting from fresh wrist points derived from bicep
    ''' and hem measurements. It outlines the facing and its bottom shape by seam count and hem
    ''' shape, adds seams, a label, and separates the piece before going back to lySleeve.
    ''' </summary>
    Friend Sub DrawSleeveHemFacing(ByVal SlvLength As Double, ByVal XOffset As Double)

        Dim dAngle As Double = 0
        Dim Pt0 As Point2d
        Dim PT1 As Point2d
        Dim PT2 As Point2d
        Dim PT3 As Point2d
        Dim PT4 As Point2d

        Try

            gActiveCAD.SetLayer(-1, lyCuff)
            gActiveCAD.SetColor(-1, colCuff)

            ' Same shared-setting change as in DrawSleeveUnderarmPlacket: a zero pleat width
            ' becomes 1 from here on.
            If udtSetting.SleevePleatWidth = 0 Then udtSetting.SleevePleatWidth = 1

            ' Horizontal centre of the sleeve relative to the back bicep. With BBicep 7 and Bicep
            ' 12, CenterBicep = -(7 - 6) = -1.
            CenterBicep = -(BBicep - Bicep / 2)

            ' The wrist is never wider than the bicep. With Bicep 12, HemCir 9 and no cuff, half
            ' wrist = 4.5. With Bicep 8, it falls back to 4. Cuff codes outside both lists leave
            ' dHalfWrist at whatever value it already held.
            If Bicep > udtSetting.SleeveHemCir Then
                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff
                        Case 1, 2, 3, 4, 9, 12, 13, 14
                            dHalfWrist = udtSetting.SleeveCuffLength / 2


                        Case 5, 6, 7, 8, 10, 11, 20
                            dHalfWrist = udtSetting.SleeveHemCir / 2


                    End Select
                Else
                    dHalfWrist = udtSetting.SleeveHemCir / 2
                End If
            Else
                dHalfWrist = Bicep / 2

            End If

            ' Every case first drops the wrist points SleeveLength below the back underarm, spread
            ' around CenterBicep, with XOffset added only to the front.
            Select Case udtStyle.SleeveHemShape
                Case 5
                    BWristPt.X = CenterBicep - dHalfWrist
                    BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    FWristPt.X = CenterBicep + dHalfWrist + XOffset
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                    ' Re-places each wrist point SleeveLength along its slanted seam, then levels
                    ' the front to the back. The wrist ends up slightly higher than the straight
                    ' drop.
                    Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                    Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                    FWristPt.Y = BWristPt.Y


                Case 6
                    BWristPt.X = CenterBicep - dHalfWrist
                    BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    FWristPt.X = CenterBicep + dHalfWrist + XOffset
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                    Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                    Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                    FWristPt.Y = BWristPt.Y

                ' Recomputes the half wrist from hem circumference alone, ignoring the cuff, and
                ' keeps the straight vertical drop without the slant correction.
                Case 8
                    CenterBicep = -(BBicep - Bicep / 2)

                    If Bicep > udtSetting.SleeveHemCir Then
                        dHalfWrist = udtSetting.SleeveHemCir / 2
                    Else
                        dHalfWrist = Bicep / 2
                    End If

                    BWristPt.X = CenterBicep - dHalfWrist
                    BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    FWristPt.X = CenterBicep + dHalfWrist + XOffset
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                Case Else
                    BWristPt.X = CenterBicep - dHalfWrist
                    BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    FWristPt.X = CenterBicep + dHalfWrist + XOffset
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                    Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                    Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                    FWristPt.Y = BWristPt.Y
            End Select

            ' Only seam counts 1, 2 and 3 draw an outline; any other value leaves just the seams,
            ' label and separation below.
            Select Case udtStyle.SleeveSeam
                Case 1, 2 '1 or 0 Seam Under Arm
                    Select Case udtStyle.SleeveHemShape
                        Case 5

                            ' The facing's upper edge sits FacingWidth + 2 up each seam from the
                            ' wrist; shape 6 uses FacingWidth alone.
                            Locate(BWristPt, BUArmPt, udtSetting.FacingWidth + 2, PT4)
                            AddLineBP(PT4, BWristPt)
                            Locate(FWristPt, FUarmPt, udtSetting.FacingWidth + 2, PT2)
                            AddLineBP(PT2, FWristPt)
                            AddLineBP(PT2, PT4)

                            'Draw Bottom Of Sleeve
                            LocateMid(BWristPt, FWristPt, P0)
                            ' Shape 5 bottom: points one unit either side of the wrist midpoint,
                            ' with the middle raised two units, form a notch cut up into the hem.
                            Locate(P0, BWristPt, 1, P1)
                            Locate(P0, FWristPt, 1, P2)
                            P0.Y = P0.Y + 2
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P2)
                            AddLineBP(P1, P0)
                            AddLineBP(P2, P0)

                        Case 6

                            Locate(BWristPt, BUArmPt, udtSetting.FacingWidth, PT4)
                            AddLineBP(PT4, BWristPt)
                            Locate(FWristPt, FUarmPt, udtSetting.FacingWidth, PT2)
                            AddLineBP(PT2, FWristPt)
                            AddLineBP(PT2, PT4)

                            'Draw Bottom Of Sleeve
                            LocateMid(BWristPt, FWristPt, P0)
                            ' Shape 6 bottom: a point two units below the wrist midpoint, joined
                            ' to both wrist ends, forms a V pointing down.
                            dpP0.X = P0.X
                            dpP0.Y = P0.Y - 1

                            Locate(P0, dpP0, 2, P1)
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P1)

                        Case 8

                            ' PT1 and PT3 are taken two units in from each wrist end before the
                            ' wrist points are swung, so they are rotated separately afterward.
                            Locate(BWristPt, FWristPt, 2, PT1)
                            Locate(FWristPt, BWristPt, 2, PT3)
                            Pt0.X = BElbowPt.X + 2
                            Pt0.Y = BElbowPt.Y

                            dpP1.X = Pt0.X
                            dpP1.Y = SlvLength
                            ' The pivot is two units right of the back elbow. The angle comes from
                            ' INCHtoRAD with the pivot, a point straight above it, and 3.
                            dAngle = INCHtoRAD(Pt0, dpP1, 3)

                            LegLength = LINELENGTH(Pt0, BWristPt)

                            ' Swings the back wrist about the pivot by -dAngle and the front by
                            ' +dAngle, keeping each distance to the pivot, so the lower sleeve
                            ' flares apart.
                            LinePt(Pt0, BWristPt, LegLength, -dAngle, BWristPt)

                            Locate(BElbowPt, BWristPt, 4, PT4)

                            AddLineBP(PT4, BWristPt)

                            LegLength = LINELENGTH(Pt0, FWristPt)

                            LinePt(Pt0, FWristPt, LegLength, dAngle, FWristPt)

                            Locate(FElbowPt, FWristPt, 4, PT2)

                            AddLineBP(PT2, FWristPt)
                            AddLineBP(PT2, PT4)

                            LegLength = LINELENGTH(Pt0, FWristPt)
                            ' PT1 uses the front wrist's pivot distance and PT3 the back's, with
                            ' the opposite angle signs from the wrist points.
                            LinePt(Pt0, PT1, LegLength, -dAngle, PT1)
                            LegLength = LINELENGTH(Pt0, BWristPt)
                            LinePt(Pt0, PT3, LegLength, dAngle, PT3)

                            'Draw Button Holes
                            Locate(PT3, Pt0, 2, P1)
                            ' The two buttonhole ends sit two units from PT3 and PT1 toward the
                            ' pivot, joined by a line and each marked with a circle.
                            Locate(PT1, Pt0, 2, P2)

                            AddLineBP(P1, P2)

                            CircleMarking(P1)
                            CircleMarking(P2)

                            Locate(PT3, FWristPt, -1, P3)
                            Locate(P3, P1, -0.5, P3)
                            Locate(PT1, BWristPt, -1, P4)
                            Locate(P4, P2, -0.5, P4)

                            LegLength = LINELENGTH(P2, P4)
                            ' Moves P3 along the P1–P3 line to the same length as P2–P4, so both
                            ' vent edges match.
                            Locate(P1, P3, LegLength, P3)
                            AddLineBP(P1, P3)
                            AddLineBP(P2, P4)

                            ' Back corner is half a unit from the back wrist toward PT1; the front
                            ' corner is the midpoint of FWristPt–PT3.
                            Locate(BWristPt, PT1, 0.5, P5)
                            AddLineBP(BWristPt, P5)
                            AddLineBP(P5, P4)

                            LegLength = LINELENGTH(P4, P5)
                            LocateMid(FWristPt, PT3, P5)
                            AddLineBP(FWristPt, P5)
                            AddLineBP(P5, P3)

                        Case Else
                            ' Default shape: the same FacingWidth + 2 band with a straight wrist
                            ' line at the bottom.
                            Locate(BWristPt, BUArmPt, udtSetting.FacingWidth + 2, PT4)
                            AddLineBP(PT4, BWristPt)
                            Locate(FWristPt, FUarmPt, udtSetting.FacingWidth + 2, PT2)
                            AddLineBP(PT2, FWristPt)

                            'Draw Bottom Of Sleeve
                            AddLineBP(PT2, PT4)

                            AddLineBP(BWristPt, FWristPt)
                    End Select


                Case 3 '3 Seams under Arm

                    Select Case udtStyle.SleeveHemShape
                        Case 5

                            'Draw Bottom Of Sleeve
                            dpP1.X = BWristPt.X
                            ' With three underarm seams the sides are arcs from each underarm
                            ' point to its wrist, bowed through a point 1/4 above the wrist.
                            dpP1.Y = BWristPt.Y + 1 / 4
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X
                            dpP1.Y = FWristPt.Y + 1 / 4
                            AddArcBP(FUarmPt, dpP1, FWristPt)

                            'Draw Bottom Of Sleeve
                            LocateMid(BWristPt, FWristPt, P0)
                            Locate(P0, BWristPt, 1, P1)
                            Locate(P0, FWristPt, 1, P2)
                            P0.Y = P0.Y + 2
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P2)
                            AddLineBP(P1, P0)
                            AddLineBP(P2, P0)

                        Case 6

                            'Draw Bottom Of Sleeve
                            dpP1.X = BWristPt.X
                            dpP1.Y = BWristPt.Y + 1 / 4
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X
                            dpP1.Y = FWristPt.Y + 1 / 4
                            AddArcBP(FUarmPt, dpP1, FWristPt)

                            'Draw Bottom Of Sleeve
                            LocateMid(BWristPt, FWristPt, P0)
                            dpP0.X = P0.X
                            dpP0.Y = P0.Y - 1

                            ' Same downward V as the one-seam shape 6 case, two units below the
                            ' wrist midpoint.
                            Locate(P0, dpP0, 2, P1)
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P1)

                        Case Else
                            'Draw Bottom Of Sleeve
                            dpP1.X = BWristPt.X
                            dpP1.Y = BWristPt.Y + 1 / 4
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X
                            dpP1.Y = FWristPt.Y + 1 / 4
                            AddArcBP(FUarmPt, dpP1, FWristPt)

                            'Draw Bottom Of Sleeve
                            AddLineBP(BWristPt, FWristPt)
                    End Select
            End Select

            'ADDING SEAMS TO ALL SLEEVE PATTERNS
            If udtSetting.SeamAll > 0 Then AddSeams(lyCuff, colCuff, True)

            ' The label goes two units right of the back wrist at Y = 2, on the cuff layer, using
            ' the name set in gsPieceName.
            dpP0.X = BWristPt.X + 2
            dpP0.Y = 2
            gsPieceName = "Sleeve" + " " + "Hem Facing"
            DrawText(dpP0, lyCuff)

            ' Offsets the cuff-layer piece by twice the hem circumference along X, e.g. 9 gives
            ' 18.
            dpP0.X = udtSetting.SleeveHemCir * 2
            dpP0.Y = 0
            SeparatePieces(lyCuff, dpP0)

            ' Restores the main sleeve layer and colour for whatever is drawn next.
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

        Catch ex As Exception
            ' Reports by method name; pieces already drawn on lyCuff are left in place.
            Dim ErrorString As String
            ErrorString = GetCurrentMethod.Name
            GeneralError(ErrorString, ex)
        End Try
    End Sub

End Module
