' Draws the underarm seams and the wrist edge of a sleeve pattern piece. The seam shape comes from
' udtStyle.SleeveSeam, and the wrist finish comes from udtStyle.SleeveHemShape and SleeveCuff.
' Detachable or side-placket sleeves are handed to DrawSleeveUnderarmPlacket instead. The routine
' reads and rewrites module-level state: the underarm, elbow and wrist points, the scratch points
' P0–P5 and dpP0–dpP2, LegLength, and several udtSetting fields. So the underarm and elbow points
' must be set by earlier drafting, and GetWristPts must fill the wrist points before any branch
' runs. In several branches it stores the finished wrist length in gdFinWrist, and at the end it
' stores the bicep width and overarm length; errors go to GeneralError instead of being raised.
Imports DevExpress.XtraRichEdit.Commands.Internal
Imports DevExpress.Office.Utils

Partial Module modSleeves

#Region "UnderarmSeam"
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '        UNDERARM SEAM & WRIST         BODICE!UNDERSEAM
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '
    '  Switch 1: WRIST
    '   Case 1: straight wrist
    '   Case 2: zero drop wristline if panted hem or shaped hem....STRAIGHT SEAM ONLY
    '   Case 3: 1/2" drop wristline if panted hem or shaped hem
    '   Case 4: cut slant cut wrist  Not sure of this???
    '   Case 5: "V" cut on wristline
    '   Case 6: Straight vertical wrist...Not sure of thise either????

    Friend Sub DrawSleeveUnderarmSeam(ByVal SlvLength As Double, ByRef XOffset As Double)
        ' Angle holds a rotation in radians, used by hem shape 8 and by seam cases 5 and 6. B, C
        ' and D are local scratch points that only hem shape 8 uses; every other branch works on
        ' the shared module-level points.
        Dim Angle As Double = 0.0
        Dim B As Point2d = New Point2d
        Dim C As Point2d = New Point2d
        Dim D As Point2d = New Point2d

        ' Any exception is caught below and reported, so the caller never sees it. Shared points
        ' changed before the failure keep their partly updated values.
        Try
            ' A detachable sleeve or a "Side Placket" style skips all of the drafting below.
            ' XOffset is passed through ByRef, so the placket routine can move it for the caller.
            If udtStyle.SleeveDetachable Or udtStyleText.UStyle = "Side Placket" Then
                DrawSleeveUnderarmPlacket(SlvLength, XOffset)
                Exit Sub
            End If

            ' A zero pleat width is replaced by 1 in the shared settings. The change outlives this
            ' call, so any later code that reads SleevePleatWidth sees 1 rather than 0.
            If udtSetting.SleevePleatWidth = 0 Then
                udtSetting.SleevePleatWidth = 1
            End If

            ' Every branch below starts from the wrist corners this call fills. Seam cases 4, 5
            ' and 6 then overwrite some or all of them with their own geometry.
            GetWristPts(SlvLength, XOffset, BWristPt, FWristPt)

            ' Y shrinks toward the wrist here (seam case 4 puts the wrist at underarm Y minus
            ' SleeveLength). So subtracting from Y moves past the wrist line, and adding moves
            ' back up the sleeve.
            Select Case udtStyle.SleeveSeam

                ' Seam styles 1 and 2 draw straight underarm seams. The inner Select follows the
                ' wrist cases listed in the header, plus 7 (godet) and 8 (split, spread wrist).
                Case 1, 2
                    Select Case udtStyle.SleeveHemShape
                        Case 1
                            ' The back seam is drawn before the style 24 adjustment, because that
                            ' adjustment uses the back seam length as its target.
                            AddLineBP(BUArmPt, BWristPt)
                            Select Case udtStyle.SleeveStyle
                                ' For style 24 the front underarm point is moved so both seams are
                                ' equal length. Example: back seam 18 and front seam 17 give
                                ' FVOffset 1, and FUarmPt is relocated 18 from FWristPt.
                                Case 24
                                    LegLength = LINELENGTH(BUArmPt, BWristPt)
                                    Dim IMWidth As Double = 0.0
                                    IMWidth = LINELENGTH(FUarmPt, FWristPt)
                                    FVOffset = LegLength - IMWidth
                                    Locate(FWristPt, FUarmPt, LegLength, FUarmPt)  'Find f Uarm to m Uarm
                            End Select

                            AddLineBP(FUarmPt, FWristPt)
                            ' The finished wrist is the straight distance between the wrist
                            ' corners, taken after FUarmPt may have moved but with the wrist
                            ' corners unchanged.
                            gdFinWrist = LINELENGTH(BWristPt, FWristPt)

                            ' With no cuff, the hem seam allowance is added only for real garments
                            ' (not the sloper) and only when SeamAll is positive.
                            If udtStyle.SleeveCuff = 0 Then
                                DrawHemline(BWristPt, FWristPt)

                                DrawShirtSleeveHem()

                                If giGarmentType <> gtSloper Then
                                    If udtSetting.SeamAll > 0 Then
                                        AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
                                    End If
                                End If
                            ElseIf udtStyle.SleeveCuff = 7 Then
                                'Mark One has this as a straight seam with no seam allowance
                                DrawHemline(BWristPt, FWristPt)
                                ' Cuff 7 draws the hemline and then builds a rolled cuff from both
                                ' seam lines, with no hem allowance added here.
                                StraightLegRolledCuff(BUArmPt, BWristPt, FUarmPt, FWristPt)
                            Else
                                If udtStyle.SleeveCuff = 24 Then 'gattered cuff
                                    DrawMarkings(BWristPt, FWristPt)

                                    dpP0.X = BWristPt.X
                                    dpP0.Y = BWristPt.Y
                                    dpP1.X = BWristPt.X
                                    dpP1.Y = BWristPt.Y - (udtSetting.SleeveCuffWidth * 2)
                                    AddLineBP(dpP0, dpP1)

                                    dpP0.X = FWristPt.X
                                    dpP0.Y = FWristPt.Y
                                    dpP1.X = FWristPt.X
                                    dpP1.Y = FWristPt.Y - (udtSetting.SleeveCuffWidth * 2)
                                    AddLineBP(dpP0, dpP1)

                                    dpP0.X = BWristPt.X
                                    dpP0.Y = BWristPt.Y - (udtSetting.SleeveCuffWidth * 2)
                                    dpP1.X = FWristPt.X
                                    dpP1.Y = FWristPt.Y - (udtSetting.SleeveCuffWidth * 2)
                                    AddLineBP(dpP0, dpP1)

                                    dpP0.X = BWristPt.X
                                    dpP0.Y = BWristPt.Y - udtSetting.SleeveCuffWidth
                                    dpP1.X = FWristPt.X
                                    dpP1.Y = FWristPt.Y - udtSetting.SleeveCuffWidth
                                    DrawHemlineSeam(dpP0, dpP1)
                                Else
                                    ' Any other cuff value just closes the wrist with a straight
                                    ' line and the standard shirt-sleeve hem.
                                    AddLineBP(BWristPt, FWristPt)
                                    DrawShirtSleeveHem()
                                End If
                            End If

                        Case 2
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
                            DrawShirtSleeveHem()

                        ' Half-inch drop: the wrist arc passes 0.5 below the midpoint. Example:
                        ' wrist corners at (0,0) and (10,0) give an arc through (5,-0.5), and
                        ' gdFinWrist becomes the arc length rather than the straight 10.
                        Case 3
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)

                            LocateMid(BWristPt, FWristPt, P0)
                            P0.Y = P0.Y - 0.5
                            AddArcBP(BWristPt, P0, FWristPt)
                            gdFinWrist = LENGTHOFARC(BWristPt, P0, FWristPt)
                            DrawShirtSleeveHem()

                        Case 4
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
                            DrawShirtSleeveHem()

                        ' V wrist: P1 and P2 are placed 1 either side of the midpoint, then the
                        ' midpoint is raised 2 up the sleeve. The wrist runs flat to P1 and P2,
                        ' then cuts up into a V at the raised point.
                        Case 5
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
                            LocateMid(BWristPt, FWristPt, P0)
                            Locate(P0, BWristPt, 1, P1)
                            Locate(P0, FWristPt, 1, P2)
                            P0.Y = P0.Y + 2
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P2)
                            AddLineBP(P1, P0)
                            AddLineBP(P2, P0)

                        ' Pointed wrist: P1 is placed 2 from the midpoint toward a point 1 below
                        ' it, so the wrist comes to a point 2 below the wrist line.
                        Case 6
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
                            LocateMid(BWristPt, FWristPt, P0)
                            dpP0.X = P0.X
                            dpP0.Y = P0.Y - 1
                            Locate(P0, dpP0, 2, P1)
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P1)

                        ' Hem shape 8 draws the seams only to the elbows. It then swings the wrist
                        ' corners around pivot B (2 right of the back elbow) by an angle worked
                        ' out from a 3 unit spread over the run from B to SlvLength.
                        Case 8
                            AddLineBP(FUarmPt, FElbowPt)
                            AddLineBP(BUArmPt, BElbowPt)
                            ' C and D are taken 2 in from each wrist corner before the corners are
                            ' rotated. C stays with the back side and D with the front side, and
                            ' each is then turned the same way as its side's corner.
                            Locate(BWristPt, FWristPt, 2, C)
                            Locate(FWristPt, BWristPt, 2, D)
                            B.X = BElbowPt.X + 2
                            B.Y = BElbowPt.Y
                            dpP1.X = B.X
                            dpP1.Y = SlvLength
                            Angle = INCHtoRAD(B, dpP1, 3)
                            LegLength = LINELENGTH(B, BWristPt)
                            ' BWristPt is overwritten in place with its rotated position, so every
                            ' later use in this case sees the spread corner.
                            LinePt(B, BWristPt, LegLength, -Angle, BWristPt)
                            AddLineBP(BElbowPt, BWristPt)

                            LegLength = LINELENGTH(B, FWristPt)
                            LinePt(B, FWristPt, LegLength, Angle, FWristPt)
                            AddLineBP(FElbowPt, FWristPt)

                            LegLength = LINELENGTH(B, FWristPt)
                            LinePt(B, C, LegLength, -Angle, C)
                            LegLength = LINELENGTH(B, BWristPt)
                            LinePt(B, D, LegLength, Angle, D)

                            ' P1 and P2 sit 2 toward the pivot from D and C. They are joined and
                            ' circled as markings, then extended past the wrist by the negative
                            ' distances to form the P3 and P4 ends.
                            Locate(D, B, 2, P1)
                            Locate(C, B, 2, P2)
                            AddLineBP(P1, P2)
                            CircleMarking(P1)
                            CircleMarking(P2)
                            Locate(D, FWristPt, -1, P3)
                            Locate(P3, P1, -0.5, P3)
                            Locate(C, BWristPt, -1, P4)
                            Locate(P4, P2, -0.5, P4)
                            LegLength = LINELENGTH(P2, P4)
                            ' P3 is re-placed along P1→P3 at the length of P2→P4, so both
                            ' extensions match.
                            Locate(P1, P3, LegLength, P3)
                            AddLineBP(P1, P3)
                            AddLineBP(P2, P4)
                            ' The back edge steps 0.5 toward C to P5 and then runs to P4. The
                            ' front edge goes through the midpoint of FWristPt and D to P3.
                            Locate(BWristPt, C, 0.5, P5)
                            AddLineBP(BWristPt, P5)
                            AddLineBP(P5, P4)
                            LegLength = LINELENGTH(P4, P5)
                            LocateMid(FWristPt, D, P5)
                            AddLineBP(FWristPt, P5)
                            AddLineBP(P5, P3)

                        ' Godet wrist: the seams stay straight, and a godet mark or opening is
                        ' placed at the wrist midpoint, GodetHeight up the sleeve.
                        Case 7
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
                            Select Case udtStyle.SleeveGodetStyle
                                Case 1, 2, 3
                                    LocateMid(BWristPt, FWristPt, P0)
                                    dpP0.X = P0.X
                                    ' Styles 1 to 3 only mark the godet top with a line and a
                                    ' filled circle. The wrist itself stays a straight hemline, so
                                    ' gdFinWrist is the straight corner-to-corner distance.
                                    dpP0.Y = P0.Y + udtSetting.GodetHeight
                                    DrawMarkings(dpP0, P0)
                                    FilledCircleMarking(dpP0)
                                    DrawHemline(BWristPt, FWristPt)
                                    If udtSetting.SeamAll > 0 Then
                                        AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
                                    End If
                                    gdFinWrist = LINELENGTH(BWristPt, FWristPt)

                                ' Style 4 cuts an opening 1 each side of the midpoint, with sides
                                ' rising to GodetHeight − 0.75 and an arc across at GodetHeight.
                                ' Example: GodetHeight 6 gives sides 5.25 up and an arc top 6 up.
                                Case 4
                                    LocateMid(BWristPt, FWristPt, P0)
                                    Locate(P0, BWristPt, 1, P1)
                                    Locate(P0, FWristPt, 1, P2)
                                    AddLineBP(BWristPt, P1)
                                    AddLineBP(FWristPt, P2)
                                    dpP0.X = P1.X
                                    dpP0.Y = P0.Y + (udtSetting.GodetHeight - 0.75)
                                    dpP1.X = P0.X
                                    dpP1.Y = P0.Y + udtSetting.GodetHeight
                                    dpP2.X = P2.X
                                    dpP2.Y = P0.Y + (udtSetting.GodetHeight - 0.75)
                                    AddArcBP(dpP0, dpP1, dpP2)
                                    AddLineBP(P1, dpP0)
                                    AddLineBP(P2, dpP2)
                                    ' The opening width is written back into the shared settings
                                    ' for use outside this routine.
                                    udtSetting.GodetWidth = LINELENGTH(P1, P2)
                            End Select

                            ' The godet piece is drawn after the opening or marking is placed.
                            ' Style 4 has no separate piece here.
                            Select Case udtStyle.SleeveGodetStyle
                                Case 1
                                    TriangleGodet()
                                Case 2
                                    SemiCircleGodet()
                                Case 3
                                    CircularGodet()
                                Case 4
                            End Select
                    End Select

                ' Seam style 3 curves each underarm seam through a point 0.25 above its wrist
                ' corner on the same X.
                Case 3
                    Select Case udtStyle.SleeveHemShape
                        Case 1
                            ' If a seam is vertical, the underarm point, the bulge point and the
                            ' wrist corner would share one X and could not define an arc. So the
                            ' wrist corner is pulled 0.25 inward first.
                            If BWristPt.X = BUArmPt.X Then
                                BWristPt.X = BUArmPt.X + 0.25
                            End If
                            If FWristPt.X = FUarmPt.X Then
                                FWristPt.X = FUarmPt.X - 0.25
                            End If
                            dpP1.X = BWristPt.X
                            dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X
                            dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)
                            gdFinWrist = LINELENGTH(BWristPt, FWristPt)

                            If udtStyle.SleeveCuff = 0 Then
                                DrawHemline(BWristPt, FWristPt)
                                If udtSetting.SeamAll > 0 Then
                                    AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
                                End If
                                DrawShirtSleeveHem()
                            ElseIf udtStyle.SleeveCuff = 7 Then
                                'Mark One has this as a straight seam with no seam allowance
                                DrawHemline(BWristPt, FWristPt)
                                StraightLegRolledCuff(BUArmPt, BWristPt, FUarmPt, FWristPt)
                            Else
                                ' Any other cuff closes the wrist with a straight line and takes
                                ' the finished wrist from it.
                                AddLineBP(BWristPt, FWristPt)
                                gdFinWrist = LINELENGTH(BWristPt, FWristPt)
                                DrawShirtSleeveHem()
                            End If

                        Case 2
                            dpP1.X = BWristPt.X
                            dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X
                            dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)
                            DrawShirtSleeveHem()

                        Case 3
                            dpP1.X = BWristPt.X
                            dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X
                            dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)
                            LocateMid(BWristPt, FWristPt, P0)
                            P0.Y = P0.Y - 0.5
                            AddArcBP(BWristPt, P0, FWristPt)

                        Case 4
                            dpP1.X = BWristPt.X
                            dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X
                            dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)
                            DrawShirtSleeveHem()

                        Case 5
                            dpP1.X = BWristPt.X
                            dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X
                            dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)
                            LocateMid(BWristPt, FWristPt, P0)
                            Locate(P0, BWristPt, 1, P1)
                            Locate(P0, FWristPt, 1, P2)
                            P0.Y = P0.Y + 2
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P2)
                            AddLineBP(P1, P0)
                            AddLineBP(P2, P0)

                        Case 6
                            dpP1.X = BWristPt.X
                            dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X
                            dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)
                            LocateMid(BWristPt, FWristPt, P0)
                            dpP0.X = P0.X
                            dpP0.Y = P0.Y - 1
                            Locate(P0, dpP0, 2, P1)
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P1)

                        ' The godet branch repeats the straight-seam godet handling, so seam style
                        ' 3 with hem shape 7 gets straight seams, not curved ones.
                        Case 7
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
                            Select Case udtStyle.SleeveGodetStyle
                                Case 1, 2, 3
                                    LocateMid(BWristPt, FWristPt, P0)
                                    dpP0.X = P0.X
                                    dpP0.Y = P0.Y + udtSetting.GodetHeight
                                    DrawMarkings(dpP0, P0)
                                    FilledCircleMarking(dpP0)
                                    DrawHemline(BWristPt, FWristPt)
                                    If udtSetting.SeamAll > 0 Then
                                        AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
                                    End If
                                    gdFinWrist = LINELENGTH(BWristPt, FWristPt)

                                Case 4
                                    LocateMid(BWristPt, FWristPt, P0)
                                    Locate(P0, BWristPt, 1, P1)
                                    Locate(P0, FWristPt, 1, P2)
                                    AddLineBP(BWristPt, P1)
                                    AddLineBP(FWristPt, P2)
                                    dpP0.X = P1.X
                                    dpP0.Y = P0.Y + (udtSetting.GodetHeight - 0.75)
                                    dpP1.X = P0.X
                                    dpP1.Y = P0.Y + udtSetting.GodetHeight
                                    dpP2.X = P2.X
                                    dpP2.Y = P0.Y + (udtSetting.GodetHeight - 0.75)
                                    AddArcBP(dpP0, dpP1, dpP2)
                                    AddLineBP(P1, dpP0)
                                    AddLineBP(P2, dpP2)
                                    udtSetting.GodetWidth = LINELENGTH(P1, P2)
                            End Select

                            Select Case udtStyle.SleeveGodetStyle
                                Case 1
                                    TriangleGodet()
                                Case 2
                                    SemiCircleGodet()
                                Case 3
                                    CircularGodet()
                                Case 4
                            End Select
                    End Select

                ' Seam style 4 rebuilds the wrist corners 0.5 outside each elbow, SleeveLength
                ' below the back underarm. The seams then run underarm → elbow → wrist.
                Case 4
                    FWristPt.X = FElbowPt.X + 0.5
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    BWristPt.X = BElbowPt.X - 0.5
                    BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    AddLineBP(FUarmPt, FElbowPt)
                    AddLineBP(FElbowPt, FWristPt)
                    AddLineBP(BUArmPt, BElbowPt)
                    AddLineBP(BWristPt, BElbowPt)

                    LegLength = LINELENGTH(BWristPt, FWristPt)
                    ' P0 and P1 bound a wedge whose base width is SleeveHemCir minus the wrist
                    ' width. Example: wrist from X 0 to 10 with SleeveHemCir 14 gives P0 at 2 and
                    ' P1 at −2.
                    P0.X = BWristPt.X + (LegLength / 5)
                    P0.Y = BWristPt.Y
                    AddLineBP(BWristPt, P0)
                    P1.X = FWristPt.X - (udtSetting.SleeveHemCir - (LegLength / 5))
                    P1.Y = FWristPt.Y
                    AddLineBP(FWristPt, P1)

                    ' The wedge apex sits at elbow height, midway between P0 and P1. In the
                    ' example that is X = 2 − (14 − 10)/2 = 0.
                    dpP1.X = P0.X - ((udtSetting.SleeveHemCir - LegLength) / 2)
                    dpP1.Y = BElbowPt.Y
                    AddLineBP(P0, dpP1)
                    AddLineBP(P1, dpP1)

                    ' dpP1 is an arc midpoint 0.25 up from P1, offset by Wrist. Hem shape 2 uses
                    ' it only to measure gdFinWrist and draws no arc.
                    dpP1.X = P1.X + Wrist
                    dpP1.Y = P1.Y + 0.25
                    Select Case udtStyle.SleeveHemShape
                        Case 2
                            gdFinWrist = LENGTHOFARC(P1, dpP1, FWristPt) + LegLength
                        Case 6
                            ' Pointed wrist between P1 and the front corner: the point is 1 below
                            ' the midpoint of the two. P0 is reused here and loses its wedge
                            ' value.
                            LocateMid(P1, FWristPt, P0)
                            P2.X = P0.X
                            P2.Y = P0.Y - 1
                            AddLineBP(P1, P2)
                            AddLineBP(FWristPt, P2)
                    End Select

                ' Seam style 5 places the front wrist at X = Wrist × 3 and builds the back wrist
                ' from the origin. P0 lies Wrist along the line toward half the back elbow X, and
                ' it is turned both ways by gdRAngle.
                Case 5
                    FWristPt.X = Wrist * 3
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    AddLineBP(FUarmPt, FElbowPt)
                    AddLineBP(FElbowPt, FWristPt)
                    LegLength = LINELENGTH(FElbowPt, FWristPt)
                    dpP0.X = 0
                    dpP0.Y = 0
                    dpP1.X = BElbowPt.X / 2
                    dpP1.Y = FElbowPt.Y

                    Locate(dpP0, dpP1, Wrist, P0)
                    LinePt(dpP0, P0, Wrist, gdRAngle, BWristPt)
                    LinePt(dpP0, P0, Wrist, -gdRAngle, P2)

                    AddLineBP(BUArmPt, BElbowPt)

                    ' P3 sits on the back lower seam at the length of the front lower seam,
                    ' measured from the back wrist. This makes both lower seams the same length.
                    Locate(BWristPt, BElbowPt, LegLength, P3)

                    ' The dart point is halfway between X 0 and the back elbow, at elbow height.
                    ' DartBottom is placed the same distance from it as the elbow is, so the two
                    ' dart legs match.
                    DartPoint.X = BElbowPt.X - (BElbowPt.X / 2)
                    DartPoint.Y = BElbowPt.Y
                    LegLength = LINELENGTH(DartPoint, BElbowPt)
                    Locate(DartPoint, P3, LegLength, DartBottom)
                    DrawDartLeg(DartPoint, BElbowPt)
                    DrawDartLeg(DartPoint, DartBottom)
                    AddLineBP(BWristPt, DartBottom)

                    dpP1.X = P2.X + Wrist
                    dpP1.Y = P2.Y
                    AddLineBP(FWristPt, dpP1)
                    LegLength = LINELENGTH(FWristPt, dpP1)
                    dpP1.X = P2.X + Wrist
                    dpP1.Y = P2.Y
                    ' The wrist is an arc from the back corner through P2, plus a straight run to
                    ' the front corner. gdFinWrist adds the arc length and that run.
                    AddArcBP(BWristPt, P2, dpP1)
                    gdFinWrist = LENGTHOFARC(BWristPt, P2, dpP1) + LegLength
                    LocateMid(BElbowPt, P3, P0)
                    ' P1 mirrors the dart angle from DartBottom using π minus the angle at the
                    ' dart point. Int1, where that line meets the line to the midpoint of elbow
                    ' and P3, caps the dart end.
                    Angle = CalcAngle(DartPoint, P3, BWristPt)
                    LegLength = LINELENGTH(DartPoint, DartBottom)
                    LinePt(DartBottom, DartPoint, LegLength, 3.14159265358979 - Angle, P1)
                    FindInt(DartPoint, P0, DartBottom, P1, Int1)
                    AddLineBP(DartBottom, Int1)
                    AddLineBP(BElbowPt, Int1)

                    dpP0.X = BElbowPt.X - (BElbowPt.X / 2)
                    dpP0.Y = BElbowPt.Y
                    DrawDartCenter(DartPoint, Int1)

                ' Seam style 6 resets both elbows to SleeveElbowDepth below their underarm points.
                ' For "Raglan" it also shifts them right by CenterBicep.
                Case 6
                    BElbowPt.Y = BUArmPt.Y - udtSetting.SleeveElbowDepth
                    FElbowPt.Y = FUarmPt.Y - udtSetting.SleeveElbowDepth
                    If udtStyleText.UStyle = "Raglan" Then
                        FElbowPt.X = FElbowPt.X + CenterBicep
                        BElbowPt.X = BElbowPt.X + CenterBicep
                    End If
                    AddLineBP(FUarmPt, FElbowPt)
                    AddLineBP(BUArmPt, BElbowPt)
                    dpP0.X = 0
                    dpP0.Y = 2
                    dpP1.X = 0
                    dpP1.Y = SlvLength

                    ' The flare angle comes from SleeveFlare spread over a vertical run from Y 2
                    ' to SlvLength.
                    Angle = INCHtoRAD(dpP0, dpP1, udtSetting.SleeveFlare)

                    dpP1.X = FElbowPt.X
                    dpP1.Y = 0
                    LegLength = LINELENGTH(FElbowPt, dpP1)
                    ' Each lower seam starts at its elbow, aims straight down to Y 0, and is
                    ' turned outward by the flare angle. Front uses +Angle and back uses −Angle,
                    ' so the wrist widens symmetrically.
                    LinePt(FElbowPt, dpP1, LegLength, Angle, FWristPt)
                    AddLineBP(FElbowPt, FWristPt)

                    dpP1.X = BElbowPt.X
                    dpP1.Y = 0
                    LegLength = LINELENGTH(BElbowPt, dpP1)
                    LinePt(BElbowPt, dpP1, LegLength, -Angle, BWristPt)
                    AddLineBP(BElbowPt, BWristPt)
                    dpP1.X = 0
                    dpP1.Y = -0.25
                    ' The wrist arc passes through (0, −0.25), a point 0.25 below Y 0 at X 0.
                    AddArcBP(FWristPt, dpP1, BWristPt)
            End Select

            'MORE SLEEVE INFO
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            ' The overarm length is measured from the back wrist's Y up to SlvLength. Example:
            ' SlvLength 24 and BWristPt.Y 1 give 23.
            gdSleeveOverarmLength = SlvLength - BWristPt.Y

            ' The facing is chosen by the hem shape's text name, not by the numeric case above. So
            ' these shapes get a facing whatever seam branch ran.
            Select Case udtStyleText.SleeveHemShape
                Case "Notched", "Pointed", "Wing Tip"
                    DrawSleeveHemFacing(SlvLength, XOffset)
            End Select

        Catch ex As Exception
            ' The method name is looked up at run time, so the report names this routine without a
            ' hard-coded string.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

#End Region

End Module
