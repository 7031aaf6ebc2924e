' Draws the side-seam and inseam lines of a pants front panel into the active CAD drawing, then
' its hemlines, with each shape picked by the leg style, the style text, the garment type and the
' hemline setting. Every line is placed by first setting layer and color on gActiveCAD and then
' calling an Add or Draw routine, so that pair must come before each drawing call. Points are
' built in module-level scratch variables such as dpP0, dpP1 and dpP2, which are overwritten
' between calls. Leg styles 3 and 5 move the ByRef side and inseam end points, and the hemline
' code below then reads the moved values. Allowance boxes under curved hems use HemAllowance and
' dRightX, which are set at the top, and the front hem length is stored in gdFHemline.
Partial Module modPantLengths

        ''' <summary>
        ''' Ss and Inseam are the lower ends of the side seam and inseam. They are ByRef, so when
        ''' styles 3 and 5 overwrite them the caller sees the new points. FCrotchExt is a plain
        ''' number that serves both as an X coordinate and as a vertical drop. Only leg style 5
        ''' reads dKneeLine, as a Y value.
        ''' </summary>
        Friend Sub DrawPrincessPantsFrontSSInseam(ByVal FCenterHem As Point2d, ByVal FPanelHem As Point2d, ByVal FSideHip As Point2d, ByVal FSideWaist As Point2d, ByVal FCrotchExt As Double, ByVal FCrotchPt As Point2d, ByVal FGrain As Double, ByVal FHem As Double, ByRef Ss As Point2d, ByRef Inseam As Point2d, dKneeLine As Double)
            Dim cdsth As Point2d, cdstc As Point2d, dRightX As Double

            ' dRightX is how far in from Ss the bottom line of the side allowance box stops. A
            ' side placket adds two button widths plus 0.375 to the seam allowance, so ButtonWidth
            ' 0.5 and SeamAll 0.625 give 1 + 0.375 + 0.625 = 2.0. Every other style uses SeamAll
            ' alone, which matches the upright's inset.
            dRightX = 0
            Select Case udtStyleText.LStyle
                Case "Side Placket"
                    dRightX = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
                Case Else
                    dRightX = udtSetting.SeamAll
            End Select

            REM 62011 to set HemAllowance
            If udtStyle.PantsHemline > 0 Then
                ' HemAllowance is module-level and sets how deep the allowance boxes under curved
                ' hems drop. Any positive PantsHemline uses the seam allowance, and zero uses the
                ' separate hem width. Leg style 4 is the only branch that draws these boxes, and
                ' it skips them for hemline 2.
                HemAllowance = udtSetting.SeamAll
            Else
                HemAllowance = udtSetting.HemWidth
            End If

