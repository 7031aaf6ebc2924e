' Drafts flat shirt, caftan, tunic and top pattern pieces into the active CAD drawing. Each Front
' routine sets the front layer and colour, gathers sizes (GetChest, GetHip, finished lengths),
' builds the outline from AddLineBP and AddArcBP calls, adds markings, a label and seams, and most
' then call the matching Back routine. Front pieces run leftward from centre front at x = 0, and
' back pieces sit between centre back at x = -gdBodyWidth and their side seam. The points and
' sizes live in module fields and shared globals, so each Back routine reads values its Front
' routine left there, such as gdFShLth and FArmDepth, and must run after it. The three TwistTop
' routines draw a front only.
Option Strict Off
Option Explicit On

Module modShirtStyles

    ''' <summary>
    ''' Receives the Boolean that gActiveCAD.Last returns in YogaShirtBack.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Module-level points keep their values between calls, so a routine that reads a field without
    ''' setting it gets whatever the previous routine stored there.
    ''' </summary>
    Dim ShldArm As Point2d
    Dim ShldNeck As Point2d
    Dim BLDartPoint As Point2d
    Dim FLDartPoint As Point2d

    Dim NeckPt As Point2d
    ''' <summary>
    ''' Sets the height of the piece label. Each style fills it differently (Cb + 1 - BustDepth + 2,
    ''' Cb / 2 or Cf * 2 / 3), and the caftan, handkerchief and pleated tunic routines only read it,
    ''' so their label height comes from the last assignment.
    ''' </summary>
    Dim Depth As Double
    Dim ArmscyeBottom As Point2d
    Dim ShoulderRight As Point2d
    Dim ShoulderLeft As Point2d
    Dim FSideHem As Point2d
    Dim BSideHem As Point2d
    Dim EmpireSideWaist As Point2d
    Dim Int1 As Point2d
    Dim MidCfWaist As Point2d

    Dim ShoulderPt As Point2d
    Dim FUDartPoint As Point2d
    Dim BUDartPoint As Point2d
    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    Dim SideTop As Point2d
    Dim SideBottom As Point2d

    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d
    Dim WaistDartCenter As Point2d
    Dim WaistDartPt As Point2d
    Dim SideDartAngle As Double
    Dim BustAdj As Double
    Dim FExtension As Double
    Dim ArmscyeTop As Point2d
    Dim UarmMid As Point2d
    Dim LArmMid As Point2d
    Dim BYokeArmPt As Point2d
    Dim BArmDepth As Point2d
    Dim BSideWaist As Point2d
    Dim SideHem As Point2d

    Dim DartPoint As Point2d
    Dim FSideWaist As Point2d
    Dim FYokeNeck As Point2d
    Dim FYokeNeck2 As Point2d
    Dim FYokeArm As Point2d
    Dim FYokeArm2 As Point2d
    Dim FArmDepth As Point2d
    ''' <summary>
    ''' Scratch points, overwritten many times within one routine; each value matters only until the
    ''' next drawing call that uses it.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    ''' <summary>
    ''' Quarter chest widths from GetChest, or recomputed directly as (ChestCir + ChestEase) / 4 by
    ''' the caftan routines.
    ''' </summary>
    Dim FChest As Double
    Dim BChest As Double
    Dim Chest As Double
    Dim Cb As Double
    Dim Fb As Double
    Dim Bsw As Double
    Dim Neck As Double
    Dim FWaist As Double
    Dim BWaist As Double

    Dim MidChest As Point2d
    Dim BShHt As Double

    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim FHip As Double
    Dim LegLength As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim BustPt As Point2d
    Dim HemAllowance As Double

    Dim BHip As Double

    ''' <summary>
    ''' Builds a boxy front whose shoulder runs straight out from the neck by SleeveLength, drops to
    ''' y = 5, curves into the side waist at -FChest, adds a skirt unless the garment is a jumpsuit,
    ''' then draws the back inside the same Try.
    ''' </summary>
    Friend Sub OversizedShirtFront()

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            ' Supplies FrontFinLength, BackFinLength and HemAllowance, which go straight into
            ' OversizedShirtNecklines.
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)

            ' Label height, e.g. Cb 16 and BustDepth 10 give 16 + 1 - 10 + 2 = 9.
            Depth = udtMeas.Cb + 1 - udtMeas.BustDepth + 2

            ' The side waist lies on the waist line y = 0, one quarter chest left of centre front.
            FSideWaist.X = -FChest
            FSideWaist.Y = 0

            Call OversizedShirtNecklines(FrontFinLength, BackFinLength, HemAllowance)

            ' The shoulder end takes the neck's Y so the shoulder line is horizontal, e.g.
            ' gdpFShldPt.X -7 with SleeveLength 8 gives X -15.
            ShoulderPt.X = gdpFShldPt.X - udtSetting.SleeveLength
            ShoulderPt.Y = gdpFNeckPt.Y

            AddLineBP(gdpFNeckPt, ShoulderPt)

            ' OversizedShirtBack sizes its shoulder from this global, so this front must be drawn
            ' first.
            gdFShLth = LINELENGTH(gdpFNeckPt, ShoulderPt)

            ' LegLength is the natural neck-to-shoulder distance, so P0 marks the natural shoulder
            ' on the lengthened line, and P1 marks a point 2 short of SleeveLength from the neck.
            LegLength = LINELENGTH(gdpFNeckPt, gdpFShldPt)

            Locate(gdpFNeckPt, ShoulderPt, LegLength, P0)

            FilledCircleMarking(P0)

            Locate(gdpFNeckPt, ShoulderPt, udtSetting.SleeveLength - 2, P1)

            FilledCircleMarking(P1)

            ' A vertical line drops from the shoulder end to the fixed height y = 5.
            dpP0.X = ShoulderPt.X
            dpP0.Y = 5
            AddLineBP(ShoulderPt, dpP0)

            ' dpP1 sits 0.25 toward centre front at the same height and is the middle point passed
            ' to AddArcBP with the drop point and the side waist.
            dpP0.X = ShoulderPt.X
            dpP0.Y = 5
            dpP1.X = ShoulderPt.X + 0.25
            dpP1.Y = 5

            ' Only an exact match of the two X values takes the straight-line branch; any other
            ' value, however close, draws the arc.
            If dpP0.X = FSideWaist.X Then
                AddLineBP(dpP0, FSideWaist)
            Else
                AddArcBP(dpP0, dpP1, FSideWaist)
            End If

            dpP0.X = 0
            dpP0.Y = FSideWaist.Y

            ' Two rows of markings run along the waist from centre front to the side: one on y = 0
            ' and one 1 below it.
            DrawMarkings(dpP0, FSideWaist)

            dpP0.X = 0
            dpP0.Y = FSideWaist.Y - 1

            dpP1.X = FSideWaist.X
            dpP1.Y = FSideWaist.Y - 1

            DrawMarkings(dpP0, dpP1)

            If giGarmentType <> gtJumpsuit Then
                ' The skirt width passed is the absolute side-waist X, which equals FChest here.
                DrawSheathFrontSkirt(FSideWaist, Math.Abs(FSideWaist.X))
            End If

            ' The label is centred on half the chest width, 2 above Depth.
            dpP0.X = -FChest / 2
            dpP0.Y = Depth + 2

            gsPieceName = "Front"

            Call DrawStyleText(dpP0, lyUFront)

            ' Seams need both a non-jumpsuit garment and a positive SeamAll.
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUFront, colUFront, True)
            End If

            ' Called inside the Try, so an exception from the back is reported under this
            ' routine's name.
            Call OversizedShirtBack()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors the oversized front for the back. It reuses gdFShLth from the front for the shoulder
    ''' and places the side waist at gdBodyWidth - FChest from the origin, e.g. 20 and 10 give x =
    ''' -10.
    ''' </summary>
    Friend Sub OversizedShirtBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)

        Depth = udtMeas.Cb + 1 - udtMeas.BustDepth + 2

        BSideWaist.X = -(gdBodyWidth - FChest)
        BSideWaist.Y = 0

        ' Forces the global back shoulder point level with the back neck, so the Locate call that
        ' follows places the shoulder end horizontally at the front's shoulder length.
        gdpBShldPt.Y = gdpBNeckPt.Y
        Call Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, ShoulderPt)
        AddLineBP(gdpBNeckPt, ShoulderPt)

        ' Measured on the front points, so the back's natural-shoulder mark matches the front's.
        LegLength = LINELENGTH(gdpFNeckPt, gdpFShldPt)

        Call Locate(gdpBNeckPt, ShoulderPt, LegLength, P0)

        FilledCircleMarking(P0)

        Call Locate(gdpBNeckPt, ShoulderPt, udtSetting.SleeveLength - 2, P1)

        FilledCircleMarking(P1)

        dpP1.X = ShoulderPt.X
        dpP1.Y = 5
        AddLineBP(ShoulderPt, dpP1)

        dpP0.X = ShoulderPt.X
        dpP0.Y = 5
        ' The arc helper is offset by -0.25 instead of +0.25 because the back piece extends toward
        ' +x from centre back.
        dpP1.X = ShoulderPt.X - 0.25
        dpP1.Y = 5

        If dpP0.X = BSideWaist.X Then
            AddLineBP(dpP0, BSideWaist)
        Else
            AddArcBP(dpP0, dpP1, BSideWaist)
        End If

        ' The waist markings start at centre back, x = -gdBodyWidth.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideWaist.Y

        DrawMarkings(dpP0, BSideWaist)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideWaist.Y - 1

        dpP1.X = BSideWaist.X
        dpP1.Y = BSideWaist.Y - 1

        DrawMarkings(dpP0, dpP1)

        If giGarmentType <> gtJumpsuit Then
            DrawSheathBackSkirt(BSideWaist, Math.Abs(BSideWaist.X))
        End If

        ' The label sits 2 in from centre back at height Depth.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth

        gsPieceName = "Back"

        Call DrawText(dpP0, lyUBack)

        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
            Call AddSeams(lyUBack, colUBack, True)
        End If

        ' The offset is fetched and applied only after every back entity, seams included, has been
        ' drawn on lyUBack.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)

    End Sub

    ''' <summary>
    ''' Drafts a rectangular caftan front: shoulder width Aa = FChest * 4 / 3, a straight line to
    ''' the hem, and a hem back to centre front, e.g. ChestCir 36 with ease 4 gives FChest 10 and Aa
    ''' about 13.33.
    ''' </summary>
    Friend Sub CaftanFront()

        Try

            Dim Aa As Double
            Dim Bb As Double

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            ' Replaces GetChest with a plain quarter of chest plus ease.
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            Aa = FChest + FChest / 3
            Bb = 12
            ' HemAllowance is overwritten with SeamAll after GetSkirtFinLength and before the
            ' necklines use it.
            HemAllowance = udtSetting.SeamAll

            Call OversizedShirtNecklines(FrontFinLength, BackFinLength, HemAllowance)

            ' Writes the global front shoulder point, so later code reading gdpFShldPt sees the
            ' caftan's wide shoulder.
            gdpFShldPt.X = gdpFNeckPt.X - Aa
            gdpFShldPt.Y = gdpFNeckPt.Y

            AddLineBP(gdpFNeckPt, gdpFShldPt)

            dpP1.X = gdpFShldPt.X
            dpP1.Y = FrontFinLength

            AddLineBP(gdpFShldPt, dpP1)

            ' Markings run down x = -FChest from 12 below the neck to the hem, and a filled
            ' rectangle marks their top end.
            dpP0.X = -FChest
            dpP0.Y = gdpFNeckPt.Y - Bb

            dpP1.X = -FChest
            dpP1.Y = FrontFinLength

            DrawMarkings(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = 0

            ' A 2-unit row of markings at centre front on the waist line.
            dpP1.X = -2
            dpP1.Y = 0

            DrawMarkings(dpP0, dpP1)

            dpP0.X = gdpFShldPt.X
            dpP0.Y = FrontFinLength

            dpP1.X = 0
            dpP1.Y = FrontFinLength

            AddLineBP(dpP0, dpP1)

            dpP1.X = -FChest
            dpP1.Y = gdpFNeckPt.Y - Bb

            FilledRectangleMarking(dpP1)

            dpP0.X = -4
            dpP0.Y = Depth

            gsPieceName = "Front"

            Call DrawStyleText(dpP0, lyUFront)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUFront, colUFront, True)
            End If

            Call CaftanBack()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts the caftan back to the same quarter-chest sizes as the front, with the hem at
    ''' -FinLength and the shoulder extending toward +x from the back neck.
    ''' </summary>
    Friend Sub CaftanBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4

        Dim Aa As Double
        Dim Bb As Double

        Bb = 12
        BackFinLength = -udtSetting.FinLength

        Aa = BChest + BChest / 3

        gdpBShldPt.X = gdpBNeckPt.X + Aa
        gdpBShldPt.Y = gdpBNeckPt.Y
        AddLineBP(gdpBNeckPt, gdpBShldPt)

        dpP1.X = gdpBShldPt.X
        dpP1.Y = BackFinLength
        AddLineBP(gdpBShldPt, dpP1)

        ' The chest-width markings stand BChest from centre back.
        dpP0.X = -(gdBodyWidth - BChest)
        dpP0.Y = gdpBNeckPt.Y - Bb

        dpP1.X = -(gdBodyWidth - BChest)
        dpP1.Y = BackFinLength

        DrawMarkings(dpP0, dpP1)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength

        ' The hem runs from centre back to the shoulder end's X.
        dpP1.X = gdpBNeckPt.X + Aa
        dpP1.Y = BackFinLength

        AddLineBP(dpP0, dpP1)

        dpP1.X = -(gdBodyWidth - BChest)
        dpP1.Y = gdpBNeckPt.Y - Bb

        FilledRectangleMarking(dpP1)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth

        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyUBack, colUBack, True)
        End If

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)

    End Sub

    ''' <summary>
    ''' Drafts a handkerchief front: a horizontal shoulder of the natural length, a line out to a
    ''' point 14 past the shoulder on the natural neck-to-shoulder slope, and a diagonal from there
    ''' to centre front at the hem.
    ''' </summary>
    Friend Sub HandkerchiefShirtFront()

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            Dim HemPt As Point2d

            Call GetExtensions(FExtension, 0)

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            HemAllowance = udtSetting.SeamAll

            Call OversizedShirtNecklines(FrontFinLength, BackFinLength, HemAllowance)

            ' Measured on the natural shoulder before anything is drawn; HandkerchiefShirtBack
            ' reuses this value.
            gdFShLth = LINELENGTH(gdpFNeckPt, gdpFShldPt)

            ShoulderPt.X = gdpFNeckPt.X - gdFShLth
            ShoulderPt.Y = gdpFNeckPt.Y
            AddLineBP(gdpFNeckPt, ShoulderPt)

            ' The distance gdFShLth + 14 is taken along the sloped gdpFNeckPt-to-gdpFShldPt line,
            ' not the horizontal line just drawn.
            Locate(gdpFNeckPt, gdpFShldPt, gdFShLth + 14, P0)

            AddLineBP(ShoulderPt, P0)

            HemPt.X = 0
            HemPt.Y = FrontFinLength
            AddLineBP(P0, HemPt)

            ' A 5-unit marking leaves the diagonal 5 from P0 at angle -gdRAngle; the back uses
            ' +gdRAngle because its piece faces the other way.
            Locate(P0, HemPt, 5, P1)

            LinePt(P1, P0, 5, -gdRAngle, P2)

            DrawMarkings(P1, P2)

            dpP0.X = -4
            dpP0.Y = Depth

            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUFront, colUFront, True)
            End If

            Call HandkerchiefShirtBack()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the matching back: horizontal shoulder of the front's gdFShLth, a point 14 further
    ''' along the back neck-to-shoulder slope, and a diagonal down to centre back at the hem.
    ''' </summary>
    Friend Sub HandkerchiefShirtBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4

        BackFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll

        ShoulderPt.X = gdpBNeckPt.X + gdFShLth
        ShoulderPt.Y = gdpBNeckPt.Y
        AddLineBP(gdpBNeckPt, ShoulderPt)

        ' Uses gdpBShldPt as left by earlier code, since this routine never sets it.
        Locate(gdpBNeckPt, gdpBShldPt, gdFShLth + 14, P0)

        AddLineBP(ShoulderPt, P0)

        Dim HemPt As Point2d
        HemPt.X = -gdBodyWidth
        HemPt.Y = BackFinLength
        AddLineBP(HemPt, P0)

        Locate(P0, HemPt, 5, P1)

        LinePt(P1, P0, 5, gdRAngle, P2)

        DrawMarkings(P1, P2)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth

        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyUBack, colUBack, True)
        End If

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)

    End Sub

    ''' <summary>
    ''' Drafts a tunic front with a shoulder FChest * 4 / 3 wide and three pleats marked along it.
    ''' With FChest 9, Aa is 12 and Cc is 1: P4 lies LegLength + 3 from the neck, an open circle 1
    ''' inside it, a filled circle 2 inside it (P1), an open circle 0.5 further in, a filled one 1.5
    ''' from P1 (P2), an open one 0.5 further in, and a filled one 1.5 from P2.
    ''' </summary>
    Friend Sub PleatedTunicFront()

        Dim Aa As Double
        Dim Bb As Double
        Dim Cc As Double

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)

            Aa = FChest + FChest / 3
            Bb = 12

            HemAllowance = udtSetting.SeamAll

            Call OversizedShirtNecklines(FrontFinLength, BackFinLength, HemAllowance)

            ShoulderPt.X = gdpFNeckPt.X - Aa
            ShoulderPt.Y = gdpFNeckPt.Y

            ' Pleat spacing: one ninth of the front chest.
            Cc = FChest / 3 / 3

            AddLineBP(gdpFNeckPt, ShoulderPt)

            LegLength = LINELENGTH(gdpFNeckPt, gdpFShldPt)

            Locate(gdpFNeckPt, ShoulderPt, LegLength + FChest / 3, P4)

            FilledRectangleMarking(P4)

            Locate(P4, gdpFNeckPt, 1, P0)

            CircleMarking(P0)

            dpP0.X = P0.X
            dpP0.Y = P0.Y - 1

            DrawMarkings(dpP0, P0)

            ' Each marked circle also gets a 1-unit vertical marking hanging below it.
            Locate(P4, gdpFNeckPt, Cc + 1, P1)

            FilledCircleMarking(P1)

            dpP0.X = P1.X
            dpP0.Y = P1.Y - 1

            DrawMarkings(dpP0, P1)

            Locate(P1, gdpFNeckPt, 0.5, P2)

            CircleMarking(P2)

            dpP0.X = P2.X
            dpP0.Y = P2.Y - 1

            DrawMarkings(dpP0, P2)

            ' P2 is reused: the open-circle position is replaced by the next filled-circle
            ' position, which the following steps measure from.
            Locate(P1, gdpFNeckPt, Cc + 0.5, P2)

            FilledCircleMarking(P2)

            dpP0.X = P2.X
            dpP0.Y = P2.Y - 1

            DrawMarkings(dpP0, P2)

            Locate(P2, gdpFNeckPt, 0.5, P3)

            CircleMarking(P3)

            dpP0.X = P3.X
            dpP0.Y = P3.Y - 1

            DrawMarkings(dpP0, P3)

            Locate(P2, gdpFNeckPt, Cc + 0.5, P3)

            FilledCircleMarking(P3)

            dpP0.X = P3.X
            dpP0.Y = P3.Y - 1

            DrawMarkings(dpP0, P3)

            dpP1.X = ShoulderPt.X
            dpP1.Y = FrontFinLength

            AddLineBP(ShoulderPt, dpP1)

            ' The rectangle 10 below the shoulder end matches the arm length of 10 stored in
            ' gdFArmLength.
            dpP1.X = ShoulderPt.X
            dpP1.Y = ShoulderPt.Y - 10

            FilledRectangleMarking(dpP1)
            gdFArmLength = 10

            dpP0.X = 0
            dpP0.Y = 0

            dpP1.X = -2
            dpP1.Y = 0

            DrawMarkings(dpP0, dpP1)

            dpP0.X = ShoulderPt.X
            dpP0.Y = FrontFinLength

            dpP1.X = 0
            dpP1.Y = FrontFinLength

            AddLineBP(dpP0, dpP1)

            dpP0.X = -4
            dpP0.Y = Depth

            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUFront, colUFront, True)
            End If

            Call PleatedTunicBack()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the tunic back with a shoulder only BChest long and no pleats. It places a rectangle
    ''' at the natural shoulder distance and a filled circle 10 down the side, matching gdBArmLength
    ''' = 10.
    ''' </summary>
    Friend Sub PleatedTunicBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)

        Dim Aa As Double
        Dim Bb As Double

        Bb = 12

        BackFinLength = -udtSetting.FinLength

        Aa = BChest

        ShoulderPt.X = gdpBNeckPt.X + Aa
        ShoulderPt.Y = gdpBNeckPt.Y

        AddLineBP(gdpBNeckPt, ShoulderPt)

        LegLength = LINELENGTH(gdpFNeckPt, gdpFShldPt)

        Locate(gdpBNeckPt, ShoulderPt, LegLength, P4)

        FilledRectangleMarking(P4)

        dpP1.X = ShoulderPt.X
        dpP1.Y = BackFinLength

        AddLineBP(ShoulderPt, dpP1)

        dpP1.X = ShoulderPt.X
        dpP1.Y = ShoulderPt.Y - 10

        FilledCircleMarking(dpP1)
        gdBArmLength = 10

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength

        dpP1.X = gdpBNeckPt.X + Aa
        dpP1.Y = BackFinLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth

        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyUBack, colUBack, True)
        End If

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)

    End Sub

    ''' <summary>
    ''' Drafts a fitted stretch top ending at y = -4. The shoulder is raised 1.5 and adjusted on its
    ''' line, the armhole depth is found on a slanted chest-to-hip line, the armhole is two arcs,
    ''' and the back is drawn last.
    ''' </summary>
    Friend Sub YogaShirtFront()

        Try

            Call gActiveCAD.SetLayer(-1, lyUFront)
            Call gActiveCAD.SetColor(-1, colUFront)

            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)

            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            FrontFinLength = -4

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y + 1.5

            ' Both Locate calls pass distances along the shoulder line (-1 from the shoulder end,
            ' 0.5 from the neck), and gdFShLth is measured after both.
            Call Locate(ShoulderPt, NeckPt, -1, ShoulderPt)

            Call Locate(NeckPt, ShoulderPt, 0.5, NeckPt)

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            Chest = ShoulderPt.X + 0.25 + udtSetting.FChestWidth
            ' Depth is half the Cb measurement, e.g. 16 gives 8.
            Depth = udtMeas.Cb / 2

            ArmscyeTop.Y = -Chest
            ArmscyeTop.Y = Depth / 2 + Depth + udtSetting.FChestLevel
            BustPt.X = udtMeas.BustPoint / 2
            BustPt.Y = ShoulderPt.Y - udtMeas.BustDepth

            ' FArmDepth is found Armdrop along the line from (-FChest, Depth) to (-FHip, -4), then
            ' dropped 2.25, e.g. Armdrop 3 lands 3 down that slant and 2.25 lower.
            dpP0.X = -FChest
            dpP0.Y = Depth

            dpP1.X = -FHip
            dpP1.Y = FrontFinLength

            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y - 2.25

            Call DrawBustPt(BustAdj)

            ' Centre front runs from armhole depth to 2 above the hem.
            dpP0.X = 0
            dpP0.Y = FArmDepth.Y

            dpP1.X = 0
            dpP1.Y = FrontFinLength + 2

            Call DrawCF(dpP0, dpP1)

            dpP0.X = -0.125
            dpP0.Y = FrontFinLength + 4
            Call DrawCFText(dpP0)

            'NECKLINE
            dpP1.X = -FArmDepth.X - 0.25
            dpP1.Y = FArmDepth.Y

            dpP2.X = -FArmDepth.X
            dpP2.Y = FArmDepth.Y

            Call AddArcBP(NeckPt, dpP1, dpP2)

            Locate(ShoulderPt, NeckPt, -5, P0)
            ' The armhole's top end lies 5 past the shoulder on the shoulder line and 0.75 lower.
            P0.Y = P0.Y - 0.75

            'Shoulder Point To Neck Point
            AddLineBP(NeckPt, ShoulderPt)
            AddLineBP(ShoulderPt, P0)

            'Shoulder Length
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'ARMHOLE
            dpP0.X = FArmDepth.X - 1.5
            ' Two arcs meet at 1.5 left of and 0.5 above FArmDepth: the first runs from that point
            ' to FArmDepth, the second from P0 to that point.
            dpP0.Y = FArmDepth.Y + 0.5

            dpP1.X = FArmDepth.X - 0.1
            dpP1.Y = FArmDepth.Y + 0.1

            Call AddArcBP(dpP0, dpP1, FArmDepth)

            dpP1.X = FArmDepth.X - 1.5
            dpP1.Y = FArmDepth.Y + 0.75

            dpP2.X = FArmDepth.X - 1.5
            dpP2.Y = FArmDepth.Y + 0.5

            AddArcBP(P0, dpP1, dpP2)

            'Side Seam
            dpP1.X = FArmDepth.X
            dpP1.Y = 0
            AddLineBP(FArmDepth, dpP1)

            'Chest Width
            dpP0.X = -FArmDepth.X
            dpP0.Y = FArmDepth.Y

            dpP1.X = -FArmDepth.X
            dpP1.Y = FrontFinLength
            AddLineBP(dpP0, dpP1)

            'Hemline
            dpP0.X = FArmDepth.X
            dpP0.Y = 0

            'Incline
            dpP1.X = -FArmDepth.X - 0.25
            dpP1.Y = FrontFinLength

            dpP2.X = -FArmDepth.X
            dpP2.Y = FrontFinLength

            'Going clockwise
            AddArcBP(dpP0, dpP1, dpP2)

            ' Stretch markings are drawn only for StretchType above 2, at y = 3, inset 1 from each
            ' end of the chest width.
            If udtSetting.StretchType > 2 Then
                'Draw dogs on chest
                dpP0.X = -1
                dpP0.Y = 3
                dpP1.X = -(FChest - 1)
                dpP1.Y = 3
                Call DrawDOGS(dpP0, dpP1)
            End If

            ' The label sits 2 right of the armhole depth point.
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y

            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUFront, colUFront, True)
            End If

            Call YogaShirtBack()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the stretch top back. It takes its armhole height from the front's FArmDepth.Y and its
    ''' shoulder length from gdFShLth, so YogaShirtFront must run first.
    ''' </summary>
    Friend Sub YogaShirtBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)

        FrontFinLength = -4

        Depth = udtMeas.Cb / 2
        ' Centre-back neck height, e.g. Cb 16 with BNeckDepth 1 gives 15.
        Cb = udtMeas.Cb - udtSetting.BNeckDepth
        Fb = Cb + 1.625 + udtSetting.BNeckPoint
        Bsw = udtMeas.BWidth / 2 * udtSetting.StretchReduction
        BShHt = Fb - 0.5
        Neck = ((udtMeas.NeckCir + 2) / 2 - 1) / 2

        ' The back armhole depth sits BChest from centre back, level with the front's.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = FArmDepth.Y

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y + 1.5

        ' The back shoulder is sized to the front's shoulder length.
        Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        dpP0.X = -gdBodyWidth
        ' The centre-back line reaches SeamAll past both the neckline and the hem.
        dpP0.Y = Cb + udtSetting.SeamAll
        dpP1.X = -gdBodyWidth
        dpP1.Y = FrontFinLength - udtSetting.SeamAll
        Call DrawCB(dpP0, dpP1)

        If Not udtStyle.CFBoxPleat Then

            ' gActiveCAD.Last is called straight after DrawCB, before anything else is drawn, so
            ' the entity it reports is the centre-back line, which is then tagged as the mirror
            ' line.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)

        End If

        dpP0.X = -(gdBodyWidth - 0.25)
        dpP0.Y = FrontFinLength + 4

        DrawCBText(dpP0)
        dpP0.X = -(gdBodyWidth - 0.25)
        dpP0.Y = FrontFinLength + 6
        ' The place-on-fold note is written at angle gdRAngle beside centre back.
        Call DrawPlaceOnFoldText(dpP0, gdRAngle)

        'BACK NECKLINE
        dpP0.X = -gdBodyWidth
        ' The neckline arc starts at centre back at height Cb, with a helper point 0.5 along.
        dpP0.Y = Cb
        dpP1.X = -(gdBodyWidth - 0.5)
        dpP1.Y = Cb
        AddArcBP(dpP0, dpP1, NeckPt)

        Locate(ShoulderPt, NeckPt, -5, P0)
        ' The back armhole starts 1.5 below the shoulder-line point, twice the front's 0.75 drop.
        P0.Y = P0.Y - 1.5

        'Shoulder Point To Neck Point
        AddLineBP(NeckPt, ShoulderPt)
        AddLineBP(ShoulderPt, P0)

        'ARMHOLE
        dpP0.X = BArmDepth.X + 1.5
        ' Same two-arc armhole as the front, with offsets mirrored toward +x.
        dpP0.Y = BArmDepth.Y + 0.5

        dpP1.X = BArmDepth.X + 0.1
        dpP1.Y = BArmDepth.Y + 0.1

        Call AddArcBP(dpP0, dpP1, BArmDepth)

        dpP1.X = BArmDepth.X + 1.5
        dpP1.Y = BArmDepth.Y + 0.75

        dpP2.X = BArmDepth.X + 1.5
        dpP2.Y = BArmDepth.Y + 0.5

        AddArcBP(P0, dpP1, dpP2)

        'Side Seam
        dpP0.X = BArmDepth.X
        ' The side seam drops straight from armhole depth to the hem at -4.
        dpP0.Y = FrontFinLength
        AddLineBP(BArmDepth, dpP0)

        'Blouse Bottom Line
        dpP0.X = -gdBodyWidth
        dpP0.Y = FrontFinLength

        dpP1.X = BArmDepth.X
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

        ' Same StretchType rule as the front, measured in from centre back.
        If udtSetting.StretchType > 2 Then
            'Draw dogs on chest
            dpP0.X = -(gdBodyWidth - 1)
            dpP0.Y = 3
            dpP1.X = -(gdBodyWidth - (FChest - 1))
            dpP1.Y = 3
            Call DrawDOGS(dpP0, dpP1)
        End If

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y

        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyUBack, colUBack, True)
        End If

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)

    End Sub

    ''' <summary>
    ''' Drafts an empire-line front bodice. It derives the side bust dart and its angle, raises the
    ''' armhole by twice BustAdj, and computes empire darts and lengths. It then draws the neckline,
    ''' shoulder, upper darts and armhole, adds the side seam for WaistFit 1 or 2 and the empire
    ''' waistline, and adds a belt when ULength is 2; no back is drawn.
    ''' </summary>
    Friend Sub TwistTopFront()

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            Call GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll
            ' Label height here is two thirds of Cf, e.g. 15 gives 10.
            Depth = udtMeas.Cf / 3 * 2

            'Get point of bustline
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            'Calculate Angle From Dart Point And Side Of Garment
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' Lifts armhole depth by twice BustAdj, e.g. 0.5 raises it 1.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            'Calculate Empire Waistline
            Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            ' Runs after CalcEmpireFrontDarts, which receives the earlier FrontFinLength; the
            ' neckline then uses the empire value.
            Call GetEmpireFinLength(FrontFinLength, BackFinLength)

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            If udtSetting.ShoulderLength > 0 Then
                ' The shoulder end is raised 0.25 before Locate adjusts it along the line, so the
                ' adjustment follows the raised slope.
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'Upper Armscye
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            'Empire Waistline
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' Halfway between shoulder and armhole depth, plus FChestLevel, e.g. shoulder Y 16 and
            ' depth Y 8 give 12 + FChestLevel.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            'Lower Armscye
            LArmMid.X = FArmDepth.X + 0.25
            ' The lower armhole guide sits 0.25 right of FArmDepth at the same height.
            LArmMid.Y = FArmDepth.Y

            Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle,
                ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            'Front Bust Point
            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                AddLineBP(FArmDepth, FSideWaist)
            End If

            ' The length is measured for every WaistFit value, even when no side seam line is
            ' drawn.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            If udtStyle.WaistFit = 3 Then
                ' This move comes after the measurement, so gdFSideseamLength reflects the unmoved
                ' side waist.
                FSideWaist.X = FArmDepth.X
            End If

            'Draw Empire Waistline
            EmpireFrontWaistline()

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUFront, colUFront, True)
            End If

            If udtStyle.ULength = 2 Then
                Call BeltFront()
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same flow as TwistTopFront with different rules. Depth is Cb / 2, the dart angle
    ''' grows by the angle for 1 unit on a centre-front line Cf long, the side waist drops by
    ''' Blousing, the lower armhole guide hangs 0.25 below ArmscyeTop, the side seam is always
    ''' drawn, and the side waist is copied to gdpFSideWaist.
    ''' </summary>
    Friend Sub TwistTopFrontOLD()

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            Call GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cb / 2

            'Get point of bustline
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            'Calculate Angle From Dart Point And Side Of Garment
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf

            ' INCHtoRAD gets a vertical reference line from the origin to height Cf and a distance
            ' of 1.
            SideDartAngle = SideDartAngle + INCHtoRAD(dpP0, dpP1, 1)

            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            Depth = udtMeas.Cb / 2

            'Calculate Empire Waistline
            Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            Call GetEmpireFinLength(FrontFinLength, BackFinLength)

            ' Blousing lowers the side waist after the empire lengths are computed and before the
            ' neckline is drawn.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'Upper Armscye
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            'Empire Waistline
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            'Lower Armscye
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle,
                ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            'Front Bust Point
            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

            ' Here the move comes before the side seam is drawn and measured, so both use the
            ' point under the armhole.
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If

            AddLineBP(FArmDepth, FSideWaist)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Publishes the final side waist in a global.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            'Draw Empire Waistline
            EmpireFrontWaistline()

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUFront, colUFront, True)
            End If

            If udtStyle.ULength = 2 Then
                Call BeltFront()
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts a full sheath front with the twist-top bodice. It uses skirt finished lengths and no
    ''' empire line, adds waist darts when NumFTorsoDarts is positive and a skirt unless the garment
    ''' is a jumpsuit, and writes the label after the seams.
    ''' </summary>
    Friend Sub SheathTwistTopFront()

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            Depth = udtMeas.Cb / 2

            'Get point of bustline
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            'Calculate Angle From Dart Point And Side Of Garment
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf

            ' Same 1-unit angle increase along a centre-front line Cf long as in TwistTopFrontOLD.
            SideDartAngle = SideDartAngle + INCHtoRAD(dpP0, dpP1, 1)

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'Upper Armscye
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            'Empire Waistline
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            'Lower Armscye
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle,
                ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            'Front Bust Point
            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If

            AddLineBP(FArmDepth, FSideWaist)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            'WAIST DARTS
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            If giGarmentType <> gtJumpsuit Then
                ' Unlike the oversized routines, the skirt width passed is the hip quarter FHip.
                DrawSheathFrontSkirt(FSideWaist, FHip)
            End If

            ' Seams are added before the label text in this routine, the reverse of the other
            ' fronts.
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUFront, colUFront, True)
            End If

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y - 1

            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

End Module
