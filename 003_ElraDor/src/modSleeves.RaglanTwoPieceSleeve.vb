' Drafts the front and back pieces of a two-piece raglan sleeve. It first works out the cap height
' and the two bicep halves from the armhole lengths and the settings, then places the cap curve
' points and turns the underarm corners about the top of the sleeve centre. Next it moves the
' stored bodice shoulder, neck and chest points onto each cap notch and rotates them there, which
' builds the raglan yoke. The front piece is drawn first, on lyUSleeve. The back, on lySleeve,
' reuses the front's overarm point PP1, its wrist height and, for flared sleeves, its flare angle.
' Results go into module globals, and both neck-length totals are added to rather than replaced.
Option Strict Off
Option Explicit On
Partial Module modSleeves

	'----------------------------------------------------------------------------
	'  Procedure: RaglanTwoPieceSleeve
	'       Date: 8/26/2002
	'----------------------------------------------------------------------------
	Friend Sub RaglanTwoPieceSleeve()
        Try
            Dim dx As Double, dy As Double
            Dim ShldPt As modStructures.Point2d, NeckPt As modStructures.Point2d, MidNeck As modStructures.Point2d, MidChest As modStructures.Point2d
            Dim FShldPt As modStructures.Point2d, FNeckPt As modStructures.Point2d, FMidNeck As modStructures.Point2d, FMidChest As modStructures.Point2d
            Dim PP1 As modStructures.Point2d
            Dim Pt As modStructures.Point2d, CenterPt As modStructures.Point2d

            ' Each capline is its armhole length plus 0.15 and the cap ease, kept separately for
            ' front and back.
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
            ' The cap height is the mean capline times (0.7 minus gdCapIncrement), plus
            ' SleeveCapHeight. For example, caplines 9 and 8 with an increment of 0.1 give 8.5 ×
            ' 0.6 = 5.1.
            CapHeight = 0.7R - gdCapIncrement
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            ' Each bicep half is the horizontal leg of a right triangle whose hypotenuse is the
            ' capline and whose height is Cap. For example, sqrt(81 − 26.01) ≈ 7.42 at the back
            ' and sqrt(64 − 26.01) ≈ 6.16 at the front. If Cap exceeds a capline, Math.Sqrt
            ' returns NaN, and NaN flows into every later point.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            ' When the drafted bicep is wider than the measured one, the elbow is the measurement
            ' less 1/8; otherwise it is the drafted bicep less 1/4. Elbow is used only to place
            ' PtB.
            If (Bicep > udtMeas.Bicep) Then
                Elbow = udtMeas.Bicep - 0.125R
            Else
                Elbow = Bicep - 0.25R
            End If
            ' Front and back each get half of the elbow circumference setting.
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            ' Y rises toward the cap. The hem sits near 0, the underarm at UArmLength, and the cap
            ' top at SlvLength. The back lies at negative X and the front at positive X.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength

            ' This offset moves the yoke points so the bicep is centred. With BBicep 7.42 and
            ' Bicep 13.58 it comes to −(7.42 − 6.79) ≈ −0.63.
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            Wrist = udtSetting.SleeveHemCir / 4
            ' Cap1 is found with Locate, BBicep/8 along the guide from near the back underarm to
            ' the cap top at −Bicep/8.
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Call modCalculations.Locate(dpP0, dpP1, Distance, Cap1)
            '   Cap2:   Projection of the bottom of the armhole
            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            Call modCalculations.FindInt(PtA, PtB, PtC, PtD, Cap2)
            Call modCalculations.Locate(Cap2, PtA, -0.25R, Cap2)
            ' Cap3 uses the same guide in reverse, from the cap top, at Bicep/8.
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Call modCalculations.Locate(dpP0, dpP1, Distance, Cap3)

            ' The front guide points Cap4 and Cap5 mirror the back ones, using FBicep-based
            ' positions at +X.
            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Call modCalculations.Locate(dpP0, dpP1, Distance, Cap4)
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Call modCalculations.Locate(dpP0, dpP1, Distance, Cap5)

            ' These are the underarm and elbow corners. Back X values are negative and front X
            ' values positive, at the underarm and elbow heights.
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            ' back sleeve
            Call gActiveCAD.SetLayer(-1, lySleeve)
            Call gActiveCAD.SetColor(-1, colSleeve)
            ' BCap1 is the arc length from the underarm corner through a point 0.25 inward to
            ' Cap1. Cap2 is then put along Cap1→Cap3 by the rest of gdBLowerArmLength.
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            BCap1 = modCalculations.LENGTHOFARC(BUArmPt, dpP1, Cap1)
            Call modCalculations.Locate(Cap1, Cap3, gdBLowerArmLength - BCap1, Cap2)

            ' The underarm corner, Cap1 and Cap2 each turn −10° about the cap top (0, SlvLength),
            ' keeping their distance from it. LocatePtArc then re-fits Cap2 against
            ' gdBLowerArmLength on the turned arc.
            DartPoint.X = 0
            DartPoint.Y = SlvLength
            dAngle = modCalculations.DEG2RAD(10)
            LegLength = modCalculations.LINELENGTH(BUArmPt, DartPoint)
            Call modCalculations.LinePt(DartPoint, BUArmPt, LegLength, -dAngle, BUArmPt)
            LegLength = modCalculations.LINELENGTH(Cap1, DartPoint)
            Call modCalculations.LinePt(DartPoint, Cap1, LegLength, -dAngle, Cap1)
            LegLength = modCalculations.LINELENGTH(Cap2, DartPoint)
            Call modCalculations.LinePt(DartPoint, Cap2, LegLength, -dAngle, Cap2)
            Call modFunctionCalls.LocatePtArc(BUArmPt, Cap1, Cap2, gdBLowerArmLength, Cap2)

            ' dx and dy move the back bodice so gdpBMidArm sits on Cap2. Each yoke point gets the
            ' same shift and is then turned by dAngle about Cap2. dAngle is measured from Cap2
            ' between the moved shoulder and a point 0.25 above the cap top.
            dx = Cap2.X - gdpBMidArm.X
            dy = Cap2.Y - gdpBMidArm.Y
            DartPoint.X = Cap2.X
            DartPoint.Y = Cap2.Y
            dpP1.X = gdpBShldPt.X + dx
            dpP1.Y = gdpBShldPt.Y + dy
            dpP2.X = 0
            dpP2.Y = SlvLength + 0.25
            dAngle = modCalculations.CalcAngle(Cap2, dpP1, dpP2)
            '   Move Shoulder
            ShldPt.X = gdpBShldPt.X + dx
            ShldPt.Y = gdpBShldPt.Y + dy
            LegLength = modCalculations.LINELENGTH(DartPoint, ShldPt)
            Call modCalculations.LinePt(DartPoint, ShldPt, LegLength, dAngle, ShldPt)
            '   Move Neck
            NeckPt.X = gdpBNeckPt.X + dx
            NeckPt.Y = gdpBNeckPt.Y + dy
            LegLength = modCalculations.LINELENGTH(DartPoint, NeckPt)
            Call modCalculations.LinePt(DartPoint, NeckPt, LegLength, dAngle, NeckPt)
            '   Move MidNeck
            MidNeck.X = gdpBMidNeck.X + dx
            MidNeck.Y = gdpBMidNeck.Y + dy
            LegLength = modCalculations.LINELENGTH(DartPoint, MidNeck)
            Call modCalculations.LinePt(DartPoint, MidNeck, LegLength, dAngle, MidNeck)
            '   Move MidChest
            MidChest.X = gdpBMidChest.X + dx
            MidChest.Y = gdpBMidChest.Y + dy
            LegLength = modCalculations.LINELENGTH(DartPoint, MidChest)
            Call modCalculations.LinePt(DartPoint, MidChest, LegLength, dAngle, MidChest)

            '   Move to Center Back
            NeckPt.X = NeckPt.X + CenterBicep
            MidNeck.X = MidNeck.X + CenterBicep
            MidChest.X = MidChest.X + CenterBicep / 2

            ' front sleeve
            Call gActiveCAD.SetLayer(-1, lyUSleeve)
            Call gActiveCAD.SetColor(-1, colUSleeve)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            ' FCap3 is the arc from Cap4 through a point 0.25 inside the front underarm to
            ' FUarmPt. Cap6 is the notch, placed along Cap4→Cap5 by the rest of gdFLowerArmLength.
            FCap3 = modCalculations.LENGTHOFARC(Cap4, dpP1, FUarmPt)
            Call modCalculations.Locate(Cap4, Cap5, gdFLowerArmLength - FCap3, Cap6)

            DartPoint.X = 0
            DartPoint.Y = SlvLength
            ' The front turns +13° about the cap top, opposite to the back's −10°.
            dAngle = modCalculations.DEG2RAD(13)
            LegLength = modCalculations.LINELENGTH(FUarmPt, DartPoint)
            Call modCalculations.LinePt(DartPoint, FUarmPt, LegLength, dAngle, FUarmPt)
            LegLength = modCalculations.LINELENGTH(Cap4, DartPoint)
            Call modCalculations.LinePt(DartPoint, Cap4, LegLength, dAngle, Cap4)
            LegLength = modCalculations.LINELENGTH(Cap6, DartPoint)
            Call modCalculations.LinePt(DartPoint, Cap6, LegLength, dAngle, Cap6)
            Call modFunctionCalls.LocatePtArc(FUarmPt, Cap4, Cap6, gdFLowerArmLength, Cap6)

            ' The front notch gets a filled rectangle, and the back notch later gets a filled
            ' circle.
            Call modMarkings.FilledRectangleMarking(Cap6)
            Call modFunctionCalls.AddArcBP(FUarmPt, Cap4, Cap6)

            ' The front yoke transplant mirrors the back, but its target point is 1.25 above the
            ' cap top instead of 0.25.
            dx = Cap6.X - gdpFMidArm.X
            dy = Cap6.Y - gdpFMidArm.Y
            DartPoint.X = Cap6.X
            DartPoint.Y = Cap6.Y
            dpP1.X = gdpFShldPt.X + dx
            dpP1.Y = gdpFShldPt.Y + dy
            dpP2.X = 0
            dpP2.Y = SlvLength + 1.25
            dAngle = modCalculations.CalcAngle(Cap6, dpP1, dpP2)
            '   Move Shoulder
            FShldPt.X = gdpFShldPt.X + dx
            FShldPt.Y = gdpFShldPt.Y + dy
            LegLength = modCalculations.LINELENGTH(DartPoint, FShldPt)
            Call modCalculations.LinePt(DartPoint, FShldPt, LegLength, dAngle, FShldPt)
            '   Move Neck
            FNeckPt.X = gdpFNeckPt.X + dx
            FNeckPt.Y = gdpFNeckPt.Y + dy
            LegLength = modCalculations.LINELENGTH(DartPoint, FNeckPt)
            Call modCalculations.LinePt(DartPoint, FNeckPt, LegLength, dAngle, FNeckPt)
            '   Move MidNeck
            FMidNeck.X = gdpFMidNeck.X + dx
            FMidNeck.Y = gdpFMidNeck.Y + dy
            LegLength = modCalculations.LINELENGTH(DartPoint, FMidNeck)
            Call modCalculations.LinePt(DartPoint, FMidNeck, LegLength, dAngle, FMidNeck)
            '   Move MidChest
            FMidChest.X = gdpFMidChest.X + dx
            FMidChest.Y = gdpFMidChest.Y + dy
            LegLength = modCalculations.LINELENGTH(DartPoint, FMidChest)
            Call modCalculations.LinePt(DartPoint, FMidChest, LegLength, dAngle, FMidChest)
            '   Move to Center Back
            FNeckPt.X = FNeckPt.X + CenterBicep
            FMidNeck.X = FMidNeck.X + CenterBicep
            FMidChest.X = FMidChest.X + CenterBicep / 2
            Call modFunctionCalls.AddLineBP(FNeckPt, FMidNeck)
            ' The neck edge length is added to gdFNeckLength, so repeated calls accumulate.
            gdFNeckLength = gdFNeckLength + modCalculations.LINELENGTH(FNeckPt, FMidNeck)
            Call modFunctionCalls.AddArcBP(FMidNeck, FMidChest, Cap6)

            ' PP1 is the overarm seam point, at the X midway between the two centred shoulders and
            ' at the front shoulder height. For example, shoulder X values of 3 and −1 give a
            ' half-gap of 2, so PP1.X = 1.
            FShldPt.X = FShldPt.X + CenterBicep
            ShldPt.X = ShldPt.X + CenterBicep
            LegLength = Math.Abs(FShldPt.X - ShldPt.X) / 2
            PP1.X = FShldPt.X - LegLength
            PP1.Y = FShldPt.Y
            ' The back neck point is moved to the same distance from PP1 as the front neck, so
            ' both neck edges match. This needs PP1.Y as it is before it is lowered below.
            Call modCalculations.LocateMid(FNeckPt, PP1, Pt)
            LegLength = modCalculations.LINELENGTH(PP1, FNeckPt)
            Call modCalculations.Locate(PP1, NeckPt, LegLength, NeckPt)
            Call modCalculations.LocateMid(NeckPt, PP1, CenterPt)

            Call modFunctionCalls.AddLineBP(FNeckPt, Pt)
            ' PP1 drops 2 below the shoulder. The top edges curve into it, and the overarm seam
            ' runs down from it.
            PP1.Y = FShldPt.Y - 2
            dpP1.X = PP1.X
            dpP1.Y = PP1.Y + 0.25
            Call modFunctionCalls.AddArcBP(Pt, dpP1, PP1)
            ' The elbow points take the centring offset before the seam cases use them.
            FElbowPt.X = FElbowPt.X + CenterBicep
            BElbowPt.X = BElbowPt.X + CenterBicep
            ' SleeveSeam selects the front underarm seam shape. FUarmPt has been rotated, so the
            ' wrist height is taken from it, not from UArmLength.
            Select Case udtStyleText.SleeveSeam
                Case "Straight"
                    FWristPt.X = FUarmPt.X
                    FWristPt.Y = FUarmPt.Y - udtSetting.SleeveLength
                    Call modFunctionCalls.AddLineBP(FUarmPt, FWristPt)
                    dpP0.X = PP1.X
                    dpP0.Y = FWristPt.Y
                    Call modMarkings.DrawMarkings(FWristPt, dpP0)
                Case "Curved"
                    ' The curved wrist is half the hem circumference out from the overarm line. A
                    ' control point 0.25 above it bends the seam.
                    FWristPt.X = PP1.X + udtSetting.SleeveHemCir / 2
                    FWristPt.Y = FUarmPt.Y - udtSetting.SleeveLength
                    dpP1.X = FWristPt.X
                    dpP1.Y = FWristPt.Y + 0.25
                    Call modFunctionCalls.AddArcBP(FUarmPt, dpP1, FWristPt)
                    dpP0.X = PP1.X
                    dpP0.Y = FWristPt.Y

                    Call modMarkings.DrawMarkings(FWristPt, dpP0)
                Case "Flared"
                    ' The elbow is re-levelled to SleeveElbowDepth below the underarm, and the
                    ' seam runs straight to it.
                    FElbowPt.Y = FUarmPt.Y - udtSetting.SleeveElbowDepth
                    Call modFunctionCalls.AddLineBP(FUarmPt, FElbowPt)
                    Dim Flare As Double = 0
                    dpP0.X = 0
                    dpP0.Y = 2
                    dpP1.X = 0
                    dpP1.Y = SlvLength
                    ' The flare angle comes from SleeveFlare along a vertical reference from y = 2
                    ' to the cap top. The wrist is the elbow's drop to y = 0, turned by that
                    ' angle. The back flared case reuses this dAngle with the opposite sign.
                    dAngle = modCalculations.INCHtoRAD(dpP0, dpP1, udtSetting.SleeveFlare)
                    dpP1.X = FElbowPt.X
                    dpP1.Y = 0
                    Flare = modCalculations.LINELENGTH(FElbowPt, dpP1)
                    Call modCalculations.LinePt(FElbowPt, dpP1, Flare, dAngle, FWristPt)
                    Call modFunctionCalls.AddLineBP(FElbowPt, FWristPt)
                    dpP2.X = PP1.X
                    dpP2.Y = FWristPt.Y - 0.25
                    dpP1.X = PP1.X + 0.25
                    dpP1.Y = FWristPt.Y - 0.25
                    Call modFunctionCalls.AddArcBP(FWristPt, dpP1, dpP2)
                    dpP0.X = PP1.X
                    dpP0.Y = FWristPt.Y
                    dpP1.X = PP1.X
                    dpP1.Y = FWristPt.Y - 0.25
                    Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                Case Else
                    ' Tapered and unknown styles aim at half the hem circumference from PP1.
                    ' Locate then fixes the wrist at exactly SleeveLength from the underarm along
                    ' that direction.
                    FWristPt.X = PP1.X + udtSetting.SleeveHemCir / 2
                    FWristPt.Y = FUarmPt.Y - udtSetting.SleeveLength
                    Call modCalculations.Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                    Call modFunctionCalls.AddLineBP(FUarmPt, FWristPt)
                    dpP0.X = PP1.X
                    dpP0.Y = FWristPt.Y
                    Call modMarkings.DrawMarkings(FWristPt, dpP0)
            End Select

            ' overarm seam
            dpP0.X = PP1.X
            dpP0.Y = FWristPt.Y
            Call modFunctionCalls.AddLineBP(PP1, dpP0)


            ' The bias grainline sits 4 to the right of the overarm seam, spanning 6 to 10 below
            ' the cap top.
            dpP0.X = PP1.X + 4
            dpP0.Y = SlvLength - 6
            dpP1.X = PP1.X + 4
            dpP1.Y = SlvLength - 10
            Call modMarkings.DrawBiasGrainline(dpP0, dpP1, -gd45Angle)


            ' A hem turn-back is drafted only for straight, curved and tapered seams, and only
            ' when SeamAll is positive. Flared sleeves get none.
            Select Case udtStyleText.SleeveSeam
                Case "Straight", "Curved", "Tapered"
                    If (udtSetting.SeamAll > 0) Then
                        ' P3 and P4 are pulled SeamAll in from each end of the seam, then turned
                        ' by gdRAngle about those ends to offset them by the allowance.
                        Call modCalculations.Locate(FUarmPt, FWristPt, udtSetting.SeamAll, P3)
                        Call modCalculations.Locate(FWristPt, FUarmPt, udtSetting.SeamAll, P4)
                        Call modCalculations.LinePt(FUarmPt, P3, udtSetting.SeamAll, gdRAngle, P3)
                        Call modCalculations.LinePt(FWristPt, P4, udtSetting.SeamAll, -gdRAngle, P4)
                        ' P5 starts SleeveHemWidth from P4 toward P3. It is turned by minus twice
                        ' its angle from the horizontal through P4 and set back to the hem width,
                        ' which folds the hem edge about the wrist line.
                        Call modCalculations.Locate(P4, P3, udtSetting.SleeveHemWidth, P5)
                        dpP1.X = P4.X + (udtSetting.SleeveHemWidth)
                        dpP1.Y = P4.Y
                        DartAngle = modCalculations.CalcAngle(P4, dpP1, P5)
                        Call modCalculations.LinePt(P4, P5, udtSetting.SleeveHemWidth, -DartAngle * 2, P5)
                        Call modCalculations.Locate(P4, P5, udtSetting.SleeveHemWidth, P5)
                        Call modMarkings.DrawHemline(P4, P5)
                        P2.X = PP1.X - udtSetting.SeamAll
                        P2.Y = P5.Y
                        Call modMarkings.DrawHemline(P2, P5)
                        dpP0.X = PP1.X - udtSetting.SeamAll
                        dpP0.Y = FWristPt.Y
                        Call modMarkings.DrawHemline(P2, dpP0)
                    End If
            End Select

            ' The layer returns to the back piece. Its underarm and wrist heights are copied from
            ' the front so both pieces line up.
            Call gActiveCAD.SetLayer(-1, lySleeve)
            Call gActiveCAD.SetColor(-1, colSleeve)
            BUArmPt.Y = FUarmPt.Y
            BWristPt.Y = FWristPt.Y

            Call modMarkings.FilledCircleMarking(Cap2)
            Call modFunctionCalls.AddArcBP(BUArmPt, Cap1, Cap2)
            dpP1.X = PP1.X
            dpP1.Y = PP1.Y + 0.25
            ' The back top edge runs from the neck to CenterPt, then curves into the lowered PP1
            ' shared with the front.
            Call modFunctionCalls.AddLineBP(NeckPt, CenterPt)
            Call modFunctionCalls.AddArcBP(CenterPt, dpP1, PP1)
            Call modFunctionCalls.AddLineBP(NeckPt, MidNeck)
            ' As with the front, the back neck length is added to a running total.
            gdBNeckLength = gdBNeckLength + modCalculations.LINELENGTH(NeckPt, MidNeck)
            Call modFunctionCalls.AddArcBP(MidNeck, MidChest, Cap2)
            '   Mark bicep width
            Select Case udtStyleText.SleeveSeam
                ' The back seam cases mirror the front ones, with X offsets to the left of PP1.
                Case "Straight"
                    BWristPt.X = BUArmPt.X
                    Call modFunctionCalls.AddLineBP(BUArmPt, BWristPt)
                    dpP0.X = PP1.X
                    dpP0.Y = BWristPt.Y
                    Call modMarkings.DrawMarkings(BWristPt, dpP0)
                Case "Curved"
                    BWristPt.X = PP1.X - udtSetting.SleeveHemCir / 2R
                    dpP1.X = BWristPt.X
                    dpP1.Y = BWristPt.Y + 0.25
                    Call modFunctionCalls.AddArcBP(BUArmPt, dpP1, BWristPt)
                    dpP0.X = PP1.X
                    dpP0.Y = BWristPt.Y

                    Call modMarkings.DrawMarkings(BWristPt, dpP0)
                Case "Flared"
                    ' BWristPt.X is set first, then replaced by the turned point. The turn is
                    ' −dAngle, the angle left by the front flared case.
                    BWristPt.X = PP1.X - udtSetting.SleeveHemCir / 2R
                    BElbowPt.Y = FElbowPt.Y
                    Call modFunctionCalls.AddLineBP(BUArmPt, BElbowPt)
                    dpP1.X = BElbowPt.X
                    dpP1.Y = 0
                    LegLength = modCalculations.LINELENGTH(BElbowPt, dpP1)
                    Call modCalculations.LinePt(BElbowPt, dpP1, LegLength, -dAngle, BWristPt)
                    Call modFunctionCalls.AddLineBP(BElbowPt, BWristPt)
                    dpP2.X = PP1.X
                    dpP2.Y = BWristPt.Y - 0.25
                    dpP1.X = PP1.X - 0.25
                    dpP1.Y = BWristPt.Y - 0.25
                    Call modFunctionCalls.AddArcBP(BWristPt, dpP1, dpP2)
                    dpP0.X = PP1.X
                    dpP0.Y = BWristPt.Y
                    dpP1.X = PP1.X
                    dpP1.Y = BWristPt.Y - 0.25
                    Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                Case Else
                    BWristPt.X = PP1.X - udtSetting.SleeveHemCir / 2R
                    Call modFunctionCalls.AddLineBP(BUArmPt, BWristPt)
                    dpP0.X = PP1.X
                    dpP0.Y = BWristPt.Y
                    Call modMarkings.DrawMarkings(BWristPt, dpP0)
            End Select
            dpP0.X = PP1.X
            dpP0.Y = BWristPt.Y
            Call modFunctionCalls.AddLineBP(PP1, dpP0)


            ' The back grainline mirrors the front one, 4 to the left of the seam.
            dpP0.X = PP1.X - 4
            dpP0.Y = SlvLength - 6
            dpP1.X = PP1.X - 4
            dpP1.Y = SlvLength - 10
            Call modMarkings.DrawBiasGrainline(dpP0, dpP1, -gd45Angle)
            Select Case udtStyleText.SleeveSeam
                Case "Straight", "Curved", "Tapered"
                    ' This mirrors the front hem with the signs flipped. It draws with
                    ' DrawHemlineSeam and relies on BWristPt.Y equalling FWristPt.Y.
                    If (udtSetting.SeamAll > 0) Then
                        Call modCalculations.Locate(BUArmPt, BWristPt, udtSetting.SeamAll, P0)
                        Call modCalculations.Locate(BWristPt, BUArmPt, udtSetting.SeamAll, P1)
                        Call modCalculations.LinePt(BUArmPt, P0, udtSetting.SeamAll, -gdRAngle, P0)
                        Call modCalculations.LinePt(BWristPt, P1, udtSetting.SeamAll, gdRAngle, P1)
                        Call modCalculations.Locate(P1, P0, udtSetting.SleeveHemWidth, P2)
                        dpP1.X = P1.X - (udtSetting.SleeveHemWidth)
                        dpP1.Y = P1.Y
                        DartAngle = modCalculations.CalcAngle(P1, dpP1, P2)
                        Call modCalculations.LinePt(P1, P2, udtSetting.SleeveHemWidth, -DartAngle * 2, P2)
                        Call modCalculations.Locate(P1, P2, udtSetting.SleeveHemWidth, P2)
                        Call modMarkings.DrawHemline(P1, P2)
                        P3.X = PP1.X + udtSetting.SeamAll
                        P3.Y = P2.Y
                        Call modMarkings.DrawHemlineSeam(P2, P3)
                        dpP0.X = PP1.X + udtSetting.SeamAll
                        dpP0.Y = FWristPt.Y
                        Call modMarkings.DrawHemlineSeam(P3, dpP0)
                    End If
            End Select
            Call gActiveCAD.SetLayer(-1, lySleeve)
            Call gActiveCAD.SetColor(-1, colSleeve)

            ' The bicep width is measured between the rotated, levelled underarm corners.
            gdBicepWidth = modCalculations.LINELENGTH(BUArmPt, FUarmPt)

            ' gsPieceName is assigned just before each DrawText call, placing the back label below
            ' and left of the back shoulder.
            dpP0.X = ShldPt.X - 3
            dpP0.Y = ShldPt.Y - 5
            gsPieceName = udtStyleText.SleeveStyle & " Back Sleeve"
            Call modText.DrawText(dpP0, lySleeve)

            dpP0.X = FShldPt.X + 1
            dpP0.Y = FShldPt.Y - 5
            gsPieceName = udtStyleText.SleeveStyle & " Front Sleeve"
            Call modText.DrawText(dpP0, lyUSleeve)

            ' Seam allowances are added to each piece's layer only when SeamAll is positive.
            If (udtSetting.SeamAll > 0) Then Call modMarkings.AddSeams(lySleeve, colSleeve, True)
            If (udtSetting.SeamAll > 0) Then Call modMarkings.AddSeams(lyUSleeve, colUSleeve, True)

            ' The front layer is separated from the back by an offset of (5, 0).
            dpP0.X = 5
            dpP0.Y = 0
            Call modMarkings.SeparatePieces(lyUSleeve, dpP0)

            ' The cap difference globals are cleared, and SlvLength is stored as the sleeve
            ' sloper's Y offset.
            gdCapDiff = 0
            gdBCapDiff = 0

            gdSleeveSloperYOffset = SlvLength
        Catch ex As Exception
            ' Any exception is reported through GeneralError under this method's name, and the sub
            ' returns normally.
            Dim ThisMethod As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod()
            Call modErrorCodes.GeneralError(ThisMethod.Name, ex)
        End Try
    End Sub
End Module