REM ***** PANTS FRONT LINES SS IWL *****

            Select Case udtStyleText.LStyle
                Case "Ruched" ''UL adding Pants + Shorts with Ruching 101921
                    ' cdsth and cdstc are the center and panel ends of an inner hem line, and only
                    ' the "12 Gore" and "Ruched" branches read them. Ruched raises the line by
                    ' 2*FinLength - FinLength, which reduces to FinLength, so a FinLength of 3
                    ' puts it 3 above FCenterHem.Y. Both ends share that Y, so the line is level.
                    cdsth.X = FCenterHem.X
                    cdsth.Y = FCenterHem.Y - (2 * udtSetting.FinLength - udtSetting.FinLength)
                    cdstc.X = FPanelHem.X
                    cdstc.Y = cdsth.Y
                Case "12 Gore"  '10/13/2021 When the P+S with 12 gore hemline is moved, finlength sticks if the code to the finlength area like ruched case is given, so needed to kept center (as before) - cutting case not building case
                    ' For 12 Gore the inner line lies on the hem itself, so cdsth equals
                    ' FCenterHem and cdstc shares its height.
                    cdsth.X = FCenterHem.X
                    cdsth.Y = FCenterHem.Y
                    cdstc.X = FPanelHem.X
                    cdstc.Y = cdsth.Y
                ' Other styles leave cdsth and cdstc unassigned. Every later read of them sits
                ' inside a branch that tests again for "12 Gore" or "Ruched".
                Case Else
            End Select
            ' The leg-style shapes are drawn only when the finished length reaches past the knee's
            ' distance below the crotch. Otherwise each seam is one straight line. For example,
            ' KneeDepth 23 and crotch depth 11 give 12, so a fin length of 14 takes this branch
            ' and 10 takes the straight one. In this branch, a PantLegStyle outside 1 to 5 draws
            ' no side or inseam line at all.
            If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then    'prevents overlap of finLength incase of short sza
                Select Case udtStyle.PantLegStyle
                    ' Style 2 keeps the side seam straight from the lowered hip point to Ss and
                    ' shapes only the top of the inseam.
                    Case 2 ''see comment 9231 in bug 3927
                        REM ***** UNDER LEG LINES *****

                        gActiveCAD.SetLayer(-1, lyLSFront)
                        gActiveCAD.SetColor(-1, colLSFront)
                        ' Every branch starts the side seam 1 + HipShape below FSideHip at the
                        ' same X, so a HipShape of 0.5 starts it 1.5 below the hip point.
                        dpP0.X = FSideHip.X       '101123 to make lning lines straight
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        AddLineBP(dpP0, Ss)

                        gActiveCAD.SetLayer(-1, lyLFront)
                        gActiveCAD.SetColor(-1, colLFront)
                        ' The crotch curve runs from FCrotchPt through a point 0.5 left of
                        ' FCrotchExt and half of FCrotchExt down, ending 0.75 left and a full
                        ' FCrotchExt down. With FCrotchExt 4 and FCrotchPt.Y 20 this gives (3.5,
                        ' 18) and then (3.25, 16).
                        dpP1.X = FCrotchExt - 0.5
                        dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
                        dpP2.X = FCrotchExt - 0.75
                        dpP2.Y = FCrotchPt.Y - FCrotchExt
                        AddArcBP(FCrotchPt, dpP1, dpP2)
                        ' dpP0 repeats the arc's end point so the straight inseam continues from
                        ' where the curve stops.
                        dpP0.X = FCrotchExt - 0.75
                        dpP0.Y = FCrotchPt.Y - FCrotchExt
                        AddLineBP(dpP0, Inseam)

                    ' In flare style 1 both seams bend at a knee point. The two knee points sit
                    ' FHem/2 + KneeCir on either side of FSideHip.X + FGrain, at KneeDepth below
                    ' the waist raised by SsDrop. For example, FSideHip.X 0, FGrain 5, FHem 8 and
                    ' KneeCir 1 give a side X of 0 and an inseam X of 10, and waist Y 40,
                    ' KneeDepth 24 and SsDrop 1 give Y 17.
                    Case 1        'Flare Pants

                        REM ***** UNDER LEG LINES ***** flare pants

                        gActiveCAD.SetLayer(-1, lyLSFront)
                        gActiveCAD.SetColor(-1, colLSFront)
                        dpP0.X = FSideHip.X       '101223
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        AddLineBP(dpP0, dpP1)
                        ' dPP0 is rebuilt as the same knee point, so the lower segment starts
                        ' exactly where the upper one ended.
                        dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        AddLineBP(dpP0, Ss)

                        gActiveCAD.SetLayer(-1, lyLFront)
                        gActiveCAD.SetColor(-1, colLFront)
                        ' This inseam curve starts at (FCrotchExt, FCrotchPt.Y) rather than at
                        ' FCrotchPt. It passes through a point 0.25 above the inseam knee point
                        ' and ends on that knee point.
                        dpP0.X = FCrotchExt
                        dpP0.Y = FCrotchPt.Y
                        dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
                        dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP2.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        AddArcBP(dpP0, dpP1, dpP2)
                        ' The straight part of the inseam then runs from the knee point down to
                        ' Inseam.
                        dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        AddLineBP(dpP0, Inseam)
                    ' Style 3 builds the same knee points as style 1. It then turns the lower part
                    ' of each seam by an angle taken from half of PantFlare, with the two seams
                    ' turned in opposite directions.
                    Case 3 ''1.7.24

                        REM ***** UNDER LEG LINES ***** flare pants

                        gActiveCAD.SetLayer(-1, lyLSFront)
                        gActiveCAD.SetColor(-1, colLSFront)
                        dpP0.X = FSideHip.X       '101223
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        ' INCHtoRAD receives Ss, the knee point and half of PantFlare, and it
                        ' returns the angle. LegLength holds the current knee-to-Ss distance.
                        ' LinePt is given the knee point, that unchanged distance and the negated
                        ' angle, and it writes its result into Ss. Because Ss is ByRef, both the
                        ' hem code below and the caller use the new point.
                        dAngle = INCHtoRAD(Ss, dpP0, udtSetting.PantFlare / 2)
                        LegLength = LINELENGTH(Ss, dpP0)
                        LinePt(dpP0, Ss, LegLength, -dAngle, Ss)
                        AddLineBP(dpP0, Ss)

                        gActiveCAD.SetLayer(-1, lyLFront)
                        gActiveCAD.SetColor(-1, colLFront)
                        dpP0.X = FCrotchExt
                        dpP0.Y = FCrotchPt.Y
                        dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
                        dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP2.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        AddArcBP(dpP0, dpP1, dpP2)
                        dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        ' The inseam is turned by the positive angle, which mirrors the side
                        ' seam's negative one. AddLineBP here takes its points in reverse order,
                        ' from Inseam back to the knee.
                        dAngle = INCHtoRAD(Inseam, dpP1, udtSetting.PantFlare / 2)
                        LegLength = LINELENGTH(Inseam, dpP1)
                        LinePt(dpP1, Inseam, LegLength, dAngle, Inseam)
                        AddLineBP(Inseam, dpP1)

                    ' Scoop style 4 uses a straight side seam and the same short crotch curve as
                    ' style 2. The only difference is that the curve starts at (FCrotchExt,
                    ' FCrotchPt.Y).
                    Case 4 'scoop pants

                        REM ***** UNDER LEG LINES ***** scoop pants

                        gActiveCAD.SetLayer(-1, lyLSFront)
                        gActiveCAD.SetColor(-1, colLSFront)
                        dpP0.X = FSideHip.X       '101223
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        ' With a side placket, the side seam goes to DrawMarkings instead of being
                        ' drawn as a plain line.
                        Select Case udtStyleText.LStyle
                            Case "Side Placket"
                                DrawMarkings(dpP0, Ss)
                            Case Else
                                AddLineBP(dpP0, Ss)
                        End Select

                        gActiveCAD.SetLayer(-1, lyLFront)
                        gActiveCAD.SetColor(-1, colLFront)
                        ' The curve's middle and end points follow the same offsets as style 2.
                        ' For example, FCrotchExt 4 ends it 4 below the crotch height and 3.25
                        ' across.
                        dpP0.X = FCrotchExt
                        dpP0.Y = FCrotchPt.Y
                        dpP1.X = FCrotchExt - 0.5
                        dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
                        dpP2.X = FCrotchExt - 0.75
                        dpP2.Y = FCrotchPt.Y - FCrotchExt
                        AddArcBP(dpP0, dpP1, dpP2)
                        dpP0.X = FCrotchExt - 0.75
                        dpP0.Y = FCrotchPt.Y - FCrotchExt
                        AddLineBP(dpP0, Inseam)

                    ' In bootcut style 5 the upper side seam stops at the computed knee height.
                    ' The lower parts of both seams start at dKneeLine instead, and each is turned
                    ' by the half-flare angle as in style 3.
                    Case 5  'bootcut darts 101521 adding new leg style

                        REM ***** UNDER LEG LINES ***** bootcut pants

                        gActiveCAD.SetLayer(-1, lyLSFront)
                        gActiveCAD.SetColor(-1, colLSFront)
                        dpP0.X = FSideHip.X       '101223
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                        dpP0.Y = dKneeLine
                        ' The knee point here is at dKneeLine. LinePt writes the turned end into
                        ' Ss, and the caller sees it.
                        dAngle = INCHtoRAD(Ss, dpP0, udtSetting.PantFlare / 2)
                        LegLength = LINELENGTH(Ss, dpP0)
                        LinePt(dpP0, Ss, LegLength, -dAngle, Ss)

                        dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                        dpP0.Y = dKneeLine
                        ' dpP1 sits 0.25 above the new Ss, so the lower seam can curve into its
                        ' end.
                        dpP1.X = Ss.X
                        dpP1.Y = Ss.Y + 0.25
                        ' When the knee X and the new Ss X agree to one decimal, the seam is drawn
                        ' straight. In that case the three points are almost in one vertical line
                        ' and give no usable arc. For example, 3.04 and 3.01 both round to 3.0.
                        If Math.Round(dpP0.X, 1) = Math.Round(Ss.X, 1) Then
                            AddLineBP(dpP0, Ss)
                        Else
                            AddArcBP(dpP0, dpP1, Ss)
                        End If

                        gActiveCAD.SetLayer(-1, lyLFront)
                        gActiveCAD.SetColor(-1, colLFront)
                        dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
                        dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP2.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        ' The bootcut inseam curve starts at FCrotchPt itself and ends at the
                        ' inseam knee point at the computed knee height.
                        AddArcBP(FCrotchPt, dpP1, dpP2)
                        ' With a gusset, LocatePtArc receives the same arc and half of
                        ' gdGussetLength and fills P0. P0 is module-level scratch like dpP0. P0
                        ' then gets a filled circle marking, and the crotch point gets an open
                        ' one.
                        If udtStyle.PantGusset Then
                            LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                            FilledCircleMarking(P0)
                            CircleMarking(FCrotchPt)
                        End If
                        dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP1.Y = dKneeLine
                        ' The lower inseam starts at dKneeLine and is turned by the positive
                        ' angle. The result overwrites Inseam, and the caller sees it.
                        dAngle = INCHtoRAD(Inseam, dpP1, udtSetting.PantFlare / 2)
                        LegLength = LINELENGTH(Inseam, dpP1)
                        LinePt(dpP1, Inseam, LegLength, dAngle, Inseam)

                        dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP0.Y = dKneeLine
                        dpP1.X = Inseam.X
                        dpP1.Y = Inseam.Y + 0.25
                        ' This uses the same one-decimal test as the side seam: matching X values
                        ' give a straight line, and any other values give a curve through a point
                        ' 0.25 above Inseam.
                        If Math.Round(dpP0.X, 1) = Math.Round(Inseam.X, 1) Then
                            AddLineBP(dpP0, Inseam)
                        Else
                            AddArcBP(dpP0, dpP1, Inseam)
                        End If

                End Select

            Else 'PantsFinLength <= KneeDepth - gdCrotchDepth

