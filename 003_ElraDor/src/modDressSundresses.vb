''' <summary>
''' Drafts the front and back bodice pieces of an empire-waist sundress, either plain or with an
''' armhole yoke, by computing Point2d positions from measurement and setting globals and drawing
''' lines, arcs, labels and seam allowances onto CAD layers. DressSundressFront ends by calling
''' DressSundressBack, and DressSundressYokedFront ends by calling DressSundressYokedBack. The back
''' routines depend on the front having run first: they read gdFSideseamLength to place the back
''' arm-depth point, and they reuse HemAllowance, which only the front routines assign. All routines
''' share the module-level point and length fields, so values left by one call can carry into the
''' next.
''' </summary>
Module modDressSundresses

    ''' <summary>
    ''' Y of the yoke seam at the centre line: Yokum.Y for yoke styles 1 and 4, otherwise Yokum.Y
    ''' less the front or back yoke depth setting.
    ''' </summary>
    Dim YokeDepth As Double
    Dim BNeckPt, FLDartPoint, BLDartPoint, BArmDepth, BUDartPoint As Point2d, ArmscyeTop, ArmscyeBottom As Point2d
    Dim ShoulderLeft, ShoulderRight, NeckPt, ShoulderPt, LArmMid, UarmMid As Point2d, BackFinLength As Double
    Dim SideDartCenter, SideDartPt, WaistDartPt, WaistDartCenter, SideTop, SideBottom, WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d, SideTopLength, SideBottomLength As Double, BSideWaist As Point2d
    ''' <summary>
    ''' dpP0 and dpP1 are scratch points, overwritten before each line, arc or label that uses them.
    ''' </summary>
    Dim dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, FChest, BChest, Depth As Double, CfNeckPt As Point2d
    Dim FWaist As Double, FSideWaist, BustPt, FUDartPoint As Point2d, LegLength As Double, Int1, Int2, P0 As Point2d, P1 As Point2d
    Dim P2 As Point2d, P3 As Point2d, P4 As Point2d, FrontFinLength, FHip, BHip As Double, dAngle As Double, FArmDepth As Point2d
    ''' <summary>
    ''' HemAllowance is assigned only in the front routines and is read unchanged by the back
    ''' routines they call.
    ''' </summary>
    Dim BustAdj As Double, BWaist As Double, HemAllowance As Double, FExtension As Double, BExtension As Double
    '----------------------------------------------------------------------------------------------------------------------------------
    'Calculates the shape of the FRONT Empire Waist Line Bodice.
    '----------------------------------------------------------------------------------------------------------------------------------
    Friend Sub DressSundressFront()
        ' Any exception, including one raised inside DressSundressBack, which has no handler of
        ' its own and is called from within this Try, is reported to GeneralError with this
        ' method's name.
        Try

            '----------------------Calculate the length of the Front Bodice-------------------------------
            GetDressWaistLength(FrontFinLength, BackFinLength)

            ' These lookups run before CalcSheathSideBustDart and CalcEmpireFrontDarts, which take
            ' FUDartPoint, FWaist and FHip as inputs.
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll

            ' Half the Cb measurement is used as the arm-depth Y on both front and back; for
            ' example, Cb 16 gives Depth 8.
            Depth = udtMeas.Cb / 2
            ' Takes half an inch off the front chest before it becomes the arm-depth X; for
            ' example, FChest 10 becomes 9.5, so FArmDepth.X = -9.5.
            FChest = FChest - 0.5

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            ' Blousing is subtracted from the side waist Y only after the empire darts are
            ' computed, so the darts are worked from the unbloused position.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            GetEmpireFinLength(FrontFinLength, BackFinLength)

            '----------------------Calculate neckline-------------------------------
            If udtStyle.FNeckline <> 3 And udtStyle.FNeckline <> 22 Then
                ' Assigning to udtStyle changes the shared style, so any later reader sees 3
                ' rather than the value the user chose.
                udtStyle.FNeckline = 3 'The neckline is always a Dipped neckline.  May need to change the depth, but changed for now.
            End If
            ' The front centre line is at X = 0 and the piece extends toward negative X, so the
            ' side point sits at minus the chest width.
            FArmDepth.X = -FChest  '--where they cross the shoulderline

            FArmDepth.Y = Depth
            Dim NeckCurvePt As Point2d
            ' Locate receives FUDartPoint, gdpFNeckPt and 1.25 × BustRadius (for example, radius 3
            ' gives 3.75) to yield NeckCurvePt, the bend of the straight-sided neckline drawn
            ' below.
            Locate(FUDartPoint, gdpFNeckPt, udtMeas.BustRadius * 1.25, NeckCurvePt)
            Dim NeckDipPt As Point2d
            NeckDipPt.X = 0
            ' Neckline 22 puts the centre-front dip 2 above arm depth; every other value leaves it
            ' level with arm depth.
            Select Case udtStyle.FNeckline
                Case 22
                    NeckDipPt.Y = FArmDepth.Y + 2
                Case Else
                    NeckDipPt.Y = FArmDepth.Y
            End Select

            GetExtensions(FExtension, BExtension)
            ' The centre front starts at NeckDipPt, so the dip must be set before this call, and
            ' the extensions must be fetched before it too.
            DrawAlternateCenterFront(NeckDipPt, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)

            DrawBustPt(BustAdj)

            '----------------------Calculate neckline-------------------------------
            Select Case udtStyle.FNeckline
                ' Neckline 22 is a single arc from the centre front through a point a quarter inch
                ' to the side to FArmDepth; the other case is two straight lines meeting at
                ' NeckCurvePt.
                Case 22
                    dpP0.X = 0 : dpP0.Y = NeckDipPt.Y
                    dpP1.X = -0.25 : dpP1.Y = NeckDipPt.Y
                    AddArcBP(dpP0, dpP1, FArmDepth)
                Case Else
                    dpP0.X = 0 : dpP0.Y = NeckDipPt.Y
                    AddLineBP(dpP0, NeckCurvePt)
                    AddLineBP(NeckCurvePt, FArmDepth)
            End Select

            ' Closures 3 and 4 add a horizontal line at the neck dip from the centre front out to
            ' the extension width.
            Select Case udtStyle.UClosure
                Case 3, 4
                    dpP0.X = 0 : dpP0.Y = NeckDipPt.Y
                    dpP1.X = FExtension : dpP1.Y = NeckDipPt.Y
                    AddLineBP(dpP0, dpP1)
            End Select

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

            ' Cases 1 and 2 draw the side seam in two segments, leaving the dart gap between
            ' SideTop and SideBottom open, and the recorded length omits that gap; for example, 3
            ' + 5 gives 8. Every other value draws one straight seam.
            Select Case udtStyle.FDarts
                Case 1              '-----------------------Single or short double French Darts go to Side Seam
                    ' With straight waist fit (3), the lower segment is made vertical by giving
                    ' the waist point the X of SideBottom.
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X
                    AddLineBP(FArmDepth, SideTop) '-----------------------reshape the top section
                    AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    ' gdFSideseamLength is the value the back routine uses when it places its own
                    ' arm-depth point.
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case 2              '-----------------------Double French Darts open at side seam
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X
                    AddLineBP(FArmDepth, SideTop) '-----------------------reshape the top section
                    AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case Else          '-----------------------All other styles sewn at the Side Seam
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    ' Here the 3-inch shift is applied before the seam length is measured on the
                    ' next line, so the recorded length includes it.
                    If udtStyle.FDarts = 11 Then FSideWaist.X = FSideWaist.X - 3 '-----------------------Front Waist
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                    AddLineBP(FArmDepth, FSideWaist)
            End Select

            'gdpFSideWaist must be located after all changes to the FSideWaist x value have been made.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            EmpireFrontWaistline()

            ' The label is placed 4 to the side of the centre front and 1 below arm depth.
            dpP0.X = -4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)

            ' Seam allowances are added only for a positive SeamAll; zero or negative leaves net
            ' lines only.
            If udtSetting.SeamAll > 0 Then
                AddSeams(lyUFront, colUFront, True)
            End If

            '-----------------Add a belt if Peplum
            If udtStyle.ULength = 2 Then
                BeltFront()
            End If

            ' The back is drafted only after the front has set gdFSideseamLength and HemAllowance.
            DressSundressBack()

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------------------------
    Friend Sub DressSundressBack()
        '----------------------Calculate the length of the Bodice-------------------------------
        GetDressWaistLength(FrontFinLength, BackFinLength)
        ' The back fetches its measurements again but does not reassign HemAllowance.
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)
        Depth = udtMeas.Cb / 2
        ' The back centre line is at X = -gdBodyWidth and the piece extends toward larger X; for
        ' example, with gdBodyWidth 20 and BChest 9, X = -(20 - 8.5) = -11.5, which is 8.5 from
        ' the centre back.
        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5)) '-----------------------Back Arm Depth point
        BArmDepth.Y = Depth '----------------------Back Arm Depth point
        ' With torso darts, the side waist is set from the hip less 0.75 (BHip 10 gives -(20 -
        ' 9.25) = -10.75 when the width is 20); without torso darts it is set from the waist.
        If udtStyle.NumBTorsoDarts > 0 Then '-----HIP
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        Else
            BSideWaist.X = -(gdBodyWidth - BWaist) '-----------At the side seam
        End If
        BSideWaist.Y = 0
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing

        ' BArmDepth is relocated using the front side seam length, starting from BSideWaist; if
        ' the front has not run, gdFSideseamLength holds whatever it held before.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        Dim cbDipPt As Point2d
        ' The back neckline dip sits on the centre back line, 2 below arm depth.
        cbDipPt.X = -gdBodyWidth
        cbDipPt.Y = BArmDepth.Y - 2

        '----------------------Calculate neckline-------------------------------
        gActiveCAD.SetLayer(-1, lyUBack)
        ' The layer and colour are set again after DrawAlternateCenterBack, which takes its own
        ' layer argument, so that the neck arc lands on lyUBack.
        gActiveCAD.SetColor(-1, colUBack)

        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetExtensions(FExtension, BExtension)
        DrawAlternateCenterBack(cbDipPt, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        ' The arc runs from the centre-back dip through a point a quarter inch toward the side to
        ' BArmDepth.
        dpP1.X = -(gdBodyWidth - 0.25) : dpP1.Y = cbDipPt.Y
        AddArcBP(cbDipPt, dpP1, BArmDepth)

        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X '-----------Straight --> no shape
        ' The same 3-inch waist shift as on the front is applied here, added rather than
        ' subtracted because the back extends in the opposite X direction.
        If udtStyle.FDarts = 11 Then BSideWaist.X = BSideWaist.X + 3 '-----------------------Back Waist,

        'gdpBSideWaist must be located after all changes to the BSideWaist x value have been made.
        gdpBSideWaist.X = BSideWaist.X
        ' The side seam line and EmpireBackWaistline come after gdpBSideWaist is updated.
        gdpBSideWaist.Y = BSideWaist.Y

        AddLineBP(BArmDepth, BSideWaist)

        EmpireBackWaistline()

        '------------------------Add a belt if Peplum
        If udtStyle.ULength = 2 Then
            BeltBack()
        End If

        '-----------------------If Seam Allowance Add to all
        If udtSetting.SeamAll > 0 Then
            ' Seam allowances are added before SeparatePieces moves the layer, so they move with
            ' the piece.
            AddSeams(lyUBack, colUBack, True)
        End If

        ' The label is set 1 in from the centre back and 2 below arm depth.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)

        GetSeparatePiecesBackOffset(dpP0)
        ' GetSeparatePiecesBackOffset fills dpP0, which moves the back layer; its X is kept in
        ' gdBackXOffset.
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    '----------------------------------------------------------------------------------------------------------------------------------
    'Calculates the shape of the FRONT Empire YOKE Waist Line Bodice with an arrmsyce yoke.
    '----------------------------------------------------------------------------------------------------------------------------------
    Friend Sub DressSundressYokedFront()
        Try
            ' Yokum is where the yoke seam meets the armhole curve. SecCurve is reused for two
            ' different points on that curve, one for the yoke and one for the bodice.
            Dim Yokum As Point2d, SecCurve As Point2d

            '----------------------Calculate the length of the Front Bodice-------------------------------
            GetDressWaistLength(FrontFinLength, BackFinLength)
            ' Unlike the plain front, this routine never calls GetChest, so FArmDepth comes from
            ' CalcSheathSideBustDart.
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)

            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            HemAllowance = udtSetting.SeamAll
            GetExtensions(FExtension, BExtension)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            '------------------------Calculate shoulder points and side nceck points to locate the armscyce bottom
            ShoulderPt.X = gdpFShldPt.X
            ' The shoulder point is copied from gdpFShldPt, which CalcNeckShoulderPoints runs
            ' before.
            ShoulderPt.Y = gdpFShldPt.Y

            ' Worked example with the shoulder at (-6, 15) and FArmDepth.Y = 8: UarmMid becomes
            ' (-5.875, 14.25).
            UarmMid.X = ShoulderPt.X + 1 / 8
            UarmMid.Y = ShoulderPt.Y - 0.75

            ' Continuing the example: ArmscyeTop = (-5.625 - FChestWidth, 11.5 + FChestLevel),
            ' that is, halfway between shoulder height and arm depth, adjusted by the settings.
            ArmscyeTop.X = UarmMid.X + 1 / 4 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

            ' LArmMid sits a quarter inch below ArmscyeTop, giving the three points that define
            ' the armhole arc down to FArmDepth.
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 1 / 4
            LocateMidArc(ArmscyeTop, LArmMid, FArmDepth, Yokum)

            ' LegLength holds the length of this arc until the gathering step reuses the variable
            ' for other distances.
            LegLength = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            '---------------------Draw the yoke at the shoulrder------------------------------------	

            Select Case udtStyle.YokeStyle
                ' Yoke styles 1 and 4 put the yoke seam exactly at Yokum's height; the other
                ' styles lower it by FYokeDepth.
                Case 1, 4
                    'No Darts
                    YokeDepth = Yokum.Y
                Case Else
                    YokeDepth = Yokum.Y - udtSetting.FYokeDepth
            End Select

            Dim FNeckPt As Point2d : FNeckPt.X = 0 : FNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
            Dim isBP As Point2d : isBP.X = 0 : isBP.Y = FrontFinLength - udtSetting.CfExtension
            Dim YokeBustPt As Point2d : YokeBustPt.X = 0 : YokeBustPt.Y = YokeDepth

            gActiveCAD.SetLayer(-1, lyYFront)
            gActiveCAD.SetColor(-1, colYFront)

            ' The top edge of the yoke meets the centre front at ArmscyeTop's height, lowered by
            ' FYokeDepth except for styles 1 and 4.
            P0.X = 0
            Select Case udtStyle.YokeStyle
                Case 1, 4
                    P0.Y = ArmscyeTop.Y
                Case Else
                    P0.Y = ArmscyeTop.Y - udtSetting.FYokeDepth
            End Select

            ' Closure 2 draws the yoke's centre front as a plain line; the other closures use
            ' DrawCF.
            Select Case udtStyle.UClosure
                Case 2
                    AddLineBP(P0, YokeBustPt)
                Case Else
                    DrawCF(P0, YokeBustPt)
            End Select

            ' Closures 3 and 4 outline the extension on the yoke: a vertical edge at FExtension
            ' plus top and bottom lines from the centre front.
            Select Case udtStyle.UClosure
                Case 3, 4
                    dpP0.X = FExtension : dpP0.Y = YokeBustPt.Y
                    dpP1.X = FExtension : dpP1.Y = P0.Y
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = 0 : dpP0.Y = P0.Y
                    dpP1.X = FExtension : dpP1.Y = P0.Y
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = 0 : dpP0.Y = YokeDepth
                    dpP1.X = FExtension : dpP1.Y = YokeDepth
                    AddLineBP(dpP0, dpP1)

            End Select
            ' P1 is 1 inch from ArmscyeTop toward the centre front at the same height, giving a
            ' short level start to the yoke's top edge.
            P1.X = ArmscyeTop.X + 1 : P1.Y = ArmscyeTop.Y
            AddLineBP(ArmscyeTop, P1)

            ' Yoke style 2 curves the top edge through a point a quarter inch past the centre
            ' front; the other styles draw a straight line.
            Select Case udtStyle.YokeStyle
                Case 2
                    dpP1.X = -1 / 4 : dpP1.Y = P0.Y
                    AddArcBP(P1, dpP1, P0)
                Case Else
                    AddLineBP(P0, P1)
            End Select

            ' The yoke's armhole edge uses an interior point a quarter inch before the arc
            ' midpoint; for example, LegLength 6 gives 2.75.
            LocatePtArc(ArmscyeTop, LArmMid, FArmDepth, LegLength / 2 - (1 / 4), SecCurve)
            AddArcBP(ArmscyeTop, SecCurve, Yokum)
            '---------------------Draw the Yoke Waist Line -----------------------------------

            Select Case udtStyle.YokeStyle
                ' The yoke's lower seam is curved for style 2 and straight for the other styles,
                ' from the centre front to Yokum.
                Case 2
                    dpP1.X = -1 / 4 : dpP1.Y = YokeBustPt.Y
                    AddArcBP(Yokum, dpP1, YokeBustPt)
                Case Else
                    AddLineBP(YokeBustPt, Yokum)
            End Select

            '---------------------Waistlines-------------------------------------------------

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            ' The bodice uses an interior point a quarter inch past the midpoint (3.25 in the
            ' example above), so its armhole curve differs from the yoke's.
            LocatePtArc(ArmscyeTop, LArmMid, FArmDepth, LegLength / 2 + (1 / 4), SecCurve)
            ' Straight fit moves the three upper points by YokeGathers in X. Otherwise each point
            ' is replaced by LinePt from FSideWaist at its own current distance and the same
            ' dAngle, so all three swing together and keep their distance from the side waist.
            Select Case udtStyle.WaistFit
                Case 3          '-----------------------Straight
                    Yokum.X = Yokum.X - udtSetting.YokeGathers
                    SecCurve.X = SecCurve.X - udtSetting.YokeGathers
                    FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                Case Else
                    dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                    LegLength = LINELENGTH(Yokum, FSideWaist)
                    LinePt(FSideWaist, Yokum, LegLength, dAngle, Yokum)
                    LegLength = LINELENGTH(SecCurve, FSideWaist)
                    LinePt(FSideWaist, SecCurve, LegLength, dAngle, SecCurve)
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
            End Select
            ' The bodice gets its own extension line at the yoke seam height, drawn on the bodice
            ' layer.
            Select Case udtStyle.UClosure
                Case 3, 4
                    dpP0.X = 0 : dpP0.Y = YokeBustPt.Y
                    dpP1.X = FExtension : dpP1.Y = YokeBustPt.Y : AddLineBP(dpP0, dpP1)
            End Select

            ' The bodice centre front starts at the yoke seam rather than at a neckline.
            DrawAlternateCenterFront(YokeBustPt, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)

            '---------------------Add Front Yoke Bottom  -----------------------------------
            Select Case udtStyle.YokeStyle
                ' The yoke's lower seam is drawn again on the bodice layer so both pieces carry
                ' it. The arc that follows joins FArmDepth, SecCurve and Yokum, all of which may
                ' have been moved by the gathering step.
                Case 2
                    dpP1.X = -1 / 4 : dpP1.Y = YokeBustPt.Y
                    AddArcBP(Yokum, dpP1, YokeBustPt)
                Case Else
                    AddLineBP(YokeBustPt, Yokum)
            End Select

            '-----------------------Yoke Front----------------------------------
            AddArcBP(FArmDepth, SecCurve, Yokum)

            ' Marks are added only when StretchType is above 2, 3 above ArmscyeTop, running from 1
            ' inch inside it to X = -2.
            If udtSetting.StretchType > 2 Then
                'Marks for a double ornament 
                dpP0.X = ArmscyeTop.X + 1 : dpP0.Y = ArmscyeTop.Y + 3
                dpP1.X = -2 : dpP1.Y = ArmscyeTop.Y + 3
                DrawDOGS(dpP0, dpP1)
            End If

            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X '-----------Straight --> no shape
            ' Here the length is taken before the 3-inch waist shift on the next line, so the
            ' recorded length excludes it, unlike the plain front.
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            If udtStyle.FDarts = 11 Then FSideWaist.X = FSideWaist.X - 3 '-----------------------Front Waist

            'gdpFSideWaist must be located after all changes to the FSideWaist x value have been made.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            AddLineBP(FSideWaist, FArmDepth)

            EmpireFrontWaistline()

            ' The bodice label sits 2 below arm depth, and the yoke label a quarter inch below the
            ' yoke top.
            dpP0.X = -4
            dpP0.Y = FArmDepth.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            dpP0.X = -4
            dpP0.Y = P0.Y - (1 / 4)
            gsPieceName = "Yoke Front"
            DrawText(dpP0, lyYFront)

            ' Each layer gets its seam allowance separately, and only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then
                AddSeams(lyUFront, colUFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(lyYFront, colYFront, True)
            End If

            '--------------------Separate Pieces--------
            dpP0.X = 0 : dpP0.Y = 4
            ' The yoke layer is passed the offset (0, 4) so that it is drawn apart from the
            ' bodice.
            SeparatePieces(lyYFront, dpP0)


            ' The yoked back needs gdFSideseamLength from this front draft.
            DressSundressYokedBack()


        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    Friend Sub DressSundressYokedBack()
        Dim Yokum As Point2d, SecCurve As Point2d

        '----------Dress Length---------
        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        Depth = udtMeas.Cb / 2

        ' Unlike the plain back, BChest is used here without the half-inch reduction.
        BArmDepth.X = -(gdBodyWidth - BChest) '-------Back Arm Depth point
        BArmDepth.Y = Depth '--------Back Arm Depth point
        If udtStyle.NumBTorsoDarts > 0 Then '-----HIP
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        Else
            BSideWaist.X = -(gdBodyWidth - BWaist) '-----------At the side seam
        End If
        BSideWaist.Y = 0
        ' The back shoulder end is relocated from the back neck point using gdFShLth, the front
        ' shoulder length value.
        BNeckPt.X = gdpBNeckPt.X : BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt) '-------Actual end of the shoulder line

        '------------------------Calculate shoulder points and side nceck points to locate the armscyce bottom
        UarmMid.X = ShoulderPt.X - 1 / 8
        ' This mirrors the front construction, with the offsets reversed because the back extends
        ' from the centre back toward larger X.
        UarmMid.Y = ShoulderPt.Y - 0.75

        ArmscyeTop.X = UarmMid.X - 1 / 4 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 1 / 4
        ' The darts are computed before blousing and before BArmDepth is moved to match the front
        ' side seam length.
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing

        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' The yoke point and the arc length are taken from the relocated BArmDepth, so this must
        ' follow the Locate call above.
        LocateMidArc(ArmscyeTop, LArmMid, BArmDepth, Yokum)

        LegLength = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)

        '---------------------Back Yoke ------------

        '-------------------Draw the raglan sleeved Yoke------------------------------------	
        Select Case udtStyle.YokeStyle
            Case 1, 4
                'No Darts
                YokeDepth = Yokum.Y
            Case Else
                YokeDepth = Yokum.Y - udtSetting.BYokeDepth
        End Select

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        Dim CbYokePt As Point2d : CbYokePt.X = -gdBodyWidth : CbYokePt.Y = YokeDepth
        Dim iscBP As Point2d : iscBP.X = -gdBodyWidth : iscBP.Y = BackFinLength - udtSetting.CbExtension
        ' YokeBustPt is where the yoke seam meets the centre back line.
        Dim YokeBustPt As Point2d : YokeBustPt.X = -gdBodyWidth : YokeBustPt.Y = YokeDepth

        gActiveCAD.SetLayer(-1, lyYBack)
        gActiveCAD.SetColor(-1, colYBack)

        ' The top of the back yoke starts on the centre back line, at ArmscyeTop's height less
        ' BYokeDepth except for styles 1 and 4.
        P0.X = -gdBodyWidth
        '-----------------------------Back Waist Line Bodice----------------
        Select Case udtStyle.YokeStyle
            Case 1, 4
                P0.Y = ArmscyeTop.Y
            Case Else
                P0.Y = ArmscyeTop.Y - udtSetting.BYokeDepth
        End Select

        ' Back closure 1 draws a plain line; the other closures use DrawCB.
        Select Case udtStyle.BClosure
            Case 1
                AddLineBP(P0, YokeBustPt)
            Case Else
                DrawCB(P0, YokeBustPt)
        End Select

        ' P1 is 1 inch toward the centre back, so the step is -1 where the front uses +1.
        P1.X = ArmscyeTop.X - 1 : P1.Y = ArmscyeTop.Y
        AddLineBP(ArmscyeTop, P1)

        Select Case udtStyle.YokeStyle
            Case 2
                dpP1.X = P0.X + (1 / 4) : dpP1.Y = P0.Y
                AddArcBP(P1, dpP1, P0)
            Case Else
                AddLineBP(P0, P1)
        End Select

        ' The same quarter-inch offsets from the arc midpoint are used as on the front, for the
        ' yoke curve here and for the bodice curve below.
        LocatePtArc(ArmscyeTop, LArmMid, BArmDepth, LegLength / 2 - (1 / 4), SecCurve)
        AddArcBP(ArmscyeTop, SecCurve, Yokum)
        '---------------------Draw the Yoke Waist Line -----------------------------------

        Select Case udtStyle.YokeStyle
            Case 2
                dpP1.X = -gdBodyWidth + (1 / 4) : dpP1.Y = YokeBustPt.Y
                AddArcBP(Yokum, dpP1, YokeBustPt)
            Case Else
                AddLineBP(YokeBustPt, Yokum)
        End Select

        '---------------------Waistlines-------------------------------------------------
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        LocatePtArc(ArmscyeTop, LArmMid, BArmDepth, LegLength / 2 + (1 / 4), SecCurve)

        Select Case udtStyle.WaistFit
            Case 3          '-----------------------Straight
                ' The gathers are mirrored: straight fit adds YokeGathers, and the swing uses
                ' -dAngle so the points move away from the centre back.
                Yokum.X = Yokum.X + udtSetting.YokeGathers
                SecCurve.X = SecCurve.X + udtSetting.YokeGathers
                BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
            Case Else
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
                LegLength = LINELENGTH(Yokum, BSideWaist)
                LinePt(BSideWaist, Yokum, LegLength, -dAngle, Yokum)
                LegLength = LINELENGTH(SecCurve, BSideWaist)
                LinePt(BSideWaist, SecCurve, LegLength, -dAngle, SecCurve)
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
        End Select

        '-----------------------------Back Waist Line Bodice----------------

        DrawAlternateCenterBack(YokeBustPt, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        '---------------------Add Back Yoke Bottom  -----------------------------------
        Select Case udtStyle.YokeStyle
            Case 2
                dpP1.X = -gdBodyWidth + (1 / 4) : dpP1.Y = YokeBustPt.Y
                AddArcBP(Yokum, dpP1, YokeBustPt)
            Case Else
                AddLineBP(YokeBustPt, Yokum)
        End Select

        ' The arc endpoints are listed in the reverse order from the front (Yokum first), with the
        ' same interior point.
        AddArcBP(Yokum, SecCurve, BArmDepth)

        ' Straight fit makes the side seam vertical; FDarts 11 then moves the waist point 3 toward
        ' larger X.
        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X '-----------Straight --> no shape
        If udtStyle.FDarts = 11 Then BSideWaist.X = BSideWaist.X + 3 '-----------------------Back Waist, 

        'gdpBSideWaist must be located after all changes to the BSideWaist x value have been made.
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y

        AddLineBP(BArmDepth, BSideWaist)

        EmpireBackWaistline()

        ' The labels for both back pieces are set 1 in from the centre back.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = P0.Y - (1 / 4)
        gsPieceName = "Yoke Back"
        DrawText(dpP0, lyYBack)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUBack, colUBack, True)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyYBack, colYBack, True)
        End If
        '--------------------Separate Pieces--------

        GetSeparatePiecesBackOffset(dpP0)
        ' The bodice is moved by the X and Y that GetSeparatePiecesBackOffset filled in.
        SeparatePieces(lyUBack, dpP0)
        ' Only Y is changed for the yoke, so it keeps the bodice's X offset, and gdBackXOffset
        ' still records that same X.
        dpP0.Y = 4
        SeparatePieces(lyYBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

End Module
