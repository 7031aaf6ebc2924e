Option Strict Off
Option Explicit On

Partial Module modSleeves
	
	Friend Sub PleatedSleeve()
		
		Try
		
        ' GetSleeveCapline fills FCapline, BCapline and CapHeight by reference, and every point
        ' below is built from them.
        Call GetSleeveCapline(FCapline, BCapline, CapHeight)
		
		'Get Cap Height
        Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
        'Set Shirt or Leg o' Mutton Sleeve Global Variable
        If Cap <= 4 Then
            ' A cap of 4 or less counts as a shirt sleeve. Other code reads this flag, so it is
            ' set before any drawing.
            gbShirtSleeve = True
        Else
            gbShirtSleeve = False
        End If

        'Get Biceps for front and back sleeve
        BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
        ' Each capline is the slant from the underarm to the cap top, and Cap is the height, so
        ' the half bicep is the third side. Example: capline 9 and cap 5 give Sqrt(81 - 25) =
        ' 7.48. A cap taller than the capline makes Math.Sqrt return NaN, and that NaN spreads
        ' into every point.
        FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
		
		Bicep = BBicep + FBicep 
        ' The elbow is limited by the measured bicep when the drafted bicep is wider. Otherwise it
        ' sits 1/4 inside the drafted bicep.
        If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 1 / 8 Else Elbow = Bicep - 1 / 4
        FElbow = udtSetting.SleeveElbowCir / 2

		BElbow = udtSetting.SleeveElbowCir / 2
        'Get Length of Upper and Lower Armlength
        SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
		' The hem sits at Y = 0, the underarm line at SleeveLength and the cap top at SlvLength.
		' BUArmPt.Y - SleeveLength below is therefore the hem line.
		UArmLength = udtSetting.SleeveLength
        ' This is the midpoint of the span from -BBicep to +FBicep. Example: BBicep 7 and FBicep 6
        ' give -(7 - 6.5) = -0.5.
        CenterBicep = -(BBicep - (Bicep / 2))
        ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
        Wrist = udtSetting.SleeveHemCir / 4
        ' Layer 119 matches the layer passed to DrawText and AddSeams at the end, so all parts of
        ' the piece land together.
        gActiveCAD.SetLayer(-1, lySleeve)
		gActiveCAD.SetColor(-1, colSleeve)

        'Draw "Cap Line" for pleat placement
        'First Half Cap Line
        dpP0.X = -(BBicep - (BBicep / 8))
		dpP0.Y = UArmLength
        dpP1.X = -(Bicep / 8)
        dpP1.Y = SlvLength
        Distance = BBicep / 8
        Call Locate(dpP0, dpP1, Distance, Cap1)

        PtA.X = -(BBicep - (BBicep / 2))
        PtA.Y = UArmLength
        PtB.X = -(Elbow / 4)
        PtB.Y = ShldElbow
        PtC.X = -(Bicep / 8)
        PtC.Y = SlvLength
        PtD.X = -(BBicep - (BBicep / 8))
        PtD.Y = UArmLength
        FindInt(PtA, PtB, PtC, PtD, Cap2)

        Call Locate(Cap2, PtA, -0.25, Cap2)
        dpP0.X = -(Bicep / 8)
        dpP0.Y = SlvLength
        dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
        Distance = Bicep / 8

        Call Locate(dpP0, dpP1, Distance, Cap3)

		'Second Half Cap Line
		
		dpP0.X = ((FBicep / 2)) + (FBicep / 4)
        dpP0.Y = UArmLength
        dpP1.X = Bicep / 8
		dpP1.Y = SlvLength
        Distance = FBicep / 4
		Call Locate(dpP0, dpP1, Distance, Cap4)
        dpP0.X = Bicep / 8
		dpP0.Y = SlvLength
        dpP1.X = ((FBicep / 2)) + (FBicep / 4)
        dpP1.Y = UArmLength
        Distance = Bicep / 8
		
		Call Locate(dpP0, dpP1, Distance, Cap5)

        'Let's find the extreme corners
        'Upper Arm
        ' Technically this is below the underarm but due to mesh needto pull it up to the ARMHOLE MARKINGS
        BUArmPt.X = -(BBicep)
        BUArmPt.Y = UArmLength
        'Elbow
        BElbowPt.X = -(BElbow)
        BElbowPt.Y = ShldElbow


        'Pleat it!
        'Do we add pleat width to the front sleeve or the back?
        Dim resPleatWidth As Double
        ' The pleat width is added only to the front side. The pleat then opens between X = 0 and
        ' X = resPleatWidth, and every front point moves right by that amount.
        resPleatWidth = udtSetting.SleevePleatWidth

        'Front
        FUarmPt.X = (FBicep) + (resPleatWidth)
		FUarmPt.Y = UArmLength
        FElbowPt.X = (FElbow) + (resPleatWidth)
        FElbowPt.Y = ShldElbow
        ' Cap4 and Cap5 were placed on the unshifted front line, so they are moved here to stay
        ' with the front.
        Cap4.X = Cap4.X + resPleatWidth
        'Back Cap Line
        Cap5.X = Cap5.X + resPleatWidth

		'Front Seam Line
		Dim p As Point2d
		' This is the front cap top, one pleat width right of the back cap top at X = 0.
		p.X = resPleatWidth
        p.Y = SlvLength

        ' Armhole type 3 draws one arc from underarm to underarm over the back cap top. The whole
        ' length is credited to the front, and the back length is 0.
        Select Case udtStyle.ArmholeType
            Case 3 'body3
        dpP0.X = 0
        dpP0.Y = SlvLength
        Call AddArcBP(BUArmPt, dpP0, FUarmPt)
        gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt)
        gdBCapLength = 0
            Case Else
		'Back Armhole
		
		dpP1.X = BUArmPt.X + 0.25
		dpP1.Y = BUArmPt.Y
		Call AddArcBP(BUArmPt, dpP1, Cap1)
		' BCap1 must be known before the back notch below, which is measured from Cap1.
		BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
		
		Call AddLineBP(Cap1, Cap3)
		BCap2 = LINELENGTH(Cap1, Cap3)
		
		'Ease Point (Problem with DXF)
		
		Call Locate(Cap1, Cap3, 1.5, dpEasePt)
		Call EaseCircleMarking(dpEasePt)
		
		' This places the notch so its distance from the underarm along the cap equals gdBArmBot.
		' Example: gdBArmBot 3 and BCap1 1.2 put it 1.8 along from Cap1.
		Call Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
		Call FilledCircleMarking(P0)
		
		dpP0.X = 0
		dpP0.Y = SlvLength
		dpP1.X = -0.25
		dpP1.Y = SlvLength
		Call AddArcBP(dpP0, dpP1, Cap3)
		BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
		
		' The back cap length is the sum of the arc, the line and the top arc, in drawing order.
		gdBCapLength = BCap1 + BCap2 + BCap3
		
		'Front Arhmole
		dpP1.X = p.X + 0.25
		dpP1.Y = SlvLength
		Call AddArcBP(p, dpP1, Cap5)
		' The front is drawn from the cap top down to the underarm, the reverse of the back.
		FCap1 = LENGTHOFARC(p, dpP1, Cap5)
		
		Call AddLineBP(Cap4, Cap5)
		FCap2 = LINELENGTH(Cap4, Cap5)
		
		dpP1.X = FUarmPt.X - 0.25
		dpP1.Y = FUarmPt.Y
		Call AddArcBP(Cap4, dpP1, FUarmPt)
		FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
		
		gdFCapLength = FCap1 + FCap2 + FCap3
		Call EaseCircleMarking(Cap4)
		
		' dpP1 is reused here after FCap3 no longer needs it. The front notch is a rectangle and
		' the back notch is a circle, which tells the two sides apart.
		Call Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
        Call FilledRectangleMarking(dpP1)
        End Select

        'Now we have a line segment starting at the end of the FCAPline high point and the bicep width

        P0.X = p.X
        ' P0 is reused from the back notch as the top of the front pleat line.
        P0.Y = SlvLength

        dpP1.X = p.X
        dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
		Call DrawMarkings(P0, dpP1)

        P1.X = 0
		P1.Y = SlvLength

        dpP1.X = 0
		dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
		Call DrawMarkings(P1, dpP1)
		
		' Three pleat lines run from cap top to hem: at the front edge, at X = 0, and halfway
		' between them.
		dpP0.X = udtSetting.SleevePleatWidth / 2 'Add in another pleat marking directly in the center of the pleat
		dpP0.Y = SlvLength
		
		dpP1.X = udtSetting.SleevePleatWidth / 2
		dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
		Call DrawMarkings(dpP0, dpP1)

        ' This joins the two cap tops across the pleat. Type 3 leaves it out because its single
        ' arc already spans that gap.
        If udtStyle.ArmholeType <> 3 Then Call AddLineBP(P0, P1)
		'End Pleats
		
        Call DrawSleeveUnderarmSeam(SlvLength, resPleatWidth)
		Call CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
		gdSleeveSloperYOffset = SlvLength
		
        'Get the Bicep Length
        gdBicepWidth = LINELENGTH((BUArmPt), (FUarmPt))

        'Name the Piece
        dpP0.X = -1
        ' The label sits 1 left of the center and 3 below the cap top.
        dpP0.Y = SlvLength - 3
        gsPieceName = udtStyleText.SleeveStyle & " Sleeve"

        'Name the Piece
        Call DrawText(dpP0, lySleeve)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lySleeve, colSleeve, True)
        End If
		Catch ex As Exception
        ' Errors are reported rather than thrown. Globals assigned before the failure keep their
        ' new values.
        Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
		End Try
    End Sub


    ''' <summary>
    ''' BWristPt and FWristPt here are the ByRef parameters, which shadow the module fields of the
    ''' same name. The first Select sets the half wrist, and the second places the points.
    ''' </summary>
    Private Sub GetWristPts(ByVal SlvLength As Double, ByVal XOffset As Double, ByRef BWristPt As Point2d, ByRef FWristPt As Point2d)

        'First Define dHalfWrist
        Select Case udtStyle.SleeveSeam
            Case 1, 3
                'Get Center of Bicep
                CenterBicep = -(BBicep - (Bicep / 2))
                'Is Bicep Narrower than the Wrist?
                If Bicep > udtSetting.SleeveHemCir Then
                    'No; It's Greater
                    'Is there a cuff?
                    If udtStyle.SleeveCuff > 0 Then
                        'Yes there is a cuff
                        'So, what type of cuff?
                        Select Case udtStyle.SleeveCuff
                            ' Every listed cuff type uses half the cuff length. Any other cuff
                            ' code falls back to half the hem circumference.
                            Case 2 'Continuous Cuff
                                dHalfWrist = (udtSetting.SleeveCuffLength / 2)
                            Case 1, 4, 12 To 14, 19 'Find out if it's a tailored or bias bound placket
                                Select Case udtStyleText.SleevePlacket
                                    Case "Tailored", "Bias Bound"
                                        dHalfWrist = (udtSetting.SleeveCuffLength / 2)
                                    Case Else
                                        dHalfWrist = (udtSetting.SleeveCuffLength / 2)
                                End Select
                            Case 17 'Cuff Only
                                dHalfWrist = (udtSetting.SleeveCuffLength / 2)
                            Case Else
                                dHalfWrist = udtSetting.SleeveHemCir / 2
                        End Select
                    Else
                        dHalfWrist = udtSetting.SleeveHemCir / 2
                    End If



                Else
                    'Yes; it's less
                    dHalfWrist = Bicep / 2
                End If
            ' The wrist points drop straight below the underarm corners to the hem, with no taper.
            ' XOffset is not applied here.
            Case 2 'Magic Dot
                BWristPt.X = BUArmPt.X
                BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                FWristPt.X = FUarmPt.X
                FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            Case 4, 5 'Bishops and mutton sleeves foe saddle seam
                ' This uses a quarter, not half, of the hem circumference.
                dHalfWrist = udtSetting.SleeveHemCir / 4
            Case 6 'Straight Seam for Plain Sleeves (Weird)
                'Get Center of Bicep
                CenterBicep = -(BBicep - (Bicep / 2))
                'Is Bicep Narrower than the Wrist?
                If Bicep > udtSetting.SleeveHemCir Then
                    'No; It's Greater
                    dHalfWrist = udtSetting.SleeveHemCir / 2
                Else
                    'Yes; it's less
                    dHalfWrist = Bicep / 2
                End If
                ' Seam 6 places its points here, because the second Select has no case for it.
                BWristPt.X = CenterBicep - dHalfWrist
                BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                FWristPt.X = CenterBicep + dHalfWrist + XOffset
                FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
        End Select


        Select Case udtStyle.SleeveSeam
            Case 1, 3 'syn seem and generic seam
                Select Case udtStyle.SleeveHemShape
                    Case 1, 7 ' straight Hem, scoop hem

                        ' if Magic dot  and Shirt sleeve then Set WristPT.Y = usertsetting.Sleeve length + mmagic dot setting
                        If udtStyle.SleeveStyle = 11 Then
                            If udtStyle.SleevePleat = 2 Then

                                BWristPt.X = CenterBicep - dHalfWrist
                                ' Sleeve style 11 with pleat setting 2 lowers the wrist by one
                                ' pleat width.
                                BWristPt.Y = (BUArmPt.Y - (udtSetting.SleeveLength + udtSetting.SleevePleatWidth))
                                FWristPt.X = CenterBicep + dHalfWrist + XOffset
                                FWristPt.Y = (BUArmPt.Y - (udtSetting.SleeveLength + udtSetting.SleevePleatWidth))
                            Else
                                BWristPt.X = CenterBicep - dHalfWrist
                                BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                                FWristPt.X = CenterBicep + dHalfWrist + XOffset
                                FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                            End If
                        Else

                            BWristPt.X = CenterBicep - dHalfWrist
                            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                            FWristPt.X = CenterBicep + dHalfWrist + XOffset
                            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        End If
                        'Back Wrist Point
                        Call Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        'Front Wrist Point
                        Call Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                        ' Each seam was cut to SleeveLength along its own slant. Copying the back
                        ' Y levels the hem, so the front seam can differ slightly in length.
                        FWristPt.Y = BWristPt.Y
                    Case 2 'Taper Sleeve
                        ' The taper is centered on X = 0, not CenterBicep, with 1/4 extra each
                        ' side. Example: half wrist 4 gives -4.25 and 4.25 + XOffset.
                        BWristPt.X = -(dHalfWrist + 0.25)
                        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        FWristPt.X = (dHalfWrist + 0.25 + XOffset)
                        ' The front seam takes the back seam length, so the hem is not levelled
                        ' here.
                        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        'Back Wrist Point
                        Call Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        'Get ArmLength from Underarm to Wrist Point
                        LegLength = LINELENGTH((BUArmPt), (BWristPt))
                        'Now Use FArmLength to place Front Wrist Point
                        Call Locate(FUarmPt, FWristPt, LegLength, FWristPt)
                    Case 3 'flare
                        ' The flare sets only X, 2 beyond each underarm. Y keeps whatever the
                        ' caller passed in.
                        BWristPt.X = BUArmPt.X - 2
                        FWristPt.X = FUarmPt.X + 2
                        'Back Wrist Point
                        Call Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        'Front Wrist Point
                        Call Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                        FWristPt.Y = BWristPt.Y
                    Case 4
                        'Parallel is just taper + pleat width
                        BWristPt.X = (-(dHalfWrist + udtSetting.SleevePleatWidth + 0.25))
                        ' This matches the taper, widened by one pleat width on each side.
                        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        FWristPt.X = dHalfWrist + udtSetting.SleevePleatWidth + 0.25 + XOffset
                        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        'Back Wrist Point
                        Call Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        'Get ArmLength from Underarm to Wrist Point
                        LegLength = LINELENGTH((BUArmPt), (BWristPt))
                        'Now Use FArmLength to place Front Wrist Point
                        Call Locate(FUarmPt, FWristPt, LegLength, FWristPt)
                    Case 5
                        BWristPt.X = CenterBicep - dHalfWrist
                        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        FWristPt.X = CenterBicep + dHalfWrist + XOffset
                        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        'Back Wrist Point
                        Call Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        'Front Wrist Point
                        Call Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                        FWristPt.Y = BWristPt.Y
                    Case 6 'Tapered
                        BWristPt.X = CenterBicep - dHalfWrist
                        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        FWristPt.X = CenterBicep + dHalfWrist + XOffset
                        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        'Back Wrist Point
                        Call Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        'Front Wrist Point
                        Call Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                        FWristPt.Y = BWristPt.Y
                    Case 8
                        'Radiused
                        'Get Center of Bicep
                        CenterBicep = -(BBicep - (Bicep / 2))
                        'Is Bicep Narrower than the Wrist?
                        If Bicep > udtSetting.SleeveHemCir Then
                            'No; It's Greater
                            dHalfWrist = udtSetting.SleeveHemCir / 2
                        Else
                            'Yes; it's less
                            dHalfWrist = Bicep / 2
                        End If
                        ' Radiused wrist points stay on the hem line and are not moved along the
                        ' seam.
                        BWristPt.X = CenterBicep - dHalfWrist
                        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        FWristPt.X = CenterBicep + dHalfWrist + XOffset
                        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                End Select
            ' Other seam types leave the wrist points as passed in.
            Case Else
        End Select


    End Sub


End Module