REM ***** SS LINE *****

                gActiveCAD.SetLayer(-1, lyLSFront)
                ' In the short-leg case there is no knee shaping. The side seam runs straight from
                ' the lowered hip point to Ss.
                gActiveCAD.SetColor(-1, colLSFront)
                dpP0.X = FSideHip.X       '101223
                dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                AddLineBP(dpP0, Ss)

REM ***** IWL LINE *****

                gActiveCAD.SetLayer(-1, lyLFront)
                gActiveCAD.SetColor(-1, colLFront)
                ' The inseam is one line from (FCrotchExt, FCrotchPt.Y) to Inseam, with no crotch
                ' curve.
                dpP0.X = FCrotchExt
                dpP0.Y = FCrotchPt.Y
                AddLineBP(dpP0, Inseam)

            End If

REM ***** PANTS FRONT HEMLINES *****

            Select Case udtStyle.PantLegStyle
                ' Styles 1, 2 and 5 draw hem curves with no allowance boxes, and they leave
                ' gdFHemline unchanged.
                Case 1, 2, 5
                    Select Case udtStyleText.LStyle
                        ' The 12 Gore and Ruched styles get three hem pieces. The first is the
                        ' inner line on its own layer. The others are a side half ending at
                        ' FPanelHem and an inseam half ending at FCenterHem. Only Ruched, whose
                        ' inner line is raised, adds short lines that join each hem point to it.
                        Case "12 Gore", "Ruched"  'UL2295 Adding 12 gore pants hemline 21421
                            gActiveCAD.SetLayer(-1, lyLSSFront)
                            gActiveCAD.SetColor(-1, colLSSFront)
                            If udtStyleText.LStyle = "Ruched" Then
                                AddLineBP(FPanelHem, cdstc)
                                AddLineBP(FCenterHem, cdsth)
                            End If
                            DrawHemline(cdstc, cdsth)

                            gActiveCAD.SetLayer(-1, lyLSFront)
                            gActiveCAD.SetColor(-1, colLSFront)
                            DrawHemline(Ss, FPanelHem)
                            gActiveCAD.SetLayer(-1, lyLFront)
                            gActiveCAD.SetColor(-1, colLFront)
                            DrawHemline(Inseam, FCenterHem)
                        Case Else
                            ' A jumpsuit with ULength 0 gets straight lines. Every other garment
                            ' or length uses DrawHemline. Both seams end at FCenterHem.
                            Select Case giGarmentType
                                Case gtJumpsuit
                                    Select Case udtStyle.ULength
                                        Case 0
                                            gActiveCAD.SetLayer(-1, lyLSFront)
                                            gActiveCAD.SetColor(-1, colLSFront)
                                            AddLineBP(Ss, FCenterHem)
                                            gActiveCAD.SetLayer(-1, lyLFront)
                                            gActiveCAD.SetColor(-1, colLFront)
                                            AddLineBP(Inseam, FCenterHem)
                                        Case Else
                                            gActiveCAD.SetLayer(-1, lyLSFront)
                                            gActiveCAD.SetColor(-1, colLSFront)
                                            DrawHemline(Ss, FCenterHem)
                                            gActiveCAD.SetLayer(-1, lyLFront)
                                            gActiveCAD.SetColor(-1, colLFront)
                                            DrawHemline(Inseam, FCenterHem)
                                    End Select
                                Case Else
                                    gActiveCAD.SetLayer(-1, lyLSFront)
                                    gActiveCAD.SetColor(-1, colLSFront)
                                    DrawHemline(Ss, FCenterHem)
                                    gActiveCAD.SetLayer(-1, lyLFront)
                                    gActiveCAD.SetColor(-1, colLFront)
                                    DrawHemline(Inseam, FCenterHem)
                            End Select

                    End Select
                ' The scoop hems follow PantsHemline. Value 2 draws straight lines only. Any other
                ' value draws DrawHemline curves and, when SeamAll is positive, adds an allowance
                ' box under each piece. Each box has two uprights inset by SeamAll that drop
                ' HemAllowance, closed by a bottom line.
                Case 4
                    Select Case udtStyleText.LStyle
                        Case "12 Gore", "Ruched"  'UL2295 adding 12 gore pants hemline 21421
                            gActiveCAD.SetLayer(-1, lyLSSFront)
                            gActiveCAD.SetColor(-1, colLSSFront)
                            Select Case udtStyle.PantsHemline
                                Case 2 'straight hemline
                                    AddLineBP(cdsth, cdstc)
                                Case Else
                                    If udtStyleText.LStyle = "Ruched" Then
                                        AddLineBP(FPanelHem, cdstc)
                                        AddLineBP(FCenterHem, cdsth)
                                    End If
                                    DrawHemline(cdsth, cdstc)
                                    If udtSetting.SeamAll > 0 Then
                                        ' For example, cdsth.X 0, cdstc.X 10, SeamAll 0.5 and a
                                        ' nonzero hemline give a HemAllowance of 0.5. The uprights
                                        ' then stand at X 0.5 and 9.5, each 0.5 deep, and the
                                        ' bottom line joins their lower ends.
                                        dpP0.X = cdsth.X + udtSetting.SeamAll
                                        dpP0.Y = cdsth.Y
                                        dpP1.X = cdsth.X + udtSetting.SeamAll
                                        dpP1.Y = cdsth.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                        dpP0.X = cdstc.X - udtSetting.SeamAll
                                        dpP0.Y = cdstc.Y
                                        dpP1.X = cdstc.X - udtSetting.SeamAll
                                        dpP1.Y = cdstc.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                        dpP0.X = cdsth.X + udtSetting.SeamAll
                                        dpP0.Y = cdstc.Y - HemAllowance
                                        dpP1.X = cdstc.X - udtSetting.SeamAll
                                        dpP1.Y = cdstc.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                    End If

                            End Select

                            gActiveCAD.SetLayer(-1, lyLSFront)
                            gActiveCAD.SetColor(-1, colLSFront)
                            Select Case udtStyle.PantsHemline
                                Case 2 'straight hemline
                                    AddLineBP(Ss, FPanelHem)
                                Case Else
                                    DrawHemline(Ss, FPanelHem)
                                    If udtSetting.SeamAll > 0 Then
                                        ' The side-half box is inset from FPanelHem on the left
                                        ' and from Ss on the right.
                                        dpP0.X = FPanelHem.X + udtSetting.SeamAll
                                        dpP0.Y = FPanelHem.Y
                                        dpP1.X = FPanelHem.X + udtSetting.SeamAll
                                        dpP1.Y = FPanelHem.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                        dpP0.X = Ss.X - udtSetting.SeamAll
                                        dpP0.Y = Ss.Y
                                        dpP1.X = Ss.X - udtSetting.SeamAll
                                        dpP1.Y = Ss.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                        dpP0.X = FPanelHem.X + udtSetting.SeamAll
                                        dpP0.Y = FPanelHem.Y - HemAllowance
                                        ' This bottom line stops dRightX short of Ss instead of
                                        ' SeamAll. With a side placket of dRightX 2.0 and SeamAll
                                        ' 0.625, it ends 1.375 before the right upright.
                                        dpP1.X = Ss.X - dRightX
                                        dpP1.Y = Ss.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                    End If
                            End Select

                            gActiveCAD.SetLayer(-1, lyLFront)
                            gActiveCAD.SetColor(-1, colLFront)
                            ' The inseam hem runs from FCenterHem.X, at Inseam's height, to
                            ' Inseam.
                            dpP0.X = FCenterHem.X
                            dpP0.Y = Inseam.Y
                            Select Case udtStyle.PantsHemline
                                Case 2 'straight hemline
                                    AddLineBP(dpP0, Inseam)
                                Case Else
                                    DrawHemline(dpP0, Inseam)
                                    If udtSetting.SeamAll > 0 Then
                                        ' The inseam box is inset from Inseam on one side and from
                                        ' FCenterHem on the other. The FCenterHem upright takes
                                        ' its top from Ss.Y.
                                        dpP0.X = Inseam.X + udtSetting.SeamAll
                                        dpP0.Y = Inseam.Y
                                        dpP1.X = Inseam.X + udtSetting.SeamAll
                                        dpP1.Y = Inseam.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                        dpP0.X = FCenterHem.X - udtSetting.SeamAll
                                        dpP0.Y = Ss.Y
                                        dpP1.X = FCenterHem.X - udtSetting.SeamAll
                                        dpP1.Y = Ss.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                        dpP0.X = Inseam.X + udtSetting.SeamAll
                                        dpP0.Y = Inseam.Y - HemAllowance
                                        dpP1.X = FCenterHem.X - udtSetting.SeamAll
                                        dpP1.Y = Inseam.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                    End If
                            End Select
                            ' gdFHemline gets the straight distance between the side and inseam
                            ' hem ends. For example, Ss at (12, 0) and Inseam at (2, 0) give 10.
                            gdFHemline = LINELENGTH(Ss, Inseam)
                        ' The other scoop styles draw the side hem from Ss straight across to
                        ' FCenterHem.X at Ss's height. The inseam hem is then drawn at Inseam's
                        ' height. Both follow the jumpsuit rule and the allowance boxes used
                        ' above.
                        Case Else
                            gActiveCAD.SetLayer(-1, lyLSFront)
                            gActiveCAD.SetColor(-1, colLSFront)
                            dpP0.X = FCenterHem.X
                            dpP0.Y = Ss.Y
                            Select Case udtStyle.PantsHemline
                                Case 2 'straight hemline
                                    AddLineBP(Ss, dpP0)
                                Case Else
                                    Select Case giGarmentType
                                        Case gtJumpsuit
                                            Select Case udtStyle.ULength
                                                Case 0
                                                    AddLineBP(Ss, dpP0)
                                                Case Else
                                                    DrawHemline(Ss, dpP0)
                                            End Select
                                        Case Else
                                            DrawHemline(Ss, dpP0)
                                    End Select
                                    If udtSetting.SeamAll > 0 Then
                                        ' The side box is inset by SeamAll from FCenterHem.X and
                                        ' from Ss, and its tops sit at Ss.Y.
                                        dpP0.X = FCenterHem.X + udtSetting.SeamAll
                                        dpP0.Y = Ss.Y
                                        dpP1.X = FCenterHem.X + udtSetting.SeamAll
                                        dpP1.Y = Ss.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                        dpP0.X = Ss.X - udtSetting.SeamAll
                                        dpP0.Y = Ss.Y
                                        dpP1.X = Ss.X - udtSetting.SeamAll
                                        dpP1.Y = Ss.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                        dpP0.X = FCenterHem.X + udtSetting.SeamAll
                                        dpP0.Y = Ss.Y - HemAllowance
                                        ' As in the panel case, this bottom line ends dRightX
                                        ' short of Ss, so a side placket makes it stop earlier.
                                        dpP1.X = Ss.X - dRightX
                                        dpP1.Y = Ss.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                    End If
                            End Select



                            gActiveCAD.SetLayer(-1, lyLFront)
                            gActiveCAD.SetColor(-1, colLFront)
                            dpP0.X = FCenterHem.X
                            dpP0.Y = Inseam.Y
                            Select Case udtStyle.PantsHemline
                                Case 2 'straight hemline
                                    AddLineBP(dpP0, Inseam)
                                Case Else
                                    Select Case giGarmentType
                                        Case gtJumpsuit
                                            Select Case udtStyle.ULength
                                                Case 0
                                                    AddLineBP(dpP0, Inseam)
                                                Case Else
                                                    DrawHemline(dpP0, Inseam)
                                            End Select
                                        Case Else
                                            DrawHemline(dpP0, Inseam)
                                    End Select
                                    If udtSetting.SeamAll > 0 Then
                                        ' The inseam box mirrors the side box: one upright is
                                        ' inset from Inseam, and the other is inset from
                                        ' FCenterHem at Ss.Y.
                                        dpP0.X = Inseam.X + udtSetting.SeamAll
                                        dpP0.Y = Inseam.Y
                                        dpP1.X = Inseam.X + udtSetting.SeamAll
                                        dpP1.Y = Inseam.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                        dpP0.X = FCenterHem.X - udtSetting.SeamAll
                                        dpP0.Y = Ss.Y
                                        dpP1.X = FCenterHem.X - udtSetting.SeamAll
                                        dpP1.Y = Ss.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                        dpP0.X = Inseam.X + udtSetting.SeamAll
                                        dpP0.Y = Inseam.Y - HemAllowance
                                        dpP1.X = FCenterHem.X - udtSetting.SeamAll
                                        dpP1.Y = Inseam.Y - HemAllowance
                                        DrawHemline(dpP0, dpP1)
                                    End If
                            End Select
                            ' This stores the same side-to-inseam hem distance as the 12 Gore and
                            ' Ruched branch.
                            gdFHemline = LINELENGTH(Ss, Inseam)
                    End Select
                ' Style 3 draws every hem piece as a straight line from the turned Ss and Inseam
                ' set above. It adds no allowance boxes and does not set gdFHemline.
                Case 3
                    Select Case udtStyleText.LStyle
                        Case "12 Gore", "Ruched"  'UL2295 Adding 12 gore pant hemline 21421
                            gActiveCAD.SetLayer(-1, lyLSSFront)
                            gActiveCAD.SetColor(-1, colLSSFront)
                            ' For Ruched, the raised inner line is again joined to the panel and
                            ' center hem points before it is drawn straight.
                            If udtStyleText.LStyle = "Ruched" Then
                                AddLineBP(FPanelHem, cdstc)
                                AddLineBP(FCenterHem, cdsth)
                            End If
                            AddLineBP(cdstc, cdsth)

                            gActiveCAD.SetLayer(-1, lyLSFront)
                            gActiveCAD.SetColor(-1, colLSFront)
                            AddLineBP(Ss, FPanelHem)
                            gActiveCAD.SetLayer(-1, lyLFront)
                            gActiveCAD.SetColor(-1, colLFront)
                            AddLineBP(Inseam, FCenterHem)
                        Case Else
                            gActiveCAD.SetLayer(-1, lyLSFront)
                            gActiveCAD.SetColor(-1, colLSFront)
                            AddLineBP(Ss, FCenterHem)
                            gActiveCAD.SetLayer(-1, lyLFront)
                            gActiveCAD.SetColor(-1, colLFront)
                            AddLineBP(Inseam, FCenterHem)
                    End Select
            End Select
        End Sub
    End Module
