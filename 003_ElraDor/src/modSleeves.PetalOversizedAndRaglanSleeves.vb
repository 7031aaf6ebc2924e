' Draws three sleeve pattern styles (petal, oversized and raglan without dart) into the active CAD
' drawing. Y grows from the hem toward the cap, the underarm line sits at the sleeve length, the
' back is on negative X and the front on positive X. Each sub reads measurements and settings from
' shared module state, builds points with the Locate, FindInt and LocatePtArc helpers, and then
' emits arcs and lines on whichever layer and colour were set last. SetLayer and SetColor must
' therefore come before the AddArcBP and AddLineBP calls they govern. Results such as gdCapDiff,
' gdBicepWidth and gdSleeveSloperYOffset are written back to shared globals, and each sub passes
' any exception to GeneralError, so a failure leaves a partial drawing rather than propagating.
Option Strict Off
Option Explicit On

Partial Module modSleeves


    ''' <summary>
    ''' Builds a petal sleeve as two overlapping pieces. The back piece on lySleeve reaches 3.5
    ''' along the front cap, the front piece on lyUSleeve reaches 3.5 along the back cap, and each
    ''' is closed by an arc through a centre point 5 below the top. Cap lengths measured along the
    ''' drawn curves feed the ease figures at the end.
    ''' </summary>
    Friend Sub PetalSleeve()

        Dim FEasePt, BEaspt, BVarPt As Point2d

        Try

            gbShirtSleeve = False

            FCapline = gdFArmLength + udtSetting.SleeveCapEase + 0.15
            BCapline = gdBArmLength + udtSetting.SleeveCapEase + 0.15
            CapHeight = 0.6 - gdCapIncrement
            Cap = (BCapline + FCapline) / 2 * CapHeight + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            ' Elbow only places PtB below. It follows the measured bicep when the drafted bicep is
            ' larger, otherwise the drafted bicep less 0.25.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            ' CenterBicep equals (FBicep - BBicep) / 2, the X of the bicep midpoint; with BBicep
            ' 7.6 and FBicep 7.2 it is -0.2.
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            ' Wrist is half of the smaller of hem circumference and bicep, so the hem is never
            ' wider than the bicep.
            If Bicep > udtSetting.SleeveHemCir Then
                Wrist = udtSetting.SleeveHemCir / 2
            Else
                Wrist = Bicep / 2
            End If

            ' Cap1 starts on the underarm line at 7/8 of BBicep toward the back and is moved
            ' BBicep/8 toward the cap-line point Bicep/8 behind centre.
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8

            Call Locate(dpP0, dpP1, Distance, Cap1)

            ' Cap2 is the FindInt result for line PtA–PtB (mid back bicep to an elbow-level point)
            ' and line PtC–PtD, then shifted by a negative 0.25 relative to PtA. It later serves
            ' as the middle point when the back ease point is found on the cap.
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            Call FindInt(PtA, PtB, PtC, PtD, Cap2)

            Call Locate(Cap2, PtA, -0.25, Cap2)

            ' Cap3 and Cap5 mirror each other: each starts on the cap line Bicep/8 off centre and
            ' moves Bicep/8 toward its own side's 7/8 underarm point, so the top arcs from the
            ' centre end there.
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8

            Call Locate(dpP0, dpP1, Distance, Cap3)

            '#****** Grainline placement point (Cap4) ******#
            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4

            Call Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8

            Call Locate(dpP0, dpP1, Distance, Cap5)

            '******   Circular armscye   ******'
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            BWristPt.X = -Wrist
            BWristPt.Y = 0
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = Wrist
            FWristPt.Y = 0

            ' Everything up to the next SetLayer belongs to the back piece.
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

            ' BEaspt is the back end of the closing arc: 1.5 from the back underarm toward the
            ' wrist, then moved 0.5 toward the centre.
            Call Locate(BUArmPt, BWristPt, 1.5, BEaspt)
            BEaspt.X = BEaspt.X + 0.5

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength

            ' FCap1 is the length of the top front arc from the centre to Cap5. If it is under
            ' 3.5, FEasePt goes 3.5 - FCap1 past Cap5 toward Cap4; FCap1 2.8, for example, puts it
            ' 0.7 along that line. Otherwise FEasePt is found on the arc itself at 3.5.
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)
            If FCap1 < 3.5 Then

                Call Locate(Cap5, Cap4, 3.5 - FCap1, FEasePt)

            Else

                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = 0.25
                dpP1.Y = SlvLength

                LocatePtArc(dpP0, dpP1, Cap5, 3.5, FEasePt)

            End If

            BVarPt.X = 0
            BVarPt.Y = SlvLength - 5
            dpP1.X = -(BBicep - 0.25)
            dpP1.Y = BUArmPt.Y

            ' The three back cap parts are drawn and measured in order: the underarm arc to Cap1,
            ' the line Cap1–Cap3 and the top arc. Their sum gdBCapLength is compared with
            ' gdBArmLength in the ease figures.
            Call AddArcBP(BUArmPt, dpP1, Cap1)

            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            Call AddLineBP(Cap1, Cap3)

            BCap2 = LINELENGTH(Cap1, Cap3)

            '******** Ease Circles ********'

            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)

            ' The filled circle marks gdBArmBot measured from the underarm along the cap. The arc
            ' already covers BCap1, so only the rest is laid along the line; gdBArmBot 3 with
            ' BCap1 1.2 puts it 1.8 from Cap1.
            Call Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength

            Call AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
            gdBCapLength = BCap1 + BCap2 + BCap3

            ' Closing outline: the arc across the sleeve body to FEasePt, then the straight back
            ' seam from the underarm to BEaspt. The front cap top up to FEasePt is drawn as arc
            ' plus line or as the arc alone, matching how FEasePt was found.
            Call AddArcBP(BEaspt, BVarPt, FEasePt)

            Call AddLineBP(BUArmPt, BEaspt)

            If FCap1 < 3.5 Then

                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = 0.25
                dpP1.Y = SlvLength

                Call AddArcBP(dpP0, dpP1, Cap5)
                Call AddLineBP(Cap5, FEasePt)

            Else

                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = 0.25
                dpP1.Y = SlvLength

                Call AddArcBP(dpP0, dpP1, FEasePt)

            End If

            ' Grainline and top notch sit on X = 0, the centre both pieces share, and are drawn
            ' again on the front layer.
            dpP0.X = 0
            dpP0.Y = SlvLength - 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 4.5

            DrawGrainline(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25

            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Back Sleeve"
            DrawText(dpP0, lySleeve)

            ' The front piece mirrors the back. FEasePt is reused as the front seam end, 1.5 down
            ' and 0.5 inward from the front underarm, and BEaspt becomes the point 3.5 along the
            ' back cap.
            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)

            Call Locate(FUarmPt, FWristPt, 1.5, FEasePt)
            FEasePt.X = FEasePt.X - 0.5

            ' When the back top arc BCap3 is under 3.5, the remainder is located with LocatePtArc
            ' through Cap3, Cap2 and Cap1.
            If BCap3 < 3.5 Then
                LocatePtArc(Cap3, Cap2, Cap1, 3.5 - BCap3, BEaspt)
            Else
                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = -0.25
                dpP1.Y = SlvLength

                LocatePtArc(dpP0, dpP1, Cap3, 3.5, BEaspt)
            End If

            BVarPt.X = 0
            BVarPt.Y = SlvLength - 5

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength

            ' FCap1 and FCap2 are recomputed for the drawn front cap, and FCap3 is the underarm
            ' arc. Their total gdFCapLength pairs with gdFArmLength below.
            Call AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            Call AddLineBP(Cap4, Cap5)

            FCap2 = LINELENGTH(Cap4, Cap5)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            Call AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3

            '******** Ease Circles ********'
            EaseCircleMarking(Cap4)
            ' Same rule as the back marker, using gdFArmBot and FCap3; a filled rectangle here
            ' versus a circle on the back tells the two sides apart.
            Call Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            Call AddArcBP(FEasePt, BVarPt, BEaspt)

            dpP0.X = FBicep
            dpP0.Y = SlvLength - Cap
            Call AddLineBP(FUarmPt, FEasePt)

            If BCap3 < 3.5 Then

                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = -0.25
                dpP1.Y = SlvLength

                Call AddArcBP(dpP0, dpP1, Cap3)
                Call AddLineBP(Cap3, BEaspt)

            Else

                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = -0.25
                dpP1.Y = SlvLength

                Call AddArcBP(dpP0, dpP1, BEaspt)

            End If

            ' Per side, ease is cap length minus armhole length; CapDiff is half the front-back
            ' difference and gdCapDiff the total. Front 0.4 and back 0.6 give CapDiff -0.1 and
            ' gdCapDiff 1.0. Case 1 scales by dUnits, and any other iUnits value leaves these
            ' globals unchanged.
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2)
                    gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2)
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits
                    gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = Math.Round((gdCapDiff + gdBCapDiff), 2)
            End Select

            dpP0.X = 0
            dpP0.Y = SlvLength - 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 4.5

            DrawGrainline(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25

            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Front Sleeve"

            DrawText(dpP0, lyUSleeve)

            ' Seam allowance is added to both layers only when SeamAll is positive.
            If (udtSetting.SeamAll > 0) Then
                Call AddSeams(lySleeve, colSleeve, True)
                Call AddSeams(lyUSleeve, colUSleeve, True)
            End If

            ' gdBicepWidth is set to 0 for this style, while the other two subs store the underarm
            ' span.
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = 0#

            ' SeparatePieces gets the front layer and a 10 offset in X, since both pieces were
            ' drawn about the same centre line.
            dpP0.X = 10#
            dpP0.Y = 0#
            SeparatePieces(lyUSleeve, dpP0)

        Catch ex As Exception
            ' Any exception ends the sub early and is reported under the method's name; whatever
            ' was already drawn stays in place.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Draws a sleeve with no cap: a straight underarm line at the sleeve length spanning the back
    ''' and front armhole lengths, plus the seams drawn by DrawSleeveUnderarmSeam.
    ''' </summary>
    Friend Sub OversizedSleeve()
        Dim ulvl As Double = 0
        Try

            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

            gbShirtSleeve = False

            '******** Establish Base Line - Sleeve length ********'
            ulvl = udtSetting.SleeveLength
            BUArmPt.X = -gdBArmLength
            BUArmPt.Y = ulvl

            FUarmPt.X = gdFArmLength
            FUarmPt.Y = ulvl

            ' The width is split evenly, so FBicep equals BBicep even when the armhole lengths
            ' differ. Back 10 and front 9 give 9.5 each, while the centre notch stays at X = 0
            ' rather than at the midpoint -0.5.
            BBicep = LINELENGTH(BUArmPt, FUarmPt) / 2
            FBicep = BBicep
            Bicep = BBicep + FBicep

            Call AddLineBP(BUArmPt, FUarmPt)
            '******** Ease Circles ********'
            FilledRectangleMarking(FUarmPt)
            FilledCircleMarking(BUArmPt)

            Call DrawSleeveUnderarmSeam(ulvl, 0)
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            '* Grain Line *'
            If udtStyle.SleeveDetachable = True Then
                ' A detachable sleeve gets a grainline over the upper part only, from 0.5 below
                ' the underarm down to 0.5 short of SleeveShortLen.
                dpP0.X = 0
                dpP0.Y = ulvl - 0.5
                dpP1.X = 0
                dpP1.Y = ulvl - (udtDefault.SleeveShortLen - 0.5)

                DrawGrainline(dpP0, dpP1)
            Else
                ' BWristPt.Y is read here but not set in this sub, so it holds whatever shared
                ' state it last had.
                dpP0.X = 0
                dpP0.Y = ulvl - 2
                dpP1.X = 0
                dpP1.Y = BWristPt.Y + 1

                DrawGrainline(dpP0, dpP1)
            End If

            dpP0.X = 0
            dpP0.Y = ulvl
            dpP1.X = 0
            dpP1.Y = ulvl - 0.25

            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = ulvl - 2

            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, lySleeve)

            ' With no cap there is nothing to ease, so both cap difference globals are zeroed.
            gdCapDiff = 0 : gdBCapDiff = 0
            gdSleeveSloperYOffset = ulvl

            If (udtSetting.SeamAll > 0) Then
                Call AddSeams(lySleeve, colSleeve, True)
            End If

            If udtStyle.SleeveDetachable = True Then
                '   Add sleeve name

                dpP0.X = -1
                ' FWristPt.Y also comes from shared state. The lower-piece label, its seam
                ' allowance and a downward offset of 5 all go to lySleeveShort.
                dpP0.Y = FWristPt.Y + 4
                gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"

                DrawText(dpP0, lySleeveShort)

                If (udtSetting.SeamAll > 0) Then
                    Call AddSeams(lySleeveShort, colSleeveShort, True)
                End If

                dpP0.X = 0
                dpP0.Y = -5

                SeparatePieces(lySleeveShort, dpP0)
            End If

            ' Only the exact style text "Hoodie" moves the sleeve layer 12 in X.
            If udtStyleText.UStyle = "Hoodie" Then
                dpP0.X = 12
                dpP0.Y = 0
                SeparatePieces(lySleeve, dpP0)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Drafts the cap as in PetalSleeve with a 0.7 height factor and raises the top by
    ''' ShoulderHeight. It then transfers the back and front bodice shoulder-to-neck points onto the
    ''' sleeve at the lower armhole points, merges the two shoulder corners into one point and draws
    ''' the neck edge between the raglan seams.
    ''' </summary>
    Friend Sub RaglanNoDartSleeve()
        Dim BWeaseMid As Double = 0, Ulvl As Double = 0

        Dim RgCap As Point2d
        Dim UBackNeck As Point2d
        Dim BBreast As Point2d
        Dim LMRant As Point2d
        Dim FrontNeck, FBreast As Point2d
        Dim EasePt, YVarPt As Point2d

        Try

            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
            CapHeight = 0.7 - gdCapIncrement
            Cap = (BCapline + FCapline) / 2 * CapHeight + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            ' Adding ShoulderHeight above cap and sleeve length leaves room over the cap for the
            ' transferred shoulder.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            ' Wrist here is a quarter of the hem circumference, with no bicep cap.
            Wrist = udtSetting.SleeveHemCir / 4

            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8

            Call Locate(dpP0, dpP1, Distance, Cap1)

            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            Call FindInt(PtA, PtB, PtC, PtD, Cap2)

            Call Locate(Cap2, PtA, -0.25, Cap2)

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8

            Call Locate(dpP0, dpP1, Distance, Cap3)

            '#****** Grainline placement point (Cap4) ******#
            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4

            Call Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8

            Call Locate(dpP0, dpP1, Distance, Cap5)

            '******   Circular armscye   ******'
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            ' YVarPt is overwritten with the neck midpoint before it is used; EasePt sits at cap
            ' height above the bicep midpoint.
            YVarPt.X = 0 : YVarPt.Y = FUarmPt.Y + Cap + gdFShLth
            EasePt.X = CenterBicep : EasePt.Y = FUarmPt.Y + Cap


            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

            ' Cap2 is found first along Cap1–Cap3 by gdBLowerArmLength minus the underarm arc,
            ' then refined with LocatePtArc to lie gdBLowerArmLength from the back underarm along
            ' the curve.
            dpP1.X = BUArmPt.X + 0.25 : dpP1.Y = BUArmPt.Y
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            Call Locate(Cap1, Cap3, gdBLowerArmLength - BCap1, Cap2)
            LocatePtArc(BUArmPt, Cap1, Cap2, gdBLowerArmLength, Cap2)

            ' BWeaseMid and Ulvl are the X and Y shift that moves the bodice back mid-armhole
            ' point onto Cap2, and the shoulder, neck and chest points take the same shift. Cap2
            ' (-5, 20) with gdpBMidArm (-7, 12) gives (2, 8).
            BWeaseMid = Cap2.X - gdpBMidArm.X

            Ulvl = Cap2.Y - gdpBMidArm.Y
            dpP1.X = gdpBShldPt.X + BWeaseMid
            dpP1.Y = gdpBShldPt.Y + Ulvl

            ' dAngle comes from Cap2, the shifted shoulder and a centre point 0.25 above the top.
            ' Each shifted point then goes to LinePt with Cap2, that angle and its distance from
            ' DartPoint, which is read from shared state.
            dpP2.X = 0 : dpP2.Y = SlvLength + 0.25
            dAngle = CalcAngle(Cap2, dpP1, dpP2)

            UBackNeck.X = gdpBMidNeck.X + BWeaseMid
            UBackNeck.Y = gdpBMidNeck.Y + Ulvl

            LegLength = LINELENGTH(DartPoint, UBackNeck)
            LinePt(Cap2, UBackNeck, LegLength, dAngle, UBackNeck)

            BBreast.X = gdpBMidChest.X + BWeaseMid
            BBreast.Y = gdpBMidChest.Y + Ulvl

            LegLength = LINELENGTH(DartPoint, BBreast)
            LinePt(Cap2, BBreast, LegLength, dAngle, BBreast)

            ' Neck points shift by the full CenterBicep, chest points by half of it.
            UBackNeck.X = UBackNeck.X + CenterBicep
            BBreast.X = BBreast.X + CenterBicep / 2


            ' On the front, Cap6 is placed along Cap4–Cap5 only, with no arc refinement, and the
            ' angle reference sits 1.25 above the top.
            dpP1.X = FUarmPt.X - 0.25 : dpP1.Y = FUarmPt.Y
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

            Call Locate(Cap4, Cap5, gdFLowerArmLength - FCap3, Cap6)

            BWeaseMid = Cap6.X - gdpFMidArm.X
            Ulvl = Cap6.Y - gdpFMidArm.Y
            dpP1.X = gdpFShldPt.X + BWeaseMid
            dpP1.Y = gdpFShldPt.Y + Ulvl

            dpP2.X = 0 : dpP2.Y = SlvLength + 1.25
            dAngle = CalcAngle(Cap6, dpP1, dpP2)

            FrontNeck.X = gdpFMidNeck.X + BWeaseMid
            FrontNeck.Y = gdpFMidNeck.Y + Ulvl

            LegLength = LINELENGTH(DartPoint, FrontNeck)
            LinePt(Cap6, FrontNeck, LegLength, dAngle, FrontNeck)

            FBreast.X = gdpFMidChest.X + BWeaseMid
            FBreast.Y = gdpFMidChest.Y + Ulvl

            LegLength = LINELENGTH(DartPoint, FBreast)
            LinePt(Cap6, FBreast, LegLength, dAngle, FBreast)

            FrontNeck.X = FrontNeck.X + CenterBicep
            FBreast.X = FBreast.X + CenterBicep / 2


            '******** Locate New Shoulder Line  ********'
            LocateMid(FrontNeck, UBackNeck, YVarPt)

            ' RgCap and LMRant start 2 from each neck point toward the neck midpoint. LMRant is
            ' then set to RgCap's distance from EasePt, and both collapse onto their midpoint P0,
            ' the single shoulder point.
            Call Locate(UBackNeck, YVarPt, 2, RgCap)
            Call Locate(FrontNeck, YVarPt, 2, LMRant)
            LegLength = LINELENGTH(RgCap, EasePt)
            Call Locate(EasePt, LMRant, LegLength, LMRant)
            LocateMid(LMRant, RgCap, P0)
            LMRant.X = P0.X : LMRant.Y = P0.Y
            RgCap.X = P0.X : RgCap.Y = P0.Y


            ' Each neck point is set 1 from that shoulder point toward its old position, then
            ' reset to lie exactly the bodice upper armhole length from Cap6 or Cap2, so the
            ' raglan seams match the bodice.
            Call Locate(LMRant, FrontNeck, 1, FrontNeck)
            Call Locate(RgCap, UBackNeck, 1, UBackNeck)

            Call Locate(Cap6, FrontNeck, gdFUpperArmLength, FrontNeck)
            Call Locate(Cap2, UBackNeck, gdBUpperArmLength, UBackNeck)

            FilledCircleMarking(Cap2)
            Call AddArcBP(BUArmPt, Cap1, Cap2)

            ' The neckline arc dips 0.1 below the neck midpoint. Half its length is added to each
            ' neck-length global; these are added to, not reset, so each call increases them
            ' again.
            LocateMid(FrontNeck, UBackNeck, P0)
            P0.Y = P0.Y - 0.1
            Call AddArcBP(UBackNeck, P0, FrontNeck)

            LegLength = LENGTHOFARC(UBackNeck, P0, FrontNeck)
            gdFNeckLength = gdFNeckLength + LegLength / 2
            gdBNeckLength = gdBNeckLength + LegLength / 2

            ' Outline: back raglan line, front underarm arc and raglan line, then the underarm
            ' seams drawn from SlvLength.
            Call AddLineBP(UBackNeck, Cap2)

            '******** Ease Circles ********'
            FilledRectangleMarking(Cap6)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            Call AddArcBP(FUarmPt, dpP1, Cap6)
            Call AddLineBP(FrontNeck, Cap6)
            Call DrawSleeveUnderarmSeam(SlvLength, 0)

            dpP0.X = 0
            dpP0.Y = SlvLength - 3
            dpP1.X = 0
            dpP1.Y = SlvLength - 8

            ' The bias grainline runs on centre from 3 to 8 below the top, at minus gd45Angle.
            DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

            '* Add Name *'
            dpP0.X = CenterBicep
            dpP0.Y = 5
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, lySleeve)

            If (udtSetting.SeamAll > 0) Then
                Call AddSeams(lySleeve, colSleeve, True)
            End If

            If udtStyle.SleeveDetachable = True Then
                '   Add sleeve name

                dpP0.X = -1
                ' As in OversizedSleeve, FWristPt.Y comes from shared state.
                dpP0.Y = FWristPt.Y + 4
                gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
                DrawText(dpP0, lySleeveShort)

                If (udtSetting.SeamAll > 0) Then
                    Call AddSeams(lySleeveShort, colSleeveShort, True)
                End If

                dpP0.X = 0
                dpP0.Y = -5
                SeparatePieces(lySleeveShort, dpP0)
            End If

            ' No cap ease is reported, and the bicep width is the underarm span, BBicep + FBicep.
            gdCapDiff = 0 : gdBCapDiff = 0
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
        End Try

    End Sub

End Module
