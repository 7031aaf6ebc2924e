' Builds sleeve pattern pieces on the active CAD drawing: a jacket under sleeve, a sleeve hem
' facing with a placket, and a shaped two-piece sleeve, plus helpers for cap-length differences
' and the shirt-sleeve decision. The routines share point and length variables declared outside
' them (dpP0, P0, LegLength, Cap, the cap segment lengths), so a routine can overwrite values
' another reads. DrawSleeveFacedZipperFacing reads Bicep, BBicep, BUArmPt and FUarmPt, which
' ShapedTwoPieceSleeve assigns, and CalcSleeveCapDiff reads the cap totals that the drawing
' routines store. The three drawing routines each set a layer and color, add outline pieces, add
' seam allowance when SeamAll is positive, label through gsPieceName and DrawText, then move the
' piece with SeparatePieces.
Imports ElraDor.modStructures
Imports ElraDor.modCalculations
Imports ElraDor.modText
Imports ElraDor.modFunctionCalls
Imports ElraDor.modLayerConstants
Imports ElraDor.modGlobals
Imports ElraDor.modErrorCodes
Imports ElraDor.modMarkings

Partial Module modSleeves

#Region "Private Objects"

#End Region

#Region "Internal Routines"

    ''' <summary>
    ''' Reshapes the under-seam points it is given, then draws the front and back seam curves, cap
    ''' arcs, a back vent and an optional hem allowance before totalling cap lengths and differences
    ''' and flipping, labeling and moving the piece.
    ''' </summary>
    Friend Sub JacketUnderSleeve(ByVal Cap1 As Point2d, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d,
                                 ByVal FCapUnderInt As Point2d, ByVal BCapUnderInt As Point2d,
                                 ByVal FElbowUnderInt As Point2d, ByVal BElbowUnderInt As Point2d,
                                 ByVal FWristUnderInt As Point2d, ByVal BWristUnderInt As Point2d, ByVal MidBWrist As Point2d)

        Dim FxOffset As Double = 0, BxOffset As Double = 0, TopxOffset As Double = 0

        ' Measured before the elbow and wrist points move below, so the front cap point can be
        ' placed back at this same length along the reshaped front seam.
        Dim dLenOfArc As Double = LENGTHOFARC(FCapUnderInt, FElbowUnderInt, FWristUnderInt)
        'Draw the front under sleeve pattern piece
        gActiveCAD.SetLayer(-1, lySleeve)
        gActiveCAD.SetColor(-1, colSleeve)
        ' Example: a front arm length of 8 with 0.5 cap ease gives a capline of 8.65.
        FCapline = (gdFArmLength + 0.15 + udtSetting.SleeveCapEase)
        BCapline = (gdBArmLength + 0.15 + udtSetting.SleeveCapEase)

        CapHeight = 0.5

        ' CapHeight is fixed at 0.5 here, so front and back caplines of 8.65 and 9.15 give 4.45
        ' plus the SleeveCapHeight setting.
        Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapHeight
        UArmLength = udtSetting.SleeveLength

        ' Moves the front elbow 1.5 back and the back elbow 0.5 forward, then pins the back wrist
        ' at (-1.5, -0.375) no matter what was passed in.
        FElbowUnderInt.X -= 1.5
        BElbowUnderInt.X += 0.5
        BWristUnderInt.X = -1.5
        BWristUnderInt.Y = -0.375

        ' Keeps the horizontal wrist span at 40% of the hem circumference: a hem of 10 puts the
        ' front wrist at X 2.5, so the span from -1.5 is 4.
        FWristUnderInt.X = ((udtSetting.SleeveHemCir * 0.4) - (1.5))
        FWristUnderInt.Y = 0

        LegLength = LINELENGTH(BWristUnderInt, FWristUnderInt)
        ' LegLength is first laid along the back wrist-to-elbow line, then LinePt turns it by
        ' -gdRAngle about the back wrist, so the hem keeps the width just measured but is set off
        ' the back seam direction.
        Locate(BWristUnderInt, BElbowUnderInt, LegLength, FWristUnderInt)
        LinePt(BWristUnderInt, FWristUnderInt, LegLength, -gdRAngle, FWristUnderInt)

        ' dpP0 is the cap end of the front seam and dpP1 a guide 0.25 to its side that shapes the
        ' cap arc.
        dpP0.X = 0
        dpP0.Y = UArmLength
        dpP1.X = 0.25
        dpP1.Y = UArmLength

        'Adjust underarm point
        FxOffset = FUArmPt.X - FCapUnderInt.X
        ' Net effect is FCapUnderInt.X = FUArmPt.X - FCapUnderInt.X; with 6 and 5 the offsets
        ' become 1 then 4, leaving X at 1.
        FxOffset = FCapUnderInt.X - FxOffset
        FCapUnderInt.X -= FxOffset

        'Locate the front cap
        LocatePtArc(FWristUnderInt, FElbowUnderInt, FCapUnderInt, dLenOfArc, FCapUnderInt)
        'Add the point
        AddArcBP(dpP0, dpP1, FCapUnderInt)
        ' Only the third front cap segment is set here; FCap1 and FCap2 are summed later as
        ' already stored.
        FCap3 = LENGTHOFARC(dpP0, dpP1, FCapUnderInt)

        AddArcBP(FCapUnderInt, FElbowUnderInt, FWristUnderInt)
        ' dpP2 is the middle of the front seam arc and carries the rectangle notch.
        LocateMidArc(FCapUnderInt, FElbowUnderInt, FWristUnderInt, dpP2)
        RectangleMarking(dpP2)

        'Back Pattern
        dpP0.X = 0
        dpP0.Y = UArmLength
        dpP1.X = -0.25
        dpP1.Y = UArmLength

        '****************************************************************
        'Locate and draw back cap
        BxOffset = Math.Abs(BCapUnderInt.X) - Math.Abs(BUArmPt.X)
        ' Net effect is BCapUnderInt.X = |BCapUnderInt.X| - |BUArmPt.X|; with -7 and -6 the offset
        ' goes 1, then -8, leaving X at 1.
        BxOffset = BCapUnderInt.X - BxOffset

        BCapUnderInt.X -= BxOffset

        TopxOffset = Math.Abs(Cap1.X) - Math.Abs(BUArmPt.X)
        ' Same pattern: Cap1.X becomes |Cap1.X| - |BUArmPt.X|, so -5 against -6 gives -1.
        TopxOffset = Cap1.X - TopxOffset

        Cap1.X -= TopxOffset

        AddArcBP(dpP0, dpP1, Cap1)
        AddLineBP(Cap1, BCapUnderInt)

        LegLength = LINELENGTH(Cap1, BCapUnderInt)
        ' The back cap segment counts both the arc and the straight run down to the under seam.
        BCap3 = LENGTHOFARC(dpP0, dpP1, Cap1) + LegLength
        '***************************************************************

        MidWrist.X = FWristUnderInt.X - 0.25
        ' The hem curve bows through a point 0.25 behind the front wrist, which gives it its
        ' slight curve.
        MidWrist.Y = FWristUnderInt.Y

        DrawHemlineCurve(BWristUnderInt, MidWrist, FWristUnderInt)

        ' LegLength now holds the back seam length; the two notches below are measured along the
        ' same curve.
        LegLength = LENGTHOFARC(BCapUnderInt, BElbowUnderInt, BWristUnderInt)

        ' The first notch is measured from the cap end, the second from the wrist end, using the
        ' stored BUarmLength1 and BUarmLength2.
        LocatePtArc(BCapUnderInt, BElbowUnderInt, BWristUnderInt, BUarmLength1, P0)
        CircleMarking(P0)

        LocatePtArc(BWristUnderInt, BElbowUnderInt, BCapUnderInt, BUarmLength2, P0)
        CircleMarking(P0)

        ' Builds a vent 4 long and 2 wide: P0 sits 4 up the back seam, and P1 and P2 are 2 off it
        ' at P0 and at the wrist.
        LocatePtArc(BWristUnderInt, BElbowUnderInt, BCapUnderInt, 4, P0)
        Locate(P0, BWristUnderInt, 2, P1)
        ' The turns use opposite signs because the base directions run opposite ways (P0 toward
        ' wrist, wrist toward P0), so both points land on the same side of the seam.
        LinePt(P0, P1, 2, -gdRAngle, P1)
        Locate(BWristUnderInt, P0, 2, P2)
        LinePt(BWristUnderInt, P2, 2, gdRAngle, P2)

        DrawHemlineSeam(P0, P1)
        DrawHemlineSeam(P1, P2)

        ' The markings run along the seam from the vent top down to the wrist, where the vent
        ' folds.
        DrawMarkings(P0, BWristUnderInt)

        ' Without seam allowance the vent is closed straight back to the wrist; with allowance it
        ' is extended down by the hem width instead.
        If udtSetting.SeamAll = 0 Then DrawHemlineSeam(P2, BWristUnderInt)
        If udtSetting.SeamAll > 0 Then
            ' A negative distance steps past the start point, so Ph3 lies SleeveHemWidth below P2
            ' on the P1-P2 line.
            Locate(P2, P1, -udtSetting.SleeveHemWidth, Ph3)
            Locate(FWristUnderInt, FElbowUnderInt, udtSetting.SeamAll, Ph4)
            Locate(FElbowUnderInt, FWristUnderInt, udtSetting.SeamAll, Ph1)
            ' Ph4 and Ph1 are pushed SeamAll off the front seam (opposite turn signs for the same
            ' side); the first Ph1 only sets the direction for Ph0 before being reused as the
            ' extended front wrist.
            LinePt(FWristUnderInt, Ph4, udtSetting.SeamAll, -gdRAngle, Ph4)
            LinePt(FElbowUnderInt, Ph1, udtSetting.SeamAll, gdRAngle, Ph1)
            Locate(Ph4, Ph1, -udtSetting.SleeveHemWidth, Ph0)
            Locate(FWristUnderInt, FElbowUnderInt, -udtSetting.SleeveHemWidth, Ph1)
            ' Both wrists are extended by the hem width so the folded hem has its own outline.
            Locate(BWristUnderInt, BElbowUnderInt, -udtSetting.SleeveHemWidth, Ph2)

            DrawHemlineSeam(P2, Ph3)
            DrawHemlineSeam(Ph3, Ph2)
            DrawHemlineSeam(Ph1, Ph0)
            DrawHemlineSeam(Ph0, Ph4)
            dpP0.X = Ph1.X - 0.25
            dpP0.Y = Ph1.Y
            ' Repeats the hemline curve one hem width lower, with the same 0.25 bow behind the
            ' front point.
            DrawHemlineSeamCurve(Ph2, dpP0, Ph1)
        End If

        'MIDDLE ARM POINTS ONLY
        AddArcBP(BCapUnderInt, BElbowUnderInt, P0)
        ' The back seam arc just before this stops at P0, the vent top, because the vent lines
        ' already cover the seam below it; this point marks the cap top at (0, UArmLength).
        dpP0.X = 0
        dpP0.Y = UArmLength
        CircleMarking(dpP0)

        ' The grainline stops 2 short of the cap line and 2 above MidBWrist.
        dpP0.X = 0
        dpP0.Y = UArmLength - 2
        dpP1.X = 0
        dpP1.Y = MidBWrist.Y + 2
        DrawGrainline(dpP0, dpP1)

        ' Cap totals mix segments set here with FCap1, FCap2, BCap1 and BCap2 stored earlier.
        gdFCapLength = FCap1 + FCap2 + FCap3
        gdBCapLength = BCap1 + BCap2 + BCap3
        CapLength = gdBCapLength + gdFCapLength
        ArmLength = gdBArmLength + gdFArmLength

        ' iUnits 0 keeps the differences in pattern units; iUnits 1 scales them by dUnits.
        Select Case udtGlobal.iUnits
            Case 0 'If by 1/3
                ' CapDiff is half of front minus back excess; front 0.5 and back 0.3 give 0.1 and
                ' a total of 0.8.
                gdFCapDiff = Math.Round((gdFCapLength - gdFArmLength), 2)
                gdBCapDiff = Math.Round((gdBCapLength - gdBArmLength), 2)
                CapDiff = Math.Round(((gdFCapDiff - gdBCapDiff) / 2), 3)
                gdCapDiff = gdFCapDiff + gdBCapDiff
            Case 1 'If decimal
                ' In this branch gdCapDiff briefly holds the scaled front difference before
                ' becoming the rounded total, and gdFCapDiff is not assigned.
                gdCapDiff = ((gdFCapLength - gdFArmLength) * udtGlobal.dUnits)
                gdBCapDiff = ((gdBCapLength - gdBArmLength) * udtGlobal.dUnits)
                CapDiff = Math.Round(((gdCapDiff - gdBCapDiff) / 2), 3)
                gdCapDiff = Math.Round((gdCapDiff + gdBCapDiff), 2)
        End Select

        ' Seams are added before the flip, so the allowance is flipped along with the outline.
        If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)
        FlipSelected(lySleeve)
        dpP0.X = -1
        ' The label sits 1 left of center and 8 below gdShWrist.
        dpP0.Y = gdShWrist - 8
        gsPieceName = "Under Sleeve"
        DrawText(dpP0, lySleeve)
        dpP0.X = 15
        dpP0.Y = 0
        ' Moves the finished piece 15 to the right so it clears the other sleeve pieces.
        SeparatePieces(lySleeve, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a hem facing on the cuff layer with a rectangular placket of FacingWidth plus 1 wide
    ''' and 7 high, then restores the sleeve layer.
    ''' </summary>
    Friend Sub DrawSleeveFacedZipperFacing(ByVal SlvLength As Double, ByVal XOffset As Double)

        Dim dLenOfA As Double = 0
        Dim SFacingPt1 As New Point2d, SFacingPt2 As New Point2d, SFacingPt3 As New Point2d
        Dim SFacingPt4 As New Point2d, Pt3 As New Point2d
        Dim dLeg3 As Double = 0
        Dim SFacePlPt As New Point2d, SFacePlPt2 As New Point2d, SFacePlPt4 As New Point2d, SFacePlPt3 As New Point2d

        Try

            gActiveCAD.SetLayer(-1, lyCuff)
            gActiveCAD.SetColor(-1, colCuff)

            ' A zero pleat width is replaced with 1 in the shared settings, so the change outlasts
            ' this call.
            If udtSetting.SleevePleatWidth = 0 Then udtSetting.SleevePleatWidth = 1

            ' Centers the sleeve on the bicep: back 7 and front 6 give Bicep 13 and CenterBicep
            ' -0.5.
            CenterBicep = -(BBicep - (Bicep / 2))

            'Create back under sleeve pattern piece
            'Locate side seam positions
            If Bicep > udtSetting.SleeveHemCir Then
                ' Cuff codes outside both lists leave dHalfWrist at whatever value it already
                ' held.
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

            ' Example: CenterBicep -0.5 and dHalfWrist 5 give wrist X values of -5.5 and 4.5 plus
            ' XOffset.
            BWristPt.X = CenterBicep - dHalfWrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FWristPt.X = CenterBicep + dHalfWrist + XOffset
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' Re-placing the wrists along the lines from the underarm points makes each seam
            ' exactly SleeveLength long; the front is then leveled to the back wrist height.
            Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
            Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)

            FWristPt.Y = BWristPt.Y

            ' Style values other than 1, 2 and 3 draw no facing sides, and SFacingPt1 and
            ' SFacingPt2 keep their initial values for the placket lines below.
            Select Case udtStyle.SleeveSeam
                Case 1, 2 'Straight roundthe corner hem
                    Locate(BWristPt, BUArmPt, udtSetting.FacingWidth, SFacingPt1)
                    AddLineBP(SFacingPt1, BWristPt)
                    Locate(FWristPt, FUarmPt, udtSetting.FacingWidth, SFacingPt2)
                    AddLineBP(SFacingPt2, FWristPt)
                    AddLineBP(BWristPt, FWristPt)
                Case 3 'Straight then round in the corner hem
                    ' The side is curved through a point 0.25 above the wrist so it rounds into
                    ' the hem.
                    dpP1.X = BWristPt.X
                    dpP1.Y = BWristPt.Y + 0.25
                    LocatePtArc(BWristPt, dpP1, BUArmPt, udtSetting.FacingWidth, SFacingPt1)
                    AddArcBP(SFacingPt1, dpP1, BWristPt)
                    dpP1.X = FWristPt.X
                    dpP1.Y = FWristPt.Y + 0.25
                    LocatePtArc(FWristPt, dpP1, FUarmPt, udtSetting.FacingWidth, SFacingPt2)
                    AddArcBP(SFacingPt2, dpP1, FWristPt)
                    AddLineBP(BWristPt, FWristPt)
            End Select

            dLenOfA = LINELENGTH(FWristPt, BWristPt)
            ' The placket starts a quarter of the wrist width minus 1 from the back wrist: width
            ' 10 and FacingWidth 2 put it 1.5 in and 3 wide.
            Locate(BWristPt, FWristPt, (dLenOfA / 4) - 1, SFacePlPt)
            Locate(SFacePlPt, FWristPt, 1 + udtSetting.FacingWidth, SFacePlPt2)
            ' Both placket sides are raised to the top of the facing so the placket starts where
            ' the facing ends.
            SFacePlPt.Y = SFacingPt1.Y
            SFacePlPt2.Y = SFacePlPt.Y
            SFacePlPt4.X = SFacePlPt.X
            SFacePlPt4.Y = SFacePlPt.Y + 7
            SFacePlPt3.X = SFacePlPt2.X
            SFacePlPt3.Y = SFacePlPt.Y + 7

            AddLineBP(SFacePlPt, SFacePlPt4)
            AddLineBP(SFacePlPt2, SFacePlPt3)
            AddLineBP(SFacePlPt4, SFacePlPt3)

            AddLineBP(SFacingPt1, SFacePlPt)
            AddLineBP(SFacePlPt2, SFacingPt2)

            ' P0 is the placket center on the wrist line and P1 lies 1 below the placket top.
            LocateMid(SFacePlPt, SFacePlPt2, P0)
            P0.Y = BWristPt.Y
            P1.X = P0.X
            P1.Y = SFacePlPt4.Y - 1

            DrawMarkings(P0, P1)

            ' The side lines run 0.5 either side of center to 0.5 below the top, closed by a
            ' crossbar at that height.
            dpP0.X = P0.X - 0.5
            dpP0.Y = P0.Y
            dpP1.X = dpP0.X
            dpP1.Y = SFacePlPt4.Y - 0.5
            DrawMarkings(dpP0, dpP1)
            dpP0.X = P0.X + 0.5
            dpP0.Y = P0.Y
            dpP1.X = dpP0.X
            dpP1.Y = SFacePlPt4.Y - 0.5
            DrawMarkings(dpP0, dpP1)

            dpP0.X = P0.X - 0.5
            dpP0.Y = SFacePlPt4.Y - 0.5
            dpP1.X = P0.X + 0.5
            dpP1.Y = SFacePlPt4.Y - 0.5
            DrawMarkings(dpP0, dpP1)

            ' These join P1, which lies 0.5 below the crossbar, to both crossbar ends, forming a
            ' V.
            DrawMarkings(P1, dpP0)
            DrawMarkings(P1, dpP1)

            ' Seam allowance goes onto the cuff layer only, since the facing was drawn there.
            If udtSetting.SeamAll > 0 Then AddSeams(lyCuff, colCuff, True)

            dpP0.X = FWristPt.X - 2.5
            dpP0.Y = SFacingPt2.Y - 0.5
            gsPieceName = "Sleeve Hem Facing"
            DrawText(dpP0, lyCuff)

            ' The facing is moved right by twice the hem circumference.
            dpP0.X = udtSetting.SleeveHemCir * 2
            dpP0.Y = 0
            SeparatePieces(lyCuff, dpP0)

            ' Restored only on success; after an exception the cuff layer stays active.
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the bicep, elbow and cap geometry shared by later routines and draws the back sleeve
    ''' on lySleeve and the front on lyUSleeve.
    ''' </summary>
    Friend Sub ShapedTwoPieceSleeve()

        Dim BArmHoleEnd As New Point2d, ArmBot As New Point2d
        Dim CenterItTop As New Point2d

        Try
            'Set the sleeve cap measurements
            Call GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap heights of 4 or less mark the sleeve as a shirt sleeve.
            Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapHeight
            'Check the height of the sleeve cap
            If Cap <= 4 Then gbShirtSleeve = True Else gbShirtSleeve = False

            'Set global measurements
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            ' Each half bicep is the horizontal leg of a right triangle with the capline as
            ' hypotenuse: BCapline 9 and Cap 5 give about 7.48; a cap taller than the capline
            ' makes Math.Sqrt return NaN.
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = (BBicep) + (FBicep)


            'Check Elbow
            If Bicep > udtMeas.Bicep Then
                ' The elbow never exceeds the measured bicep: it is the measurement less 0.125 or
                ' the drafted bicep less 0.25.
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            FElbow = (udtSetting.SleeveElbowCir / 2)
            BElbow = (udtSetting.SleeveElbowCir / 2)
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))

            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            If Bicep > udtSetting.SleeveHemCir Then
                dHalfWrist = udtSetting.SleeveHemCir / 2
            Else
                dHalfWrist = Bicep / 2
            End If

            'Sleeve Cap Construction
            dpP0.X = -(BBicep - BBicep / 8)
            ' Y runs from the wrist at 0 up through UArmLength (bicep line) and ShldElbow to
            ' SlvLength at the cap top.
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Call Locate(dpP0, dpP1, Distance, Cap1)
            '****
            PtA.X = -(BBicep - BBicep / 2)
            ' Cap2 is the crossing of the half-back-bicep-to-elbow line with the back cap slope,
            ' then moved 0.25 further from PtA.
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength
            Call FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)
            '****
            'Send Starting and End Point to Find Point Along the Line Function
            dpP0.X = -(Bicep / 8)
            ' Cap1 and Cap3 sit BBicep/8 and Bicep/8 in from the two ends of the same back cap
            ' line.
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Call Locate(dpP0, dpP1, Distance, Cap3)

            'Send Starting and End Point to Find Point Along the Line Function
            dpP0.X = (FBicep / 2) + (FBicep / 4)
            ' Cap4 and Cap5 mirror this on the front cap line from three quarters of FBicep up to
            ' Bicep/8.
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Call Locate(dpP0, dpP1, Distance, Cap4)

            'Send Starting and End Point to Find Point Along the Line Function
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Call Locate(dpP0, dpP1, Distance, Cap5)

            'Common Points
            BUArmPt.X = -BBicep
            ' Bicep-line points sit at the full half-bicep widths, front positive and back
            ' negative.
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            BWristPt.X = -dHalfWrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = dHalfWrist
            FWristPt.Y = BWristPt.Y

            TopCap.X = 0
            TopCap.Y = SlvLength

            CenterItTop.X = 0
            CenterItTop.Y = ShldElbow

            ' ArmBot is placed ShldElbow from the elbow center, so the forearm line matches the
            ' vertical elbow-to-wrist drop: ShldElbow 10 toward (4, 0) lands near (3.71, 0.71).
            ArmBot.X = 4
            ArmBot.Y = BWristPt.Y

            ' FWristPt is set half the hem circumference off that slanted line, turned about
            ' ArmBot.
            Locate(CenterItTop, ArmBot, ShldElbow, ArmBot)
            Locate(ArmBot, CenterItTop, udtSetting.SleeveHemCir / 2, P0)
            LinePt(ArmBot, P0, udtSetting.SleeveHemCir / 2, -gdRAngle, FWristPt)

            'Get length of arm from shoulder to elbow to wrist and then correct sleeve length at elbow
            LegLength = LINELENGTH(FUarmPt, FElbowPt)
            ' LegLength is the front seam length through the elbow, used to correct both sides.
            LegLength += LINELENGTH(FElbowPt, FWristPt)

            'Locate angular depth positions, for now
            Locate(ArmBot, CenterItTop, -(udtSetting.SleeveLength - LegLength), ArmBot)
            ' A negative distance extends past the point, so a LegLength of 16.6 against
            ' SleeveLength 17 pushes both ends 0.4 further out; a longer LegLength pulls them in.
            Locate(FWristPt, FElbowPt, -(udtSetting.SleeveLength - LegLength), FWristPt)

            ' The back mirrors the front with -4 and the opposite turn, reusing the front
            ' LegLength for its correction.
            BArmHoleEnd.X = -4
            BArmHoleEnd.Y = BWristPt.Y

            Locate(CenterItTop, BArmHoleEnd, ShldElbow, BArmHoleEnd)
            Locate(BArmHoleEnd, CenterItTop, udtSetting.SleeveHemCir / 2, P0)
            LinePt(BArmHoleEnd, P0, udtSetting.SleeveHemCir / 2, gdRAngle, BWristPt)

            'Set angular depth for back and front side seams
            'Locate angular depth positions, for now
            Locate(BArmHoleEnd, CenterItTop, -(udtSetting.SleeveLength - LegLength), BArmHoleEnd)
            Locate(BWristPt, BElbowPt, -(udtSetting.SleeveLength - LegLength), BWristPt)
            '*****************BACK**************************
            '*************************DRAW**********************************
            'Draw the back sleeve pattern
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

            'Draw the back underarm curve
            dpP1.X = BUArmPt.X + 0.25
            ' The underarm curve bows through a point 0.25 inside BUArmPt.
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            'Draw back cap to front of arm
            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)
            'Locate ease point
            Locate(Cap1, Cap3, 1.5, dpEasePt)
            ' The ease notch sits 1.5 along the back cap line from Cap1.
            EaseCircleMarking(dpEasePt)

            'Find biceps ending point
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            ' The notch lands gdBArmBot from the underarm along the cap: gdBArmBot 3 and BCap1 1.2
            ' put it 1.8 along the line.
            FilledCircleMarking(P0)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)

            gdBCapLength = BCap1 + BCap2 + BCap3
            '********************BACK END*************

            Locate(BElbowPt, BUArmPt, 1, P0)
            ' The seam lines stop 1 short of the elbow on each side and an arc through a point
            ' 0.75 up rounds the corner.
            Locate(BElbowPt, BUArmPt, 0.75, P2)
            AddLineBP(BUArmPt, P0)
            Locate(BElbowPt, BWristPt, 1, P1)
            AddLineBP(P1, BWristPt)
            AddArcBP(P0, P2, P1)

            ' The center line is rounded the same way at CenterItTop, running from the cap top to
            ' BArmHoleEnd.
            Locate(CenterItTop, TopCap, 1, P0)
            Locate(CenterItTop, TopCap, 0.75, P2)
            AddLineBP(TopCap, P0)
            Locate(CenterItTop, BArmHoleEnd, 1, P1)
            AddLineBP(P1, BArmHoleEnd)
            AddArcBP(P0, P2, P1)

            AddLineBP(BArmHoleEnd, BWristPt)

            ' The back grainline runs at X -1 from 1 above the elbow to 2 below the cap top.
            dpP0.X = -1
            dpP0.Y = BElbowPt.Y + 1
            dpP1.X = -1
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)
            '*****************BACK END**************************
            '*************************DRAW END******************************
            '*****************FRONT**************************
            '*************************DRAW**********************************
            'Draw the front sleeve pattern
            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)

            'Draw the front underarm curve
            dpP0.X = 0
            ' The front cap starts at the cap top and bows 0.25 forward toward Cap5.
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            'Draw front cap to back of arm
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            'Draw the cap to the arm
            dpP1.X = FBicep - 0.25
            ' The lower cap arc bows through a point 0.25 inside FUarmPt.
            dpP1.Y = UArmLength
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3


            'Locate ease point
            EaseCircleMarking(Cap4)

            ' Same elbow and center rounding as the back, using FElbowPt and ArmBot.
            Locate(FElbowPt, FUarmPt, 1, P0)
            Locate(FElbowPt, FUarmPt, 0.75, P2)
            AddLineBP(FUarmPt, P0)
            Locate(FElbowPt, FWristPt, 1, P1)
            AddLineBP(P1, FWristPt)
            AddArcBP(P0, P2, P1)

            Locate(CenterItTop, TopCap, 1, P0)
            Locate(CenterItTop, TopCap, 0.75, P2)
            AddLineBP(TopCap, P0)
            Locate(CenterItTop, ArmBot, 1, P1)
            AddLineBP(P1, ArmBot)
            AddArcBP(P0, P2, P1)

            AddLineBP(ArmBot, FWristPt)

            dpP0.X = 1
            dpP0.Y = BElbowPt.Y + 1
            dpP1.X = 1
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            'Label the pattern
            dpP0.X = 1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve Front"
            DrawText(dpP0, lyUSleeve)

            'Label the pattern
            dpP0.X = -3
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve Back"
            DrawText(dpP0, lySleeve)
            '*****************FRONT END**************************
            '*************************DRAW END******************************

            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)
            ' Each layer gets its own seam allowance so back and front stay separate pieces.
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSleeve, colUSleeve, True)

            ' Only the back piece is moved, 3 to the left.
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(lySleeve, dpP0)

            ' Overarm length runs from the cap top down to the final back wrist height.
            gdSleeveOverarmLength = SlvLength - BWristPt.Y

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    Friend Sub CalcSleeveCapDiff(ByVal FUarmPt As Point2d, ByVal BUarmPt As Point2d, ByVal SlvLength As Double, ByRef CapDiff As Double)

        ' Both differences are scaled by dUnits and the total rounded to 2 places.
        gdFCapDiff = ((gdFCapLength - gdFArmLength) * udtGlobal.dUnits)
        gdBCapDiff = ((gdBCapLength - gdBArmLength) * udtGlobal.dUnits)
        gdCapDiff = Math.Round((gdFCapDiff + gdBCapDiff), 2)
        ' CapDiff is half of front minus back. For example, front 0.5 and back 0.3 give a total of
        ' 0.8 and a CapDiff of 0.1.
        CapDiff = Math.Round((((gdFCapLength - gdFArmLength) - (gdBCapLength - gdBArmLength)) / 2), 3)

        ' Armhole type 3 forces the total difference to 0 while the front and back values stay
        ' set.
        If udtStyle.ArmholeType = 3 Then gdCapDiff = 0

        ' SlvLength is passed in, so the offset follows the caller's cap-top height.
        gdSleeveSloperYOffset = SlvLength

        ' The underarm points are used only for this bicep width.
        gdBicepWidth = LINELENGTH(BUarmPt, FUarmPt)

    End Sub

    Friend Sub SetShirtSleeve(ByRef bShirtSleeve As Boolean)
        'Set the sleeve cap measurements
        Call GetSleeveCapline(FCapline, BCapline, CapHeight)
        ' Same cap formula as ShapedTwoPieceSleeve, reported through the ByRef flag; caplines 8
        ' and 9, CapHeight 0.4 and SleeveCapHeight 0.5 give 3.9, a shirt sleeve.
        Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapHeight
        'Check the height of the sleeve cap
        If Cap <= 4 Then bShirtSleeve = True Else bShirtSleeve = False
    End Sub

#End Region

End Module
