' Drafts the lower legs of split pant patterns and several small gusset pieces in the active CAD
' drawing. The two split routines first find knee points, then pick a leg shape from
' udtStyle.PantLegStyle, and they move the hem points Ss and Inseam through their ByRef arguments
' for the tapered, flared and short styles. The two hem routines work from such hem points and add
' a turned-up hem allowance beyond them. Each gusset routine sets a layer and colour, draws at the
' origin, labels the piece, adds seam allowance when SeamAll is above zero, then hands the layer
' and a target point to SeparatePieces. All routines reuse shared scratch points such as dpP0,
' dpP1, dpP2, P0 and P1, so each sets them right before use and none relies on their earlier
' values.
Option Explicit On

Module modPantLengths

    Private BSideWaist As Point2d, BCrotchPt As Point2d
    ''' <summary>
    ''' dAngle and LegLength are scratch values shared by both split routines and the back hem
    ''' routine. Each use recomputes them first, so nothing is carried between calls.
    ''' </summary>
    Private dAngle As Double, LegLength As Double

    ''' <summary>
    ''' Draws the front leg's side seam and inseam from the shorts-length points down to the hem for
    ''' the chosen leg style. Ss and Inseam are ByRef because the cigarette, short and bell cases
    ''' replace them, and the caller sees the moved hem points.
    ''' </summary>
    Friend Sub DrawPantsSplitFrontSSInseam(ByVal FSideHip As Point2d, ByVal FSideWaist As Point2d, ByVal FCrotchExt As Double, ByVal FCrotchPt As Point2d, ByVal FGrain As Double,
            ByVal FHem As Double, ByRef Ss As Point2d, ByRef Inseam As Point2d, ByVal ShortsSS As Point2d, ByVal ShortsInseam As Point2d)

        Dim KneeBeg As Point2d = Nothing, KneeEnd As Point2d = Nothing, FrontHemWidth As Double = 0

        ' Fills KneeBeg and KneeEnd. The capri, cigarette and bell cases read them to route the
        ' seams through the knee.
        GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, KneeBeg, KneeEnd)
        ' This is the side placket width beside the front side seam. For example, ButtonWidth 0.5
        ' and SeamAll 0.625 give 1 + 0.375 + 0.625 = 2.0.
        FrontHemWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll

        Select Case udtStyle.PantLegStyle
            Case 2 'STRAIGHT LEG
                ' With hemline style 9, the side seam stops at P1 instead of running to Ss. Locate
                ' derives P1 from Ss and ShortsSS using FrontHemDepth.
                If udtStyle.PantsHemline = 9 Then
                    Locate(Ss, ShortsSS, udtSetting.FrontHemDepth, P1)
                    AddLineBP(ShortsSS, P1)
                Else
                    AddLineBP(ShortsSS, ss)
                End If
                AddLineBP(ShortsInseam, Inseam)

            Case 1 'CAPRI ON LEG
                ' When the knee end has a greater Y than the shorts inseam point, both seams are
                ' drawn straight. Otherwise each seam bends at the knee points.
                If KneeEnd.Y > ShortsInseam.Y Then
                    AddLineBP(ShortsSS, ss)
                    AddLineBP(ShortsInseam, Inseam)
                Else
                    AddLineBP(ShortsSS, KneeBeg)
                    If udtStyle.PantsHemline = 9 Then
                        Locate(Ss, KneeBeg, udtSetting.FrontHemDepth, P1)
                        AddLineBP(KneeBeg, P1)
                    Else
                        AddLineBP(KneeBeg, ss)
                    End If
                    ' The arc's middle point sits 0.25 past KneeEnd in Y, so the inseam curves
                    ' gently into the knee instead of forming a sharp corner.
                    dpP1.X = KneeEnd.X
                    dpP1.Y = KneeEnd.Y + 0.25
                    AddArcBP(ShortsInseam, dpP1, KneeEnd)
                    AddLineBP(KneeEnd, Inseam)
                End If

            Case 3 'CIGARETTE
                ' Both the angle and the length are taken before LinePt writes its result into Ss.
                ' Ss is both the input and the output, so the order cannot change. The hem point
                ' swings about the knee by the angle for half the flare, and the seam keeps its
                ' length.
                dAngle = INCHtoRAD(Ss, KneeBeg, udtSetting.PantFlare / 2) 'FLARE AMT.
                LegLength = LINELENGTH(Ss, KneeBeg) 'LENGTH OF LINE TO BE PTD.
                LinePt(KneeBeg, Ss, LegLength, dAngle, Ss)

                ' The inseam turns by the opposite sign to the side seam, so both hem points move
                ' the same way relative to the leg's centre.
                dAngle = INCHtoRAD(Inseam, KneeEnd, udtSetting.PantFlare / 2) 'FLARE AMT.
                LegLength = LINELENGTH(Inseam, KneeEnd) 'LENGTH OF LINE TO BE PTD.
                LinePt(KneeEnd, Inseam, LegLength, -dAngle, Inseam)

                If KneeEnd.Y > ShortsInseam.Y Then
                    AddLineBP(ShortsInseam, Inseam)
                    AddLineBP(ShortsSS, ss)
                Else
                    AddLineBP(ShortsSS, KneeBeg)
                    AddLineBP(KneeBeg, ss)
                    dpP1.X = KneeEnd.X
                    dpP1.Y = KneeEnd.Y + 0.25
                    AddArcBP(ShortsInseam, dpP1, KneeEnd)
                    AddLineBP(Inseam, KneeEnd)
                End If

            Case 4 'SHORT
                ' Forcing the hem X onto the shorts X makes both short seams vertical. The values
                ' are written back to the caller through ByRef.
                Ss.X = ShortsSS.X
                Inseam.X = ShortsInseam.X
                If udtStyle.PantsHemline = 9 Then
                    Locate(Ss, ShortsSS, udtSetting.FrontHemDepth, P1)
                    AddLineBP(ShortsSS, P1)
                Else
                    If udtStyleText.LStyle = "Side Placket" Then
                        DrawMarkings(ShortsSS, Ss) 'ADD SIDE PLACKET
                    Else
                        AddLineBP(ShortsSS, Ss)
                    End If
                End If

                ' The side placket extends FrontHemWidth outward from the side seam. With a width
                ' of 2.0, an outer line runs at X − 2.0, and markings run at X − 1.0 down its
                ' middle.
                If udtStyleText.LStyle = "Side Placket" Then
                    dpP0.X = ShortsSS.X - FrontHemWidth
                    dpP0.Y = ShortsSS.Y
                    dpP1.X = ss.X - FrontHemWidth
                    dpP1.Y = Ss.Y
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = ShortsSS.X - FrontHemWidth / 2
                    dpP0.Y = ShortsSS.Y
                    dpP1.X = dpP0.X
                    dpP1.Y = Ss.Y
                    DrawMarkings(dpP0, dpP1)

                    dpP1.X = ShortsSS.X - FrontHemWidth
                    dpP1.Y = ShortsSS.Y
                    AddLineBP(ShortsSS, dpP1) 'ADD SS SEAM SLIT
                    dpP1.X = Ss.X - FrontHemWidth
                    dpP1.Y = Ss.Y
                    ' The slit line across the bottom of the placket is added only for a seated
                    ' figure. The top slit line at 95 is always drawn.
                    If udtMeas.SeatedFigure = True Then
                        AddLineBP(Ss, dpP1) 'ADD SS SEAM SLIT
                    End If
                End If
                AddLineBP(ShortsInseam, Inseam)

            Case 5 'BELL BOTTOM
                ' The cigarette case turns both points the other way, inward.
                dAngle = INCHtoRAD(KneeBeg, Ss, udtSetting.PantFlare / 2) 'FLARE AMT.
                LegLength = LINELENGTH(KneeBeg, Ss) 'LENGTH OF LINE TO BE PTD.
                LinePt(KneeBeg, Ss, LegLength, -dAngle, Ss)

                dAngle = INCHtoRAD(KneeEnd, Inseam, udtSetting.PantFlare / 2) 'FLARE AMT.
                LegLength = LINELENGTH(KneeEnd, Inseam) 'LENGTH OF LINE TO BE PTD.
                LinePt(KneeEnd, Inseam, LegLength, dAngle, Inseam)

                If KneeEnd.Y > ShortsInseam.Y Then
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + 0.25
                    ' Rounding to one decimal treats X values such as 4.04 and 3.96, which both
                    ' round to 4.0, as equal and draws a line. When the X values are equal, the
                    ' arc's middle point (the same X, 0.25 off in Y) would be collinear with its
                    ' ends, so an arc would be degenerate.
                    If Math.Round(ShortsSS.X, 1) = Math.Round(Ss.X, 1) Then
                        AddLineBP(ShortsSS, Ss)
                    Else
                        AddArcBP(ShortsSS, dpP1, Ss)
                    End If

                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + 0.25
                    If Math.Round(ShortsInseam.X, 1) = Math.Round(Inseam.X, 1) Then
                        AddLineBP(ShortsInseam, Inseam)
                    Else
                        AddArcBP(ShortsInseam, dpP1, Inseam)
                    End If
                Else
                    AddLineBP(ShortsSS, KneeBeg)

                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + 0.25
                    If Math.Round(KneeBeg.X, 1) = Math.Round(Ss.X, 1) Then
                        AddLineBP(KneeBeg, Ss)
                    Else
                        AddArcBP(KneeBeg, dpP1, Ss)
                    End If

                    dpP1.X = KneeEnd.X
                    dpP1.Y = KneeEnd.Y + 0.25
                    ' This knee arc has no equal-X test, unlike the other bell segments.
                    AddArcBP(ShortsInseam, dpP1, KneeEnd)

                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + 0.25
                    If Math.Round(KneeEnd.X, 1) = Math.Round(Inseam.X, 1) Then
                        AddLineBP(KneeEnd, Inseam)
                    Else
                        AddArcBP(KneeEnd, dpP1, Inseam)
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This is the back counterpart of the front routine, mirrored in X. Every argument is ByRef,
    ''' but the shown code writes only Ss and Inseam.
    ''' </summary>
    Friend Sub DrawPantsSplitBackSSInseam(ByRef BSideHip As Point2d, ByRef BSideWaist As Point2d, ByRef BCrotchExt As Double, ByRef BCrotchPt As Point2d, ByRef BGrain As Double,
            ByRef BHem As Double, ByRef Ss As Point2d, ByRef Inseam As Point2d, ByVal ShortsSS As Point2d, ByVal ShortsInseam As Point2d)

        Dim KneeBeg As Point2d = Nothing, KneeEnd As Point2d = Nothing, BackHemWidth As Double = 0

        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, KneeBeg, KneeEnd)
        ' The back placket uses a single ButtonWidth. For example, 0.5 + 0.375 + 0.625 = 1.5,
        ' against 2.0 for the front.
        BackHemWidth = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll

        Select Case udtStyle.PantLegStyle
            Case 2 'STRAIGHT LEG
                If udtStyle.PantsHemline = 9 Then
                    ' The back also uses the FrontHemDepth setting for hemline style 9.
                    Locate(Ss, ShortsSS, udtSetting.FrontHemDepth, P1)
                    AddLineBP(ShortsSS, P1)
                Else
                    AddLineBP(ShortsSS, ss)
                End If
                AddLineBP(Inseam, ShortsInseam)

            Case 1 'CAPRI ON LEG
                If KneeEnd.Y > ShortsInseam.Y Then
                    AddLineBP(ShortsSS, ss)
                    AddLineBP(ShortsInseam, Inseam)
                Else
                    AddLineBP(ShortsSS, KneeBeg)
                    If udtStyle.PantsHemline = 9 Then
                        Locate(Ss, KneeBeg, udtSetting.FrontHemDepth, P1)
                        AddLineBP(KneeBeg, P1)
                    Else
                        AddLineBP(KneeBeg, Ss)
                    End If
                    dpP1.X = KneeEnd.X
                    dpP1.Y = KneeEnd.Y + 0.25
                    ' The back arc runs from KneeEnd to ShortsInseam, the reverse of the front's
                    ' arc direction.
                    AddArcBP(KneeEnd, dpP1, ShortsInseam)
                    AddLineBP(Inseam, KneeEnd)
                End If

            Case 3 'CIGARETTE
                ' The flare signs here are the reverse of the front cigarette case, which matches
                ' the back piece being mirrored.
                dAngle = INCHtoRAD(KneeBeg, Ss, udtSetting.PantFlare / 2) 'FLARE AMT.
                LegLength = LINELENGTH(KneeBeg, Ss) 'LENGTH OF LINE TO BE PTD.
                LinePt(KneeBeg, Ss, LegLength, -dAngle, Ss)

                dAngle = INCHtoRAD(KneeEnd, Inseam, udtSetting.PantFlare / 2) 'FLARE AMT.
                LegLength = LINELENGTH(KneeEnd, Inseam) 'LENGTH OF LINE TO BE PTD.
                LinePt(KneeEnd, Inseam, LegLength, dAngle, Inseam)

                If KneeEnd.Y > ShortsInseam.Y Then
                    AddLineBP(ShortsSS, ss)
                    AddLineBP(ShortsInseam, Inseam)
                Else
                    AddLineBP(ShortsSS, KneeBeg)
                    AddLineBP(KneeBeg, ss)
                    dpP1.X = KneeEnd.X
                    dpP1.Y = KneeEnd.Y + 0.25
                    AddArcBP(ShortsInseam, dpP1, KneeEnd)
                    AddLineBP(KneeEnd, Inseam)
                End If

            Case 4 'SHORT
                Ss.X = ShortsSS.X
                Inseam.X = ShortsInseam.X

                If udtStyle.PantsHemline = 9 Then
                    Locate(Ss, ShortsSS, udtSetting.FrontHemDepth, P1)
                    ' On the back, a side placket with hemline 9 gets markings only as far as P1,
                    ' not down to Ss.
                    If udtStyleText.LStyle = "Side Placket" Then
                        DrawMarkings(ShortsSS, P1) 'ADD SIDE PLACKET
                    Else
                        AddLineBP(ShortsSS, P1)
                    End If
                Else
                    If udtStyleText.LStyle = "Side Placket" Then
                        DrawMarkings(ShortsSS, Ss) 'ADD SIDE PLACKET
                    Else
                        AddLineBP(ShortsSS, Ss)
                    End If
                End If

                If udtStyleText.LStyle = "Side Placket" Then
                    ' Placket offsets are added on the back because the back side seam faces the
                    ' other X direction from the front.
                    dpP0.X = ShortsSS.X + BackHemWidth
                    dpP0.Y = ShortsSS.Y
                    dpP1.X = ss.X + BackHemWidth
                    dpP1.Y = Ss.Y
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = ShortsSS.X + BackHemWidth / 2
                    dpP0.Y = ShortsSS.Y
                    dpP1.X = dpP0.X
                    dpP1.Y = Ss.Y
                    DrawMarkings(dpP0, dpP1)

                    dpP1.X = ShortsSS.X + BackHemWidth
                    dpP1.Y = ShortsSS.Y
                    AddLineBP(ShortsSS, dpP1) 'ADD SS SEAM SLIT
                    dpP1.X = Ss.X + BackHemWidth
                    dpP1.Y = Ss.Y
                    If udtMeas.SeatedFigure = True Then
                        AddLineBP(Ss, dpP1) 'ADD SS SEAM SLIT
                    End If
                End If
                ' Inseam slit runs from ShortsInseam straight down to the knee line at the same X,
                ' a line as the bell bottom draws for equal X.
                dpP2.X = ShortsInseam.X
                dpP2.Y = KneeEnd.Y
                AddLineBP(ShortsInseam, dpP2) 'ADD INSEAM SEAM SLIT
                AddLineBP(Inseam, ShortsInseam)

            Case 5 'BELL BOTTOM
                dAngle = INCHtoRAD(KneeBeg, Ss, udtSetting.PantFlare / 2) 'FLARE AMT.
                LegLength = LINELENGTH(KneeBeg, Ss) 'LENGTH OF LINE TO BE PTD.
                ' The back bell signs are again the reverse of the front bell, just as in the
                ' cigarette case.
                LinePt(KneeBeg, Ss, LegLength, dAngle, Ss)

                dAngle = INCHtoRAD(KneeEnd, Inseam, udtSetting.PantFlare / 2) 'FLARE AMT.
                LegLength = LINELENGTH(KneeEnd, Inseam) 'LENGTH OF LINE TO BE PTD.
                LinePt(KneeEnd, Inseam, LegLength, -dAngle, Inseam)

                If KneeEnd.Y > ShortsInseam.Y Then
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + 0.25
                    If Math.Round(ShortsSS.X, 1) = Math.Round(Ss.X, 1) Then
                        AddLineBP(ShortsSS, Ss)
                    Else
                        AddArcBP(ShortsSS, dpP1, Ss)
                    End If

                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + 0.25
                    If Math.Round(ShortsInseam.X, 1) = Math.Round(Inseam.X, 1) Then
                        AddLineBP(ShortsInseam, Inseam)
                    Else
                        AddArcBP(ShortsInseam, dpP1, Inseam)
                    End If
                Else
                    AddLineBP(ShortsSS, KneeBeg)
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + 0.25
                    If Math.Round(KneeBeg.X, 1) = Math.Round(Ss.X, 1) Then
                        AddLineBP(KneeBeg, Ss)
                    Else
                        AddArcBP(KneeBeg, dpP1, Ss)
                    End If

                    dpP1.X = KneeEnd.X
                    dpP1.Y = KneeEnd.Y + 0.25
                    AddArcBP(ShortsInseam, dpP1, KneeEnd)

                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + 0.25
                    If Math.Round(KneeEnd.X, 1) = Math.Round(Inseam.X, 1) Then
                        AddLineBP(KneeEnd, Inseam)
                    Else
                        AddArcBP(KneeEnd, dpP1, Inseam)
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Draws the front hem allowance. The side seam and inseam are each offset by SeamAll, and a
    ''' folded-hem outline is built below the hem line.
    ''' </summary>
    Friend Sub DrawPantFrontHemAllowance(ByVal Ss As Point2d, ByVal Inseam As Point2d, ByVal FSideHip As Point2d)
        Dim SsHemPt As Point2d = Nothing, InHemPt As Point2d = Nothing, Angle As Double, FrontHemWidth As Double = 0

        Dim LStyle = udtStyleText.LStyle
        Select Case LStyle
            Case "Side Placket"
                FrontHemWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll * 2
            Case Else
                FrontHemWidth = udtSetting.SeamAll
        End Select

        'CALC SS HEMLINE
        dpP0.X = Ss.X - udtSetting.SeamAll
        dpP0.Y = Ss.Y
        dpP1.X = FSideHip.X - udtSetting.SeamAll
        dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
        Locate(dpP0, dpP1, udtSetting.HemWidth, P0)

        dpP1.X = dpP0.X - udtSetting.HemWidth
        dpP1.Y = Ss.Y
        ' CalcAngle measures the seam's angle from a horizontal reference through dpP0. Turning
        ' the HemWidth segment by twice that angle mirrors the seam direction across the hem line,
        ' as a folded-up hem needs. A vertical seam (equal X) has no angle, so the point simply
        ' drops by HemWidth.
        If P0.X - dpP0.X <> 0 Then
            Angle = CalcAngle(dpP0, P0, dpP1)
            LinePt(dpP0, P0, udtSetting.HemWidth, Angle * 2, SsHemPt)
        Else
            SsHemPt.X = dpP0.X
            SsHemPt.Y = dpP0.Y - udtSetting.HemWidth
        End If

        ' With the "No Sideseam" style, no hem allowance line is drawn along the side seam, but
        ' SsHemPt is still needed for the hem edge.
        If udtStyleText.LStyle <> "No Sideseam" Then
            dpP0.X = Ss.X - udtSetting.SeamAll
            dpP0.Y = Ss.Y
            DrawHemlineSeam(dpP0, SsHemPt)
        End If

        'CALC INSEAM HEMLINE
        dpP0.X = Inseam.X + udtSetting.SeamAll
        dpP0.Y = Inseam.Y
        dpP1.X = FCrotchExt + 0.75 - udtSetting.SeamAll
        dpP1.Y = FCrotchPt.Y - FCrotchExt
        Locate(dpP0, dpP1, udtSetting.HemWidth, P0)

        dpP1.X = dpP0.X - udtSetting.HemWidth
        dpP1.Y = Ss.Y
        If P0.X - dpP0.X <> 0 Then
            Angle = CalcAngle(dpP0, P0, dpP1)
            LinePt(dpP0, P0, udtSetting.HemWidth, Angle * 2, InHemPt)
        Else
            InHemPt.X = dpP0.X
            InHemPt.Y = dpP0.Y - udtSetting.HemWidth
        End If
        ' The inseam hem corner is then set one unit inside the inseam and level with the
        ' side-seam hem corner. This keeps the hem edge drawn at 364 horizontal.
        InHemPt.X = Inseam.X + 1
        InHemPt.Y = SsHemPt.Y

        DrawHemlineSeam(SsHemPt, InHemPt)
        dpP0.X = Inseam.X + udtSetting.SeamAll
        dpP0.Y = Inseam.Y
        DrawHemlineSeam(dpP0, InHemPt)
    End Sub

    ''' <summary>
    ''' This is the back counterpart of the front hem allowance. The seam offsets change sign, and
    ''' the inseam corner sits one unit to the other side of the inseam.
    ''' </summary>
    Friend Sub DrawPantBackHemAllowance(ByVal Ss As Point2d, ByVal Inseam As Point2d, ByVal BSideHip As Point2d)
        Dim SsHemPt As Point2d, InHemPt As Point2d, BackHemWidth As Double = 0

        Dim LStyle = udtStyleText.LStyle
        Select Case LStyle
            Case "Side Placket"
                BackHemWidth = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll * 2
            Case Else
                BackHemWidth = udtSetting.SeamAll
        End Select

        dpP0.X = Ss.X + udtSetting.SeamAll
        dpP0.Y = Ss.Y
        dpP1.X = BSideHip.X + udtSetting.SeamAll
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        Locate(dpP0, dpP1, udtSetting.HemWidth, P0)

        dpP1.X = dpP0.X - udtSetting.HemWidth
        dpP1.Y = Ss.Y
        If P0.X - dpP0.X <> 0 Then
            ' This reuses the module-level dAngle in the same way the front hem uses its local
            ' Angle.
            dAngle = CalcAngle(dpP0, P0, dpP1)
            LinePt(dpP0, P0, udtSetting.HemWidth, dAngle * 2, SsHemPt)
        Else
            SsHemPt.X = dpP0.X
            SsHemPt.Y = dpP0.Y - udtSetting.HemWidth
        End If

        If udtStyleText.LStyle <> "No Sideseam" Then
            dpP0.X = Ss.X + udtSetting.SeamAll
            dpP0.Y = Ss.Y
            DrawHemlineSeam(dpP0, SsHemPt)
        End If

        InHemPt.X = Inseam.X - 1
        InHemPt.Y = SsHemPt.Y

        dpP0.X = Inseam.X - udtSetting.SeamAll
        dpP0.Y = Inseam.Y
        DrawHemlineSeam(dpP0, InHemPt)
        DrawHemlineSeam(SsHemPt, InHemPt)
    End Sub

    ''' <summary>
    ''' Draws a triangular side gusset with its apex at the origin and base ends at HipDepth. The
    ''' nominal base is 6 wide, ±3 in X.
    ''' </summary>
    Friend Sub DrawSideGusset()
        Dim GussetLength As Double = 0

        gActiveCAD.SetLayer(-1, lyStraps)
        gActiveCAD.SetColor(-1, colStraps)

        GussetLength = 6

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -(GussetLength / 2)
        dpP1.Y = udtSetting.HipDepth
        dpP2.X = GussetLength / 2
        dpP2.Y = udtSetting.HipDepth

        ' Locate receives HipDepth and writes its result back over each base point. The slanted
        ' sides therefore take their size from HipDepth, not from the starting coordinates.
        Locate(dpP0, dpP1, udtSetting.HipDepth, dpP1)
        Locate(dpP0, dpP2, udtSetting.HipDepth, dpP2)
        AddLineBP(dpP0, dpP1)
        AddLineBP(dpP0, dpP2)
        AddLineBP(dpP1, dpP2)

        dpP0.X = -0.5
        dpP0.Y = dpP1.Y - 1
        gsPieceName = "Side Gusset"
        DrawText(dpP0, lyStraps)
        If udtSetting.SeamAll > 0 Then AddSeams(lyStraps, colStraps, True)

        ' For skirts the target point is based on the centre-front waist X and the finished
        ' length, moved further right for the "Puzzle" style. Every other garment uses X 10 and
        ' the side seam length.
        Select Case giGarmentType
            Case gtSkirt 'COSTUME
                If udtStyleText.LStyle = "Puzzle" Then
                    dpP0.X = CfWaistPt.X + 15
                    dpP0.Y = udtSetting.FinLength - 5
                Else
                    dpP0.X = CfWaistPt.X + 10
                    dpP0.Y = udtSetting.FinLength - 5
                End If
            Case Else
                dpP0.X = 10
                dpP0.Y = gdSideseam - 5
        End Select
        SeparatePieces(lyStraps, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a lens-shaped crotch gusset from two arcs between (0,0) and (0,height). For example, a
    ''' CrotchLength of 24 gives height 6 and width 3, so the arcs pass through (−1.5, 3) and (1.5,
    ''' 3).
    ''' </summary>
    Friend Sub PantGusset()
        Dim GussetHeight As Double = 0, GussetWidth As Double = 0

        GussetHeight = udtMeas.CrotchLength / 4
        GussetWidth = GussetHeight / 2

        gActiveCAD.SetLayer(-1, lyLSSBack)
        gActiveCAD.SetColor(-1, colLSSBack)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = GussetHeight
        dpP2.X = -(GussetWidth / 2)
        dpP2.Y = GussetWidth
        P0.X = GussetWidth / 2
        P0.Y = GussetWidth

        AddArcBP(dpP0, dpP2, dpP1)
        AddArcBP(dpP0, P0, dpP1)
        ' The handle fetched here belongs to the second arc drawn, so only that arc is marked by
        ' SetDoNotCopyXData. Moving this call would mark a different entity.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        ' The gusset length stored for other routines is the arc length of the left arc. Both arcs
        ' are mirror images, so each has the same length.
        gdGussetLength = LENGTHOFARC(dpP0, dpP2, dpP1)

        ' Open circles mark the widest points, and filled circles mark the two tips.
        CircleMarking(dpP2)
        CircleMarking(P0)
        FilledCircleMarking(dpP0)
        FilledCircleMarking(dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLSSBack, colLSSBack, True)
        dpP0.X = -0.5
        dpP0.Y = 2
        gsPieceName = "Gusset"
        DrawText(dpP0, lyLSSBack)

        dpP0.X = 5
        dpP0.Y = 10
        SeparatePieces(lyLSSBack, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a fixed 10-by-5 crotch gusset. Two vertical edges at X 0 and X 10 are joined by
    ''' slanted edges to a top point (5, 7.5) and a bottom point (5, −2.5), forming a six-sided
    ''' piece.
    ''' </summary>
    Friend Sub CrotchGusset()
        Dim GussetHeight As Double = 5, GussetWidth As Double = 10

        gActiveCAD.SetLayer(-1, lyBlock1)
        gActiveCAD.SetColor(-1, colBlock1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = GussetHeight
        AddLineBP(dpP0, dpP1)
        FilledCircleMarking(dpP0)
        FilledCircleMarking(dpP1)

        dpP0.X = GussetWidth / 2
        dpP0.Y = GussetHeight + GussetHeight / 2
        dpP1.X = 0
        dpP1.Y = GussetHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = GussetWidth / 2
        dpP1.Y = -(GussetHeight / 2)
        AddLineBP(dpP0, dpP1)

        dpP0.X = GussetWidth
        dpP0.Y = 0
        dpP1.X = GussetWidth
        dpP1.Y = GussetHeight
        AddLineBP(dpP0, dpP1)

        FilledCircleMarking(dpP0)
        FilledCircleMarking(dpP1)

        dpP0.X = GussetWidth / 2
        dpP0.Y = GussetHeight + GussetHeight / 2
        dpP1.X = GussetWidth
        dpP1.Y = GussetHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = GussetWidth
        dpP0.Y = 0
        dpP1.X = GussetWidth / 2
        dpP1.Y = -(GussetHeight / 2)
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(lyBlock1, colBlock1, True)
        dpP0.X = 2
        dpP0.Y = 2
        gsPieceName = "Crotch Gusset"
        DrawText(dpP0, lyBlock1)

        dpP0.X = 10
        dpP0.Y = 18
        SeparatePieces(lyBlock1, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a triangular leg gusset 5 wide at the base with its apex at half the knee depth. For
    ''' example, a KneeDepth of 22 puts the apex at (2.5, 11).
    ''' </summary>
    Friend Sub PantLegGusset()
        Dim GussetHeight As Double = 0, GussetWidth As Double = 0

        GussetHeight = udtSetting.KneeDepth / 2
        GussetWidth = 5

        gActiveCAD.SetLayer(-1, lyBlock2)
        gActiveCAD.SetColor(-1, colBlock2)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = GussetWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        FilledCircleMarking(dpP0)
        FilledCircleMarking(dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = GussetWidth / 2
        dpP1.Y = GussetHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = GussetWidth
        dpP0.Y = 0
        dpP1.X = GussetWidth / 2
        dpP1.Y = GussetHeight
        AddLineBP(dpP0, dpP1)
        ' AddSeams gets False here, where the other gussets pass True.
        If udtSetting.SeamAll > 0 Then AddSeams(lyBlock2, colBlock2, False)

        dpP0.X = 1
        dpP0.Y = 2
        gsPieceName = "Leg Gusset"
        DrawText(dpP0, lyBlock2)

        dpP0.X = 12
        dpP0.Y = 30
        SeparatePieces(lyBlock2, dpP0)
    End Sub

End Module
