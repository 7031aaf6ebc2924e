Imports ElraDor.modStructures

''' <summary>
''' Module-level fields hold drafting state shared by every sub here and keep their values between
''' calls. Several subs read a field that another sub set before them, such as BExtension, FHip and
''' the gd globals, so call order matters.
''' </summary>
Module modPeplumStyles
    Private FMidHip, BMidHip As Point2d
    Private FCrotchPt, BCrotchPt As Point2d
    Private FCrotchExt, BCrotchExt As Double
    Private FMidCrotch, BMidCrotch As Point2d
    Private FHem, BHem As Double
    Private FGrain, BGrain As Double
    Private CfWaistPt As Point2d
    Private CbWaistPt As Point2d
    Private BLDartPoint, MidCfWaist As Point2d
    Private BNeckPt, SideHem, FSideHem, BSideHem As Point2d
    Private FSideHip, BSideHip As Point2d
    Private FSideHip1, BSideHip1 As Point2d
    Private FLDartPoint, BUDartPoint As Point2d
    Private DartPt As Point2d
    Private FArmDepth, BArmDepth As Point2d
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private ArmscyeTop, ArmscyeBottom As Point2d
    Private ShoulderLeft, ShoulderRight As Point2d
    Private NeckPt, ShoulderPt As Point2d
    Private LArmMid, UarmMid As Point2d
    Private SideDartAngle As Double
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    Private WaistDartPt As Point2d
    Private WaistDartCenter As Point2d
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private SideAtArm As Point2d
    Private BChest As Double
    Private BSideWaist As Point2d
    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, dpP3 As Point2d
    Private FChest As Double, Depth As Double, FWaist As Double, FSideWaist As Point2d
    Private FUDartPoint As Point2d
    Private LegLength As Double
    Private Int1, Int2 As Point2d
    Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d, P5 As Point2d, P6 As Point2d, P7 As Point2d
    Private FWDart As Double
    Private FHip As Double
    Private BHip As Double
    Private dAngle As Double
    Private MidChest As Point2d
    Private SideBottomLength As Double
    Private SideTopLength As Double
    Private BustAdj As Double
    Private BWaist As Double
    Private HemAllowance As Double
    Private bReturnVal As Boolean = False
    Private ShldNeck As Point2d
    Private BShldArm As Point2d
    Private MidShlth As Point2d
    Private FExtension As Double
    Private BExtension As Double
    Private BWDart As Double
    ' styles: Straight, Shirred, Ruffled (Gathered), Scarfed, Splilt (Sloppy Joe)
    Friend Sub PeplumFront()
        ' Drafts the upper front on layer 100, then the belt and the peplum front chosen by
        ' PeplumStyle. It sets gdFSideseamLength, gdFWaistLength, gdFStWaistLen and in some cases
        ' gdEmpireFWaistLength. PeplumBack, BeltFront and the peplum subs read these, so they must
        ' be drafted after this.
        Dim dSWLength As Double = 0

        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            '----------------------------------------------------------------------------------------
            'get bust pt adjustment
            modDartCalculations.BustCupAdjustment(BustAdj)
            '------------------------------------------------------------------------
            'get darts
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

            'calculate side seam
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll
            ' Depth is half the Cb measurement, 8 for a Cb of 16; PeplumBack uses two thirds of Cf
            ' instead.
            Depth = udtMeas.Cb / 2
            'calculate bust and waist dart points
            'for basic set up as dart style: set side bust dart as a basic dart for creating side seam at armdepth
            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            'offset armdepth by bust adjustment 
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            '-------------------------------------falls after armhole shape was drawn--------------------------------------------
            'Locate Side Waist By subtracting Front Waist Dart
            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)

            'for belted or long lines, dart lines are zero length after waist.
            'at waist the pts are the same(the depth of the actual dart.
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0

            Call modCalculations.Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
            Call modCalculations.Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)

            dSWLength = LINELENGTH(WaistRightDart, WaistLeftDart)

            ' The side waist sits out by the waist plus the space between the dart legs, so the
            ' waist measured outside the dart still equals FWaist. An FWaist of 7 with legs 1
            ' apart puts the side waist at x = -8.
            FSideWaist.X = -(FWaist + dSWLength)
            FSideWaist.Y = 0
            modCalculations.Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)

            'if front waist is shape, then hang down fr corner pt to lowest dart end.
            If udtStyle.FWaistStyle = 1 Then
                ' The shaped waist drops the side corner to the finished length; the dart ends
                ' below take the same height.
                FSideWaist.Y = FrontFinLength
            End If

            ' The dart ends take the side waist height so the waistline and the dart ends stay
            ' level for the waist dart drawing.
            WaistRightDart.Y = FSideWaist.Y
            WaistLeftDart.Y = FSideWaist.Y

            'DRAW front neckline
            modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'offset the shoulder for any shoulder length
            If udtSetting.ShoulderLength > 0 Then
                ' Any set shoulder length first raises the shoulder point by a quarter before it
                ' is moved along the shoulder line.
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            modCalculations.Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

            'DRAW BASIC BODICE, SHOULDERLINE, SHOULDER DART, FRONTARMHOLE
            UarmMid.X = ShoulderPt.X + (1 / 8)
            ' VB "/" always divides in floating point, so 3 / 4 is 0.75 and 1 / 8 is 0.125;
            ' integer division "\" would give 0 here.
            UarmMid.Y = ShoulderPt.Y - 3 / 4

            ArmscyeTop.X = UarmMid.X + 1 / 4 - udtSetting.FChestWidth
            ' ArmscyeTop sits halfway between shoulder height and armdepth, then moves by
            ' FChestLevel. A shoulder at 16 and an armdepth at 8 give 12 plus the level.
            ArmscyeTop.Y = (ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 1 / 4

            'draw bust pt
            Call modMarkings.DrawBustPt(BustAdj)

            'DRAW shoulder line
            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            'draw armhole and underarm
            modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop)

            Dim dTopLen As Double
            Select Case udtStyle.FDarts
                Case 1
                    'Gored, two strands of pleats, no Darts, simple princess
                    'set waist to bottom
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X
                    'set a line connecting FArmDepth to SideTop and SideDartPt
                    'they become sidetop again
                    AddLineBP(FArmDepth, SideTop)
                    'this point are saved for mirrorline and shoulder dart line
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    'sidedartcenter remains the same for use in empirewaistlength
                    'the waist pt for mainbody is constant, but must be relocated for different hiplength or dart style
                    DrawDartLeg(SideDartPt, SideTop)
                    DrawDartLeg(SideDartPt, SideBottom)

                    'locate sidetop on the straight from sidebottom through armdepth for actual dart length
                    TrueSideDartEnd(SideDartCenter, SideDartPt, SideTop, SideBottom)

                    'locate sidebottom through sidedartcenter
                    'do not need center pt again
                    AddLineBP(SideBottom, FSideWaist)
                    'sidebottom pt is saved for mirrorline and shoulder dart line
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)

                    'Add belt height
                    If udtStyle.BeltedFront = True Then SideBottomLength += udtSetting.BeltWidth

                    'This section fixed the sideseam length for the princess gored garment
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case 2
                    'Gored, one strand of pleats, ONE dart on lower sleeve
                    'set waist to bottom
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X

                    'set a line connecting FArmDepth to SideTop and SideDartPt
                    'they become sidetop again
                    AddLineBP(FArmDepth, SideTop)
                    'this point are saved for mirrorline and shoulder dart line
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)

                    'sidedartcenter remains the same for use in empirewaistlength
                    'the waist pt for mainbody is constant, but must be relocated for different hiplength or dart style
                    AddLineBP(SideDartPt, SideTop)
                    AddLineBP(SideDartPt, SideBottom)

                    'locate sidebottom through sidedartcenter
                    'do not need center pt again
                    AddLineBP(SideBottom, FSideWaist)
                    'sidebottom pt is saved for mirrorline and shoulder dart line
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)

                    'Add belt height
                    If udtStyle.BeltedFront = True Then SideBottomLength += udtSetting.BeltWidth

                    'This section fixed the sideseam length for the princess gored garment
                    gdFSideseamLength = SideTopLength + SideBottomLength

                Case Else
                    'Straight, shirred, scarfed pleats, Darts at waist and armhole, etc.
                    'as no waist shaping is apparent, waist corner is located out to armdepth
                    'then to center dart
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FArmDepth, FSideWaist)
                    ' PeplumBack lays off the back side seam from this value, so front and back
                    ' agree only when this front draft runs first.
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                    'Add belt height
                    If udtStyle.BeltedFront = True Then gdFSideseamLength += udtSetting.BeltWidth
            End Select

            'locate cf waist
            dpP0.X = 0
            dpP0.Y = FSideWaist.Y
            AddLineBP(dpP0, FSideWaist)

            'Draw waist darts
            If udtStyle.NumFTorsoDarts > 0 Then
                'if darts at waist, draw waist with darts
                modSheathWaistDarts.PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
                'for those with belted waists, empire waist is to the bottom of a beltwidth
                If udtStyle.BeltedFront = True Then
                    ' With waist darts and a belt, the empire waist is the drawn waistline less
                    ' the space between the dart legs, for example 8 less 1 gives 7.
                    gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist) - dSWLength
                End If
                ' With waist darts the waist length is FWaist itself, because the drawn line also
                ' holds the dart intake.
                gdFWaistLength = FWaist
            Else
                'if no darts at waist, empire length has to be adjusted for waist shaping
                gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
                'if no darts at waist, but desired style is darts and belted front, set waistlength at just the sidewaist to cf
                If udtStyle.BeltedFront = True Then
                    gdFWaistLength = FWaist
                Else
                    gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
                End If
            End If
            'for a belted front, the waistline is odd as a seamline drawn as the belt height and set at the new waistline where the darts reach
            'the belt height placed upwards.
            gdFStWaistLen = gdFWaistLength

            ' The label sits 4 right of and 2 above the armdepth point.
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, lyUFront)

            'add seams to main body and detached top layer
            If udtSetting.SeamAll > 0 Then
                'call seamall sub
                modMarkings.AddSeams(lyUFront, colUFront, True)
            End If

            ' BeltFront reads gdEmpireFWaistLength and gdFWaistLength, so it is called only after
            ' both are set above.
            If udtStyle.BeltedFront = True Then
                BeltFront()
            End If

            ' Flounce has no case here because CircularPeplum, called from PeplumBack, draws front
            ' and back as one piece. Styles not listed draw no peplum front.
            Select Case udtStyleText.PeplumStyle
                Case "Straight", "Shirred"
                    Call modPeplumStyles.StraightPeplumFront(FSideWaist, FHip)
                Case "Gathered"
                    GatheredPeplum()
                Case "Scarf Hem"
                    Call modPeplumStyles.ScarfPeplumFront(FSideWaist)
                Case "Split" 'Sloppy Joes and other styles that just have split in the back
                    Call modPeplumStyles.StraightPeplumFront(FSideWaist, FHip)
                Case "Petal"
                    Call modPeplumStyles.PetalPeplumFront()
                Case "Waistband"
                    Call modWaistbands.PeplumWaistband()
                Case "Handkerchief"
                    Call modSkirtStyles.HandkerchiefSkirt()
            End Select

        Catch ex As Exception
            ' Any failure is reported under this sub's name; lines added before the failure are
            ' not removed here.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same front draft as PeplumFront, but the armhole points are turned about FUDartPoint by the
    ''' side dart angle. FDarts 4 then draws a shoulder dart and 5 an armhole dart. This sub draws
    ''' no peplum, only the belt when the front is belted.
    ''' </summary>
    Friend Sub PeplumFrontDarts()

        Dim dSWLength As Double = 0

        Try
            'For a dart or gather fullness
            'if no shaping, shape the start the origin at (0,0)
            ' desired results are shaped skirtfront with sides, minus fullness controlled in darts or gathers
            'space to the left represents darts and or fullness
            'shape is controlled at the waist level

            modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            '----------------------------------------------------------------------------------------
            'get up dart point and empire point for start of empire shaping
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.BustCupAdjustment(BustAdj)

            'calculate side seam
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cb / 2
            'calculate bust and waist dart points
            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            'side Dart Angle must be established in order to line the fullness created by the two side seams 
            'which do not necessarily end in the same spot. rather these are two side seams are darts
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

            'offset armdepth by bust adjustment 
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            'get waist line length for locating side waist pt
            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)

            'for belted or long lines, dart lines are zero length after waist.
            'at waist the pts are the same(the depth of the actual dart.
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0

            ' The dart legs move to the finished length only for belted fronts or ULength 2 and 3.
            ' Otherwise they stay on y = 0 and dSWLength equals FWDart, for example 1 for a dart
            ' of 1.
            If (udtStyle.BeltedFront Or udtStyle.ULength = 2 Or udtStyle.ULength = 3) Then
                Call modCalculations.Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Call modCalculations.Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If

            dSWLength = LINELENGTH(WaistRightDart, WaistLeftDart)
            FSideWaist.X = -(FWaist + dSWLength)
            FSideWaist.Y = 0
            'Locate Side yoke pt to side Waist pt
            modCalculations.Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)

            'set waist dart lines to correct length
            If udtStyle.FWaistStyle = 1 Then
                FSideWaist.Y = FrontFinLength
            End If

            ' The dart ends always sit at the finished length, whatever FWaistStyle is.
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.Y = FrontFinLength

            'DRAW front neckline 
            modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'offset the shoulder for any shoulder length
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Call modCalculations.Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

            'DRAW BASIC BODICE, SHOULDERLINE, SHOULDER DART, FRONTARMHOLE
            UarmMid.X = ShoulderPt.X + (1 / 8)
            UarmMid.Y = ShoulderPt.Y - 3 / 4

            ArmscyeTop.X = UarmMid.X + 1 / 4 - udtSetting.FChestWidth
            ArmscyeTop.Y = (ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 1 / 4

            ' gdFShLth keeps the shoulder length from before any dart turning.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            'Locate shoulder dart length and point
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' The shoulder dart sits past the middle of the shoulder by ShoulderDartPos: a
            ' shoulder of 5 with a position of 0.5 puts it 3 from the neck point.
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Call modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            'get new ArmscyeEnd pt, Bottom of arhole from Dart Point(upper Bust Pt) for each dart
            'this point will always circle through FArmDepth to get back to waist line
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' ArmscyeTop stays where it is and ArmscyeBottom takes the turned position; FDarts 5
            ' draws its dart between these two points.
            Call LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            'get new LArmMid point, the underarm point from Dart Point(upper Bust Pt) for each dart
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            Call LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            'get new FArmdepth point, the waist point from Dart Point(upper Bust Pt) for each dart
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            Select Case udtStyle.FDarts
                Case 4    'shoulder dart only top side, bottom pt stays the same
                    ' For a shoulder dart the armhole is not split, so ArmscyeTop is closed onto
                    ' the turned ArmscyeBottom.
                    ArmscyeTop.X = ArmscyeBottom.X
                    ArmscyeTop.Y = ArmscyeBottom.Y

                    'get new uarmmid point, upper side of shoulder start from Dart Point(upper Bust Pt) for each dart
                    LegLength = LINELENGTH(FUDartPoint, UarmMid)
                    Call LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)

                    'get new Shoulder point
                    LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
                    Call LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)

                    'get new Shoulder end point, the shoulder point from Dart Point(upper Bust Pt) for each dart
                    LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
                    ' The turned position of ShoulderRight becomes ShoulderLeft, the second leg of
                    ' the shoulder dart, while ShoulderRight itself stays put.
                    Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

                Case 6, 7  'shoulder dart only one side would not have a dart, but may have a neckline dart
                    ArmscyeTop.X = ArmscyeBottom.X
                    ArmscyeTop.Y = ArmscyeBottom.Y

                    'get new uarmmid point, upper side of shoulder start from Dart Point(upper Bust Pt) for each dart
                    LegLength = LINELENGTH(FUDartPoint, UarmMid)
                    Call LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)

                    'get new Shoulder point
                    LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
                    Call LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)

            End Select

            'draw bust pt
            Call modMarkings.DrawBustPt(BustAdj)

            'draw shoulder line
            Select Case udtStyle.FDarts
                ' Only FDarts 4 to 7 draw a shoulder line here; 4 draws it in two parts around the
                ' dart opening.
                Case 4
                    AddLineBP(NeckPt, ShoulderRight)
                    AddLineBP(ShoulderLeft, ShoulderPt)
                Case 5 'Front pleats
                    If udtStyle.FNeckline = 8 Then
                        ' Draped neckline 8 starts the shoulder line at the draped neck point
                        ' instead of NeckPt.
                        AddLineBP(gdpDrapedFNeckPt, ShoulderPt)
                    Else
                        AddLineBP(NeckPt, ShoulderPt)
                    End If
                Case 6, 7
                    AddLineBP(NeckPt, ShoulderPt)
            End Select

            'draw armhole and underarm sheath
            modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            Select Case udtStyle.FDarts
                Case 4
                    ' Both dart legs are drawn to DartPt, found from the two opening points and
                    ' the dart point.
                    TrueDartEnd(ShoulderRight, ShoulderLeft, NeckPt, FUDartPoint, DartPt)
                    DrawDartLeg(ShoulderRight, DartPt)
                    DrawDartLeg(ShoulderLeft, DartPt)

                Case 5 'Prin pleats, only darts get long when fabric is on the bias
                    TrueDartEnd(ArmscyeTop, ArmscyeBottom, FArmDepth, FUDartPoint, DartPt)
                    DrawDartLeg(ArmscyeTop, DartPt)
                    DrawDartLeg(ArmscyeBottom, DartPt)
            End Select

            'locate pt on side 
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            'Add belt height
            If udtStyle.BeltedFront = True Then gdFSideseamLength += udtSetting.BeltWidth

            'locate cf waist
            dpP0.X = 0
            dpP0.Y = FSideWaist.Y
            AddLineBP(dpP0, FSideWaist)

            'Draw waist darts
            If udtStyle.NumFTorsoDarts > 0 Then
                'if darts at waist, draw waist with darts
                modSheathWaistDarts.PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
                'for those with belted waists, empire waist is to the bottom of a beltwidth
                If udtStyle.BeltedFront = True Then
                    gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist) - dSWLength
                End If
                gdFWaistLength = FWaist
            Else
                'if no darts at waist, empire length has to be adjusted for waist shaping
                gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
                'if no darts at waist, but desired style is darts and belted front, set waistlength at just the sidewaist to cf
                If udtStyle.BeltedFront = True Then
                    gdFWaistLength = FWaist
                Else
                    gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
                End If
            End If
            'for a belted front, the waistline is odd as a seamline drawn as the belt height and set at the new waistline where the darts reach
            'the belt height placed upwards.
            gdFStWaistLen = gdFWaistLength

            'add seams to main body and detached top layer
            If udtSetting.SeamAll > 0 Then
                'call seamall sub
                modMarkings.AddSeams(lyUFront, colUFront, True)
            End If

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, lyUFront)

            If udtStyle.BeltedFront = True Then
                BeltFront()
            End If
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts a cowl front as two halves. The first half uses giFBodySide 0. The second is mirrored
    ''' with giFBodySide 1 by negating the X of each point. The sub then adds neck facings and a
    ''' grainline at 45 degrees.
    ''' </summary>
    Friend Sub PeplumCowlFront()

        Dim MirrorNeckPt As Point2d
        Dim MirrorShoulderPt As Point2d

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            ' giFBodySide is 0 for the first half and is set to 1 before the mirrored half.
            giFBodySide = 0

            modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            '----------------------------------------------------------------------------------------
            'get up dart point
            'get bust pt adjustment
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.BustCupAdjustment(BustAdj)

            'calculate side seam
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cb / 2
            'calculate bust and waist dart points
            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

            modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            'add for Blousing
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            Call modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)

            'DRAW front neckline
            modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            UarmMid.X = ShoulderPt.X + 1 / 8
            UarmMid.Y = ShoulderPt.Y - 3 / 4

            'for darts and other uses
            ArmscyeTop.X = UarmMid.X + 1 / 4 - udtSetting.FChestWidth
            ArmscyeTop.Y = (ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 1 / 4

            ' gdFShLth is read below as the facing length, so it is taken from the unmirrored neck
            ' and shoulder points.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'This sub shifts the zone pts to a dart line
            modDrawBodiceDarts.CalcCowlUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth,
                                            SideDartAngle, ArmscyeTop, ArmscyeBottom)

            'draw bust pt
            Call modMarkings.DrawBustPt(BustAdj)

            'DRAW shoulder line            
            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            'DRAW underarm sheath
            modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeBottom)

            'draw armhole and underarm
            modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)

            'locate pt on sidewaist to base the empire waist length 
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            'Add belt height
            If udtStyle.BeltedFront = True Then gdFSideseamLength = gdFSideseamLength + udtSetting.BeltWidth + 1 / 4

            'Shaped seam from Cf waist
            modEmpireWaistlines.EmpireFrontWaistline()

            dpP0.X = FArmDepth.X + 6
            dpP0.Y = ArmscyeTop.Y
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, lyUFront)

            'do mirror image. time is money and space
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            giFBodySide = 1

            modMarkings.DrawBustPt(BustAdj)

            Select Case udtStyle.FNeckline
                Case 20 '//Rectangle
                    MirrorNeckPt.X = -NeckPt.X
                    MirrorNeckPt.Y = NeckPt.Y
                Case Else ' Any other neckpts can be plotted
                    MirrorNeckPt.X = -NeckPt.X
                    MirrorNeckPt.Y = NeckPt.Y - 3
            End Select

            MirrorShoulderPt.X = -ShoulderPt.X
            MirrorShoulderPt.Y = ShoulderPt.Y

            'override x pts to the left side
            ArmscyeBottom.X = -ArmscyeBottom.X
            FArmDepth.X = -FArmDepth.X
            FSideWaist.X = -FSideWaist.X
            WaistRightDart.X = -WaistRightDart.X
            WaistLeftDart.X = -WaistLeftDart.X
            WaistDartPt.X = -WaistDartPt.X
            WaistDartCenter.X = -WaistDartCenter.X
            FUDartPoint.X = -(FUDartPoint.X)
            UarmMid.X = -(UarmMid.X)
            LArmMid.X = -(LArmMid.X)

            Call modDrawShoulderlines.DrawFrontShoulderLine(MirrorNeckPt, MirrorShoulderPt, ShoulderRight, ShoulderLeft)

            Call modFunctionCalls.AddArcBP(MirrorShoulderPt, UarmMid, ArmscyeBottom)

            Call modFunctionCalls.AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)

            modMarkings.FilledRectangleMarking(ArmscyeBottom)

            AddLineBP(FArmDepth, FSideWaist)

            'Shaped seam from Cf waist
            modEmpireWaistlines.EmpireFrontWaistline()

            modMarkings.DrawMarkings(NeckPt, MirrorNeckPt)

            LegLength = gdFShLth
            'Find corner pt and make a neck facing
            'topcollar length
            dpP1.X = NeckPt.X - LegLength
            dpP1.Y = NeckPt.Y
            ' The facing corner P0 is set off the neck point at the shoulder's angle, a distance
            ' gdFShLth away.
            dAngle = CalcAngle(NeckPt, dpP1, ShoulderPt)
            LinePt(NeckPt, dpP1, LegLength, -dAngle, P0)
            'facing top
            AddLineBP(P0, NeckPt)

            'create arc for end of facing and neckline
            dpP0.X = -0.25
            dpP0.Y = NeckPt.Y + udtSetting.FacingWidth * 2
            dpP1.X = 0
            dpP1.Y = NeckPt.Y + udtSetting.FacingWidth * 2
            AddArcBP(P0, dpP0, dpP1)

            'select neckpt as far off as necessary but on the appropriate angle
            dpP1.X = MirrorNeckPt.X + LegLength
            dpP1.Y = MirrorNeckPt.Y
            dAngle = CalcAngle(MirrorNeckPt, dpP1, MirrorShoulderPt)

            'short point from actual neckline point off to the right
            'this is the point to index the lines from
            LinePt(MirrorNeckPt, dpP1, LegLength, -dAngle, P0)   'in the mirror of the last movement facing pt = lowest point
            'Line from Start of collar to neckline
            AddLineBP(P0, MirrorNeckPt)

            'create arc for end of facing and other end of neckfacing
            dpP0.X = 0.25
            dpP0.Y = MirrorNeckPt.Y + udtSetting.FacingWidth * 2
            dpP1.X = 0
            dpP1.Y = MirrorNeckPt.Y + udtSetting.FacingWidth * 2

            AddArcBP(P0, dpP0, dpP1)
            'draw gradeline at lowest level per style
            'draw hipline
            dpP0.X = -(FChest - 2)
            dpP0.Y = FSideWaist.Y + 1
            dpP1.X = FChest + 2
            dpP1.Y = FSideWaist.Y + 1
            ' -DEG2RAD(-45) is +45 degrees, about 0.785 radians, so dpP1 is set at 45 degrees from
            ' dpP0 with a length of -(FChest * 2).
            Call LinePt(dpP0, dpP1, -(FChest * 2), -DEG2RAD(-45), dpP1)
            ' Both grainline ends shift 1 right before the grainline is drawn.
            dpP0.X = dpP0.X + 1
            dpP1.X = dpP1.X + 1
            Call DrawGrainline(dpP0, dpP1)

            'This is the only style with seams that need to be present to work with a standard style template
            'So some seam lines have to be created just to make this style work.
            If udtSetting.SeamAll > 0 Then
                'call seamall sub
                modMarkings.AddSeams(lyUFront, colUFront, True)
            End If

            If udtStyle.BeltedFront = True Then
                BeltFront()
            End If

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the upper back on layer 104 with centre back at x = -gdBodyWidth and back
    ''' measurements laid off from it, then the back belt and back peplum. It reads
    ''' gdFSideseamLength from the front draft and records gdBackXOffset for BeltBack.
    ''' </summary>
    Friend Sub PeplumBack()

        Dim bCreateSeamLine As Boolean = True
        Dim BackNeckPt As Point2d

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
        '    '----------------------------------------------------------------------------------------
        '    'get all back info, u dart pt, empire point
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)

        '    'get Chest, Waist, Hip measurements
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        HemAllowance = udtSetting.SeamAll
        ' Depth here is two thirds of Cf, for example 10 for a Cf of 15.
        Depth = (udtMeas.Cf / 3) * 2
        ' Back X values are gdBodyWidth less the measurement, so a gdBodyWidth of 20 and a BChest
        ' of 9 put the armdepth at x = -11.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        'Locate Side Waist By subtracting Back Waist Dart
        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)

        'for belted or long lines, dart lines are zero length after waist.
        'at waist the pts are the same(the depth of the actual dart.
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0

        If (udtStyle.BeltedBack Or udtStyle.ULength = 2 Or udtStyle.ULength = 3) Then
            Call modCalculations.Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
            Call modCalculations.Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
        End If

        Dim dSWLength As Double = LINELENGTH(WaistRightDart, WaistLeftDart)

        ' Here the space between the dart legs is added to the back waist, as in the front: a
        ' gdBodyWidth of 20, a BWaist of 7 and legs 1 apart give x = -12.
        BSideWaist.X = -(gdBodyWidth - (BWaist + dSWLength))
        BSideWaist.Y = 0
        'Locate Side yoke pt to side Waist pt
        modCalculations.Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
        ' Whatever height Locate gives, the side waist is then set to the finished back length.
        BSideWaist.Y = BackFinLength
        'set waist dart lines to correct length

        WaistRightDart.Y = BSideWaist.Y
        WaistLeftDart.Y = BSideWaist.Y

        'DRAW back neckline
        Call modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        BackNeckPt.X = gdpBNeckPt.X
        BackNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        'Locate armdepth based on selected pt
        'for band 1 and raw edge, use entire band
        'for band 2, subtract the portion of band behind other band
        'do not subtract for other designs
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        'only if belted and not band2, offset the bottom of the armhole
        'only substract the beltwidth

        Select Case udtStyle.BeltedBack
            ' The back armdepth is laid off from the side waist by the front side seam length, so
            ' the back side seam matches the front.
            Case False
                'dont adjust abrmdepth for beltwidth, but complete width matches complete shoulder length
                modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
            Case True
                'shoulder lngth to armdepth is adjusted by belt width if not special band treatment 
                If udtStyle.PanelStyle = 1 Then
                    modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
                Else
                    ' The front drafts add BeltWidth to gdFSideseamLength when belted, and it is
                    ' taken off again here unless PanelStyle is 1. With 10.5 and a 1.5 belt the
                    ' back seam is 9.
                    modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength - udtSetting.BeltWidth, BArmDepth)
                End If
        End Select

        'DRAW shoulder line
        modDrawShoulderlines.DrawBackShoulderLine(BackNeckPt, ShoulderPt)

        UarmMid.X = ShoulderPt.X - 1 / 8
        UarmMid.Y = ShoulderPt.Y - 3 / 4

        ArmscyeTop.X = UarmMid.X - 1 / 4 + udtSetting.BChestWidth
        ArmscyeTop.Y = (ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        'drawback armhole
        modArmholeCalculations.DrawBackArmhole(BackNeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)

        'draw line at 
        If udtStyle.WaistFit = 3 Then
            ' WaistFit 3 puts the side waist straight below the armdepth.
            BSideWaist.X = BArmDepth.X
        End If
        'locate pt on side          
        AddLineBP(BArmDepth, BSideWaist)

        'locate cf waist
        dpP0.X = -(gdBodyWidth)
        dpP0.Y = BSideWaist.Y
        AddLineBP(dpP0, BSideWaist)

        'Draw waist darts
        If udtStyle.NumBTorsoDarts > 0 Then
            'if darts at waist, draw waist with darts
            modSheathWaistDarts.PeplumBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
            'for those with belted waists, empire waist is to the bottom of a beltwidth
            If udtStyle.BeltedBack = True Then
                ' Each back dart takes its leg spacing off the empire waist, so 10 less 1 for each
                ' of 2 darts gives 8.
                gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist) - dSWLength * udtStyle.NumBTorsoDarts
            End If
            gdBWaistLength = BWaist
        Else
            gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist)
            'if no darts at waist, but desired style is darts and belted front, set waistlength at just the sidewaist to cf
            If udtStyle.BeltedBack = True Then
                gdBWaistLength = BWaist
            Else
                gdBWaistLength = LINELENGTH(dpP0, BSideWaist)
            End If
        End If

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, lyUBack)

        If udtSetting.SeamAll > 0 Then
            '    'call seamall sub
            modMarkings.AddSeams(lyUBack, colUBack, True)
        End If

        'Move Back so that running lengths are seen distinctly separate 
        GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(lyUBack, dpP0)

        'Create a Recording of the Back Offset Amount
        'This helps during future operations such as place front or backs next to each other
        gdBackXOffset = dpP0.X

        If udtStyle.BeltedBack = True Then
            BeltBack()
        End If

        ' Gathered has no case because GatheredPeplum, called from PeplumFront, draws both layers;
        ' Flounce draws front and back in one piece.
        Select Case udtStyleText.PeplumStyle
            Case "Straight", "Shirred"
                Call modPeplumStyles.StraightPeplumBack(BSideWaist, BHip)
            Case "Scarf Hem"
                Call modPeplumStyles.ScarfPeplumBack(BSideWaist)
            Case "Flounce"
                Call modPeplumStyles.CircularPeplum()
            Case "Split" 'Sloppy Joes and other styles that just have split in the back
                Call modPeplumStyles.StraightPeplumBack(BSideWaist, BHip)
            Case "Petal"
                Call modPeplumStyles.StraightPeplumBack(BSideWaist, BHip)
        End Select

    End Sub
    ''' <summary>
    ''' Draws the straight, shirred or split peplum front on layer 131, with CF at x = 0 and the
    ''' waist at RaiseWaist. The parameters shadow the module fields FSideWaist and FHip, so every
    ''' use below refers to the passed values.
    ''' </summary>
    Friend Sub StraightPeplumFront(FSideWaist As Point2d, FHip As Double)
        Dim FsStraight As Integer
        Dim dRaise As Double
        'creates two points just below waist at 1/2 waist dist from cf
        'if no front waist dart, use cf waist

        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)

        Call modNecklineCalculations.GetExtensions(FExtension, BExtension)

        Select Case udtStyleText.PeplumStyle
            Case "Shirred"
                ' Shirred doubles the length, so a FinLength of 6 gives a hem at -12.
                FrontFinLength = -(udtSetting.FinLength * 2)
            Case Else
                FrontFinLength = -(udtSetting.FinLength)
        End Select

        'calculate hemline based on straightness of a flounce

        HemAllowance = udtSetting.SeamAll

        dRaise = udtSetting.RaiseWaist 'Given leg

        ' A belted front lowers the passed side waist by the belt width.
        If udtStyle.BeltedFront = True Then FSideWaist.Y = FSideWaist.Y - udtSetting.BeltWidth

        'lay out extension of peplum at cc lengthwise value
        PeplumFrontExtension(FrontFinLength, FExtension, HemAllowance)

        ' The Split shortening comes after PeplumFrontExtension, so the split line there still
        ' reaches the full length. With a FinLength of 10 that line ends at y = -10 and the side
        ' hem sits at -8.
        If udtStyleText.PeplumStyle = "Split" Then FrontFinLength = FrontFinLength + 2
        'set FSideWaist to cf waist length
        FSideWaist.X = -(gdFWaistLength) '4 1 basic lengths of the descreased local circumferences
        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth
        FSideHip1.X = FSideHip.X
        ' FSideHip1 is the middle point of the side arc, a quarter above the hem line.
        FSideHip1.Y = FrontFinLength + 1 / 4
        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength

        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)

        'side extension for peplum hem is that of Extension
        CfWaistPt.X = 0
        CfWaistPt.Y = dRaise

        AddLineBP(CfWaistPt, FSideWaist)

        'The control of the waist to hip style is a combination of inexact corners and sweeps.
        If udtSetting.FinLength <= udtSetting.HipDepth - 1 Then
            ' A waist wider than the hem, or one within 0.1 of it, gives a straight line to the
            ' hip point; otherwise the side curves through FSideHip1.
            If FSideWaist.X < FSideHem.X Then
                AddLineBP(FSideWaist, FSideHip)
            Else
                If Math.Abs(FSideHem.X - FSideWaist.X) < 1 / 10 Then
                    AddLineBP(FSideWaist, FSideHip)
                Else
                    'create a shaped high hip
                    AddArcBP(FSideWaist, FSideHip1, FSideHem)
                End If
            End If
        ElseIf udtSetting.FinLength = udtSetting.HipDepth Then
            AddArcBP(FSideWaist, FSideHip1, FSideHem)
        Else
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 1 / 4
            AddArcBP(FSideWaist, dpP0, FSideHip)
            AddLineBP(FSideHip, FSideHem)
        End If

        'settle the points below the hip, down to the hem
        If udtStyleText.PeplumStyle = "Split" Then
            dpP0.X = -2
            dpP0.Y = FrontFinLength - 2
            AddLineBP(dpP0, FSideHem)
        Else
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            AddLineBP(dpP0, FSideHem)
        End If

        'add seams to main body and detached top layer
        If udtSetting.SeamAll > 0 Then
            'call seamall sub
            modMarkings.AddSeams(lyYFront, colYFront, True)
        End If

        dpP0.X = -4
        dpP0.Y = -2
        gsPieceName = "Peplum Front"
        Call modText.DrawText(dpP0, lyYFront)

        'Return printing location
        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund" 'Cummerbund
                dpP0.X = 0
                dpP0.Y = -8
            Case Else
                dpP0.X = 0
                dpP0.Y = -4
        End Select
        SeparatePieces(lyYFront, dpP0)

    End Sub
    ''' <summary>
    ''' Back counterpart of StraightPeplumFront on layer 132, laid off from centre back at x =
    ''' -gdBodyWidth. It does not call GetExtensions, so BExtension is whatever the last call left.
    ''' </summary>
    Friend Sub StraightPeplumBack(BSideWaist As Point2d, BHip As Double)
        Dim BsStraight As Double
        'creates two points just below waist at 1/2 waist dist from cf
        'if no front waist dart, use cf waist

        gActiveCAD.SetLayer(-1, lyYBack)
        gActiveCAD.SetColor(-1, colYBack)

        Select Case udtStyleText.PeplumStyle
            Case "Shirred"
                ' Shirred doubles the length, so a FinLength of 6.5 gives a hem at -13.
                BsStraight = -(udtSetting.FinLength * 2)
            Case Else
                BsStraight = -(udtSetting.FinLength)
        End Select

        'calculate hemline based on straightness of a flounce

        HemAllowance = udtSetting.SeamAll

        ' Unlike the front, Split shortens the length before the CB extension, so the CB line also
        ' stops 2 short.
        If udtStyleText.PeplumStyle = "Split" Then BsStraight = BsStraight + 2

        If udtStyle.BeltedBack = True Then BSideWaist.Y = BSideWaist.Y - udtSetting.BeltWidth

        'Locate extensions
        PeplumBackExtension(BsStraight, BExtension, HemAllowance)


        'set BSideWaist yoke line to length for locating the point on the armhole
        BSideWaist.X = -(gdBodyWidth - gdBWaistLength)
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth

        'Seperate From SS Yoke to make darts follow in Shirred

        BSideHip1.X = BSideHip.X
        BSideHip1.Y = BsStraight + 1 / 4

        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = BsStraight

        'basic peplum back
        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideWaist.Y
        AddLineBP(dpP0, BSideWaist)

        'The control of the waist to hip style is a combination of inexact corners and sweeps.
        If udtSetting.FinLength <= udtSetting.HipDepth - 1 Then
            ' A waist wider than the hip gives a straight line to the hip point; otherwise the
            ' side curves through BSideHip1 to the hem.
            If BSideWaist.X > BSideHip1.X Then
                AddLineBP(BSideWaist, BSideHip)
            Else
                AddArcBP(BSideWaist, BSideHip1, BSideHem)
            End If
        ElseIf udtSetting.FinLength = udtSetting.HipDepth Then
            AddArcBP(BSideWaist, BSideHip1, BSideHem)
        Else
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y + 1 / 4
            AddArcBP(BSideWaist, dpP0, BSideHip)
            AddLineBP(BSideHip, BSideHem)
        End If

        dpP0.X = -gdBodyWidth
        dpP0.Y = BsStraight
        AddLineBP(dpP0, BSideHem)

        'add seams to main body and detached top layer
        If udtSetting.SeamAll > 0 Then
            '    'call seamall sub
            modMarkings.AddSeams(lyYBack, colYBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -2
        gsPieceName = "Peplum Back"
        Call modText.DrawText(dpP0, lyYBack)

        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund" 'Cummerbund
                ' Placement uses FHip, the module value left by an earlier draft.
                dpP0.X = -FHip
                dpP0.Y = -8
            Case Else
                dpP0.X = -FHip
                dpP0.Y = -4
        End Select

        SeparatePieces(lyYBack, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the scarf-hem peplum front. The side runs from the waist out to a drape point SsHem,
    ''' marked with a filled rectangle, then straight down to the hem.
    ''' </summary>
    Friend Sub ScarfPeplumFront(FSideWaist As Point2d)
        'create a short peplum front which is gathered to 

        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)

        Dim dRaise As Double

        Call modNecklineCalculations.GetExtensions(FExtension, BExtension)

        ' FNeckline 13 drops the CF extension.
        If udtStyle.FNeckline = 13 Then FExtension = 0

        FrontFinLength = -(udtSetting.FinLength)

        'calculate hemline based on straightness of a flounce

        HemAllowance = udtSetting.SeamAll

        dRaise = udtSetting.RaiseWaist

        If udtStyle.BeltedFront = True Then FSideWaist.Y = FSideWaist.Y - udtSetting.BeltWidth

        'lay out extension of peplum at cc lengthwise value
        PeplumFrontExtension(FrontFinLength, FExtension, HemAllowance)

        'set Sswaist to cf waist length
        FSideWaist.X = -(gdFWaistLength)

        'create waist to side hem dimensions
        Dim SsHem As Point2d
        ' SsHem starts half the hip circumference out and two thirds of the way down. A HipCir of
        ' 36 and a FinLength of 9 give (-18, -6.03), and Locate then works from the side waist
        ' with FinLength.
        SsHem.X = -(udtMeas.HipCir / 2)
        SsHem.Y = FrontFinLength * 0.67
        modCalculations.Locate(FSideWaist, SsHem, udtSetting.FinLength, SsHem)

        'create waist to side hem dimensions for the scarf draping
        FSideHem.X = SsHem.X
        FSideHem.Y = FrontFinLength

        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)

        CfWaistPt.X = 0
        CfWaistPt.Y = dRaise

        AddLineBP(CfWaistPt, FSideWaist)
        'route to create long straight layer
        AddLineBP(FSideWaist, SsHem)
        AddLineBP(SsHem, FSideHem)

        Call FilledRectangleMarking(SsHem)

        dpP0.X = 0
        dpP0.Y = FrontFinLength
        AddLineBP(dpP0, FSideHem)

        'add seams to main body and detached top layer
        If udtSetting.SeamAll > 0 Then
            'call seamall sub
            modMarkings.AddSeams(lyYFront, colYFront, True)
        End If

        dpP0.X = -4
        dpP0.Y = -2
        gsPieceName = "Peplum Front"
        Call modText.DrawText(dpP0, lyYFront)


        ' The scarf front moves 5/4 of FHip to the right, 11.25 for an FHip of 9; the back moves
        ' 3/2 of FHip to the left.
        dpP0.X = FHip * 5 / 4   'distances apart from one another
        dpP0.Y = -4
        SeparatePieces(lyYFront, dpP0)

    End Sub
    Friend Sub ScarfPeplumBack(BSideWaist As Point2d)
        'create a short peplum front which is gathered to 

        gActiveCAD.SetLayer(-1, lyYBack)
        gActiveCAD.SetColor(-1, colYBack)

        Dim ScBnlth As Double

        ' ScBnlth keeps a fractional FinLength as the hem level.
        ScBnlth = -(udtSetting.FinLength)

        'calculate hemline based on straightness of a flounce

        HemAllowance = udtSetting.SeamAll

        If udtStyle.BeltedBack = True Then BSideWaist.Y = BSideWaist.Y - udtSetting.BeltWidth

        'lay out extension of peplum at cc lengthwise value
        PeplumBackExtension(ScBnlth, BExtension, HemAllowance)

        'set Sswaist to cf waist length
        BSideWaist.X = -(gdBodyWidth - gdBWaistLength)

        'create waist to side hem dimensions
        Dim SsHem As Point2d
        ' SsHem starts half the hip circumference from centre back, so a gdBodyWidth of 20 and a
        ' HipCir of 36 give x = -2.
        SsHem.X = -(gdBodyWidth - ((udtMeas.HipCir) / 2))
        SsHem.Y = ScBnlth * 0.67
        modCalculations.Locate(BSideWaist, SsHem, udtSetting.FinLength, SsHem)

        'create waist to side hem dimensions for the scarf draping
        BSideHem.X = SsHem.X
        BSideHem.Y = ScBnlth

        'create first peplum underlayer back
        '     'the waist link
        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideWaist.Y
        AddLineBP(dpP0, BSideWaist)
        'route to create long straight layer
        AddLineBP(BSideWaist, SsHem)
        Call FilledRectangleMarking(SsHem)
        AddLineBP(SsHem, BSideHem)

        dpP0.X = -gdBodyWidth
        dpP0.Y = ScBnlth
        AddLineBP(dpP0, BSideHem)

        'add seams to main body and detached top layer
        If udtSetting.SeamAll > 0 Then
            'call seamall sub
            modMarkings.AddSeams(lyYBack, colYBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -2
        gsPieceName = "Peplum Back"
        Call modText.DrawText(dpP0, lyYBack)

        'Return printing location
        dpP0.X = -(FHip * 3 / 2)   'distances apart from one another
        dpP0.Y = -4
        SeparatePieces(lyYBack, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the front and back peplum layers as two rectangles of the same size. Each is dCenterFW
    ''' wide and runs from RaiseWaist down to -FinLength. The back layer is drawn at the same
    ''' coordinates and then moved away.
    ''' </summary>
    Friend Sub GatheredPeplum()
        'Create a full circle for the last peplum layer
        'Use a straight front layer and a straight back layer

        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)

        'declare extension at waist for peplum
        Call modNecklineCalculations.GetExtensions(FExtension, BExtension)

        ' dCenterFW is a quarter of the gathered waist, RuffleGathers times (WaistCir + WaistEase)
        ' over 4. Gathers of 1.5, a waist of 28 and ease of 2 give 1.5 * 30 / 4 = 11.25.
        Dim dCenterFW As Double = ((udtSetting.RuffleGathers) * (udtMeas.WaistCir + udtSetting.WaistEase)) / 4

        'Create straight line from on the Base Line this ends the front yoke  
        'create base of the peplum

        FrontFinLength = -(udtSetting.FinLength)

        HemAllowance = udtSetting.SeamAll

        'Draw cf
        Select Case udtStyle.UClosure
            ' Closures 3, 4 and 12 add an FExtension strip right of CF with a hem line. When
            ' SeamAll is set, they also add a hem allowance SeamAll past the extension edge and
            ' HemAllowance below the hem.
            Case 3, 4, 12 'no opening, center back zipper closure
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                dpP1.X = 0
                dpP1.Y = udtSetting.RaiseWaist
                Call modMarkings.DrawCF(dpP0, dpP1)

                'Extend Hemline
                dpP0.X = FExtension
                dpP0.Y = udtSetting.RaiseWaist
                dpP1.X = FExtension
                dpP1.Y = FrontFinLength
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = udtSetting.RaiseWaist
                dpP1.X = FExtension
                dpP1.Y = udtSetting.RaiseWaist
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = FrontFinLength
                dpP1.X = FExtension
                dpP1.Y = FrontFinLength
                Call DrawHemline(dpP0, dpP1)

                'add hemline extension
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength - HemAllowance
                    dpP1.X = 0
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = FExtension + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If

            Case Else 'zipper or hook closures
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                dpP1.X = 0
                dpP1.Y = udtSetting.RaiseWaist
                AddLineBP(dpP0, dpP1)
        End Select

        'draw central dart line
        'At WaistLine
        dpP0.X = 0
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -dCenterFW
        dpP1.Y = udtSetting.RaiseWaist
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dCenterFW
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -dCenterFW
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

        'At Hemline
        dpP0.X = -dCenterFW
        dpP0.Y = FrontFinLength
        dpP1.X = 0
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

        'add seams to main body and detached top layer
        If udtSetting.SeamAll > 0 Then
            'call seamall sub
            modMarkings.AddSeams(lyYFront, colYFront, False)
        End If

        'Return printing location
        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund" 'Cummerbund
                dpP0.X = 0
                dpP0.Y = -8
            Case Else
                dpP0.X = 0
                dpP0.Y = -4
        End Select

        SeparatePieces(lyYFront, dpP0)

        gActiveCAD.SetLayer(-1, lyYBack)
        gActiveCAD.SetColor(-1, colYBack)

        'Create straight line from on the Base Line this ends the front yoke layer  
        'create base of the peplum

        dpP0.X = -dCenterFW
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -dCenterFW
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

        'draw central dart line
        'At waist level
        dpP0.X = 0
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -dCenterFW
        dpP1.Y = udtSetting.RaiseWaist
        AddLineBP(dpP0, dpP1)
        'Create CF line at hem level
        dpP0.X = 0
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = 0
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)
        'create edge of peplum
        dpP0.X = -dCenterFW
        dpP0.Y = FrontFinLength
        dpP1.X = 0
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

        'add seams to main body and detached top layer
        If udtSetting.SeamAll > 0 Then
            'call seamall sub
            modMarkings.AddSeams(lyYBack, colYBack, False)
        End If

        'Return printing location
        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund" 'Cummerbund
                ' The back moves 1.5 widths left, for example 16.875 for a dCenterFW of 11.25, so
                ' it clears the front layer.
                dpP0.X = -(dCenterFW * 1.5)
                dpP0.Y = -8
            Case Else
                dpP0.X = -(dCenterFW * 1.5)
                dpP0.Y = -4
        End Select

        SeparatePieces(lyYBack, dpP0)

    End Sub
    Friend Sub CircularPeplum()

        ' Draws front and back flounce as one piece. It has a waist half circle and an outer arc
        ' whose ends sit FinLength + RaiseWaist beyond the waist arc ends, joined by the CF and CB
        ' edges.
        Dim RadialOffset As Integer                'radial distance apart the ends of curve are from other dressheight

        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)

        'skip width of back as it is symmetrical
        'This sub handles both the front and the back on a full circle

        'declare extension at waist for peplum
        Call modNecklineCalculations.GetExtensions(FExtension, BExtension)

        ' RadialOffset is an Integer, so a fractional FinLength is rounded when stored here. VB
        ' rounds halves to even, so 6.5 becomes 6 and 7.5 becomes 8.
        RadialOffset = udtSetting.FinLength

        'Create form
        Dim SuperLength, ShapeLth As Double
        'give superlength to be used
        SuperLength = (gdFWaistLength + gdBWaistLength) * 2
        ' ShapeLth is the radius of a circle whose circumference equals SuperLength;
        ' 6.28318530717958 is 2π. Front and back waist lengths of 7 and 9 give a SuperLength of 32
        ' and a radius of about 5.09.
        ShapeLth = SuperLength / 6.28318530717958

        ' These globals are overwritten with equal quarters of the full waist, 8 each for a
        ' SuperLength of 32. Anything that reads gdFWaistLength or gdBWaistLength after a flounce
        ' gets these values, not the drafted ones.
        gdFWaistLength = SuperLength / 4
        gdBWaistLength = SuperLength / 4

        ' The three points lie on a half circle of radius ShapeLth centred at (RadialOffset,
        ' RadialOffset): the left end, the lowest point and the right end. That arc is the waist
        ' seam.
        dpP0.X = RadialOffset - ShapeLth
        dpP0.Y = RadialOffset
        dpP1.X = RadialOffset
        dpP1.Y = RadialOffset - ShapeLth
        dpP2.X = RadialOffset + ShapeLth
        dpP2.Y = RadialOffset
        AddArcBP(dpP0, dpP1, dpP2)

        'Draw cf
        Select Case udtStyle.UClosure
            ' Closures 3, 4, 8 and 12 get a marked CF plus an FExtension strip above the CF line;
            ' every other closure gets a plain edge.
            Case 3, 4, 8, 12 'no opening, center back zipper closure
                dpP0.X = RadialOffset + ShapeLth
                dpP0.Y = RadialOffset
                dpP1.X = RadialOffset + ShapeLth + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = RadialOffset
                Call modMarkings.DrawCF(dpP0, dpP1)

                'Extend Hemline
                dpP0.X = RadialOffset + ShapeLth
                dpP0.Y = RadialOffset + FExtension
                dpP1.X = RadialOffset + ShapeLth + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = RadialOffset + FExtension
                AddLineBP(dpP0, dpP1)

                dpP0.X = RadialOffset + ShapeLth
                dpP0.Y = RadialOffset + FExtension
                dpP1.X = RadialOffset + ShapeLth
                dpP1.Y = RadialOffset
                AddLineBP(dpP0, dpP1)

                dpP0.X = RadialOffset + ShapeLth + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP0.Y = RadialOffset + FExtension
                dpP1.X = RadialOffset + ShapeLth + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = RadialOffset
                AddLineBP(dpP0, dpP1)
            Case Else    'zipper or hook closures
                dpP0.X = RadialOffset + ShapeLth
                dpP0.Y = RadialOffset
                dpP1.X = RadialOffset + ShapeLth + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = RadialOffset
                AddLineBP(dpP0, dpP1)
        End Select

        'Draw cb
        Select Case udtStyle.BClosure
            ' CB is drawn on the left end of the arc, using BExtension for BClosure 3 and 4.
            Case 3, 4 'no opening, center back zipper closure
                dpP0.X = RadialOffset - ShapeLth
                dpP0.Y = RadialOffset
                dpP1.X = RadialOffset - ShapeLth - udtSetting.FinLength - udtSetting.RaiseWaist
                dpP1.Y = RadialOffset
                Call modMarkings.DrawCB(dpP0, dpP1)

                'Extend Hemline
                dpP0.X = RadialOffset - ShapeLth
                dpP0.Y = RadialOffset + BExtension
                dpP1.X = RadialOffset - (ShapeLth + udtSetting.FinLength + udtSetting.RaiseWaist)
                dpP1.Y = RadialOffset + BExtension
                AddLineBP(dpP0, dpP1)

                dpP0.X = RadialOffset - ShapeLth
                dpP0.Y = RadialOffset + BExtension
                dpP1.X = RadialOffset - ShapeLth
                dpP1.Y = RadialOffset
                AddLineBP(dpP0, dpP1)

                dpP0.X = RadialOffset - (ShapeLth + udtSetting.FinLength + udtSetting.RaiseWaist)
                dpP0.Y = RadialOffset + BExtension
                dpP1.X = RadialOffset - (ShapeLth + udtSetting.FinLength + udtSetting.RaiseWaist)
                dpP1.Y = RadialOffset
                AddLineBP(dpP0, dpP1)
            Case Else    'zipper or hook closures
                dpP0.X = RadialOffset - ShapeLth
                dpP0.Y = RadialOffset
                dpP1.X = RadialOffset - ShapeLth - udtSetting.FinLength - udtSetting.RaiseWaist
                dpP1.Y = RadialOffset
                AddLineBP(dpP0, dpP1)
        End Select

        'finish front and open front yoke
        dpP0.X = RadialOffset - (ShapeLth + udtSetting.FinLength + udtSetting.RaiseWaist)
        dpP0.Y = RadialOffset
        dpP1.X = RadialOffset
        dpP1.Y = RadialOffset - (ShapeLth + udtSetting.FinLength + udtSetting.RaiseWaist)
        dpP2.X = RadialOffset + ShapeLth + udtSetting.FinLength + udtSetting.RaiseWaist
        dpP2.Y = RadialOffset
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = RadialOffset + 5
        dpP0.Y = RadialOffset - 5
        gsPieceName = "Peplum Front and Back"
        Call modText.DrawText(dpP0, lyYFront)

        'add seams to main body and detached top layer
        If udtSetting.SeamAll > 0 Then
            'call seamall sub
            modMarkings.AddSeams(lyYFront, colYFront, True)
        End If

        'Return printing location
        dpP0.X = -(FHip * 2) 'distances apart from one another
        dpP0.Y = -(udtSetting.FinLength * 2)

        SeparatePieces(lyYFront, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the petal front. The side runs from waist to hip to hem as in the straight peplum, and
    ''' a curved front edge runs from the waist to the side hem. It reads the module fields
    ''' FSideWaist, FHip and FWaist.
    ''' </summary>
    Friend Sub PetalPeplumFront()
        '3) Arc based Front petal for basic application, circular for intensive applications

        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)

        Call modNecklineCalculations.GetExtensions(FExtension, BExtension)

        ' Closures 10 and 11 have no CF extension.
        If udtStyle.UClosure = 11 Or udtStyle.UClosure = 10 Then FExtension = 0

        'calculate hemline based on straightness of a flounce

        FrontFinLength = -(udtSetting.FinLength)

        HemAllowance = udtSetting.SeamAll

        'calculate an ease of fullness in the petal 
        FWDart = FHip - 3 / 4 - FWaist

        'set waist to zero level
        If udtStyle.BeltedFront = True Then FSideWaist.Y = FSideWaist.Y - udtSetting.BeltWidth

        'set waist pts
        FSideWaist.X = -(gdFWaistLength)
        'hip offsets
        FSideHip.X = -(FHip)
        FSideHip.Y = -udtSetting.HipDepth
        'Waist pt
        FSideHip1.X = FSideHip.X
        FSideHip1.Y = FrontFinLength + 1 / 4
        'Hem pt
        FSideHem.X = -(FHip)
        FSideHem.Y = FrontFinLength

        'Link waist pt to FSideHip
        'send waistpt
        'add waistline link
        dpP0.X = FExtension
        ' The waist starts at the extension edge, so the extension is part of the petal.
        dpP0.Y = udtSetting.RaiseWaist
        AddLineBP(dpP0, FSideWaist)

        'The control of the waist to hip style is a combination of inexact corners and sweeps.
        If udtSetting.FinLength <= udtSetting.HipDepth - 1 Then
            If FSideWaist.X < FSideHem.X Then
                AddLineBP(FSideWaist, FSideHip)
            Else
                If Math.Abs(FSideHem.X - FSideWaist.X) < 1 / 10 Then
                    AddLineBP(FSideWaist, FSideHip)
                Else
                    'create a shaped high hip
                    AddArcBP(FSideWaist, FSideHip1, FSideHem)
                End If
            End If
        ElseIf udtSetting.FinLength = udtSetting.HipDepth Then
            AddArcBP(FSideWaist, FSideHip1, FSideHem)
        Else
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 1 / 4
            AddArcBP(FSideWaist, dpP0, FSideHip)
            AddLineBP(FSideHip, FSideHem)
        End If

        ' The front edge arcs from the waist at the extension edge, through a point a quarter
        ' below the waist, to the side hem. When FinLength is at most HipDepth, that middle point
        ' sits 0.1 in from the edge.
        dpP0.X = FExtension
        dpP0.Y = udtSetting.RaiseWaist
        If udtSetting.FinLength <= udtSetting.HipDepth Then
            dpP1.X = FExtension - 1 / 10 ' .1
            dpP1.Y = -1 / 4
        Else
            dpP1.X = FExtension
            dpP1.Y = -1 / 4
        End If
        AddArcBP(dpP0, dpP1, FSideHem)


        'add seams to main body and detached top layer
        If udtSetting.SeamAll > 0 Then
            'call seamall sub
            modMarkings.AddSeams(lyYFront, colYFront, True)
        End If

        dpP0.X = -4
        dpP0.Y = -2
        gsPieceName = "Peplum Front"
        Call modText.DrawText(dpP0, lyYFront)

        'Return printing location
        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund" 'Cummerbund
                dpP0.X = 0
                dpP0.Y = -8
            Case Else
                dpP0.X = 0
                dpP0.Y = -4
        End Select

        SeparatePieces(lyYFront, dpP0)
    End Sub
    ''' <summary>
    ''' Draws the CF edge of a peplum front according to UClosure, or the split line for Split. The
    ''' parameters shadow the module fields of the same names.
    ''' </summary>
    Friend Sub PeplumFrontExtension(FrontFinLength As Double, FExtension As Double, HemAllowance As Double)
        'based on the minimum length of box pleat bottom width 
        'some lengths may exceed others
        'Or create center of minbpwidth as a bend line if minbpwidth is zero
        Select Case udtStyleText.PeplumStyle
            Case "Split"
                'for a split peplum, create two layers
                dpP0.X = -2
                dpP0.Y = FrontFinLength
                dpP1.X = 0
                dpP1.Y = udtSetting.RaiseWaist
                AddLineBP(dpP0, dpP1)

            Case Else
                'Draw Left Peplum
                Select Case udtStyle.UClosure
                    ' Closures 0 and 6 mark CF inset by SeamAll at both ends and, unless there is
                    ' a CF box pleat, mark it as the mirror line.
                    Case 0, 6 'no opening, raw edge
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength - udtSetting.SeamAll
                        dpP1.X = 0
                        dpP1.Y = udtSetting.RaiseWaist + udtSetting.SeamAll
                        Call modMarkings.DrawCF(dpP0, dpP1)
                        If udtStyle.CFBoxPleat = False Then
                            ' This reads glEHandle0 right after DrawCF, so keep no other drawing
                            ' call between them.
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            SetMirrorLineXData(glEHandle0)
                        End If

                    Case 5, 4  'no opening, lap closure
                        'Draw cf
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength
                        dpP1.X = 0
                        dpP1.Y = udtSetting.RaiseWaist
                        Call modMarkings.DrawCF(dpP0, dpP1)

                        'Extend Hemline
                        dpP0.X = FExtension * 3
                        dpP0.Y = udtSetting.RaiseWaist
                        dpP1.X = FExtension * 3
                        dpP1.Y = FrontFinLength
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = 0
                        dpP0.Y = udtSetting.RaiseWaist
                        dpP1.X = FExtension * 3
                        dpP1.Y = udtSetting.RaiseWaist
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = 0
                        dpP0.Y = FrontFinLength
                        dpP1.X = FExtension * 3
                        dpP1.Y = FrontFinLength
                        Call AddLineBP(dpP0, dpP1)
                    Case 3, 12 'no opening, dart
                        'Draw cf
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength
                        dpP1.X = 0
                        dpP1.Y = udtSetting.RaiseWaist
                        Call modMarkings.DrawCF(dpP0, dpP1)

                        'Extend Hemline
                        dpP0.X = FExtension
                        dpP0.Y = udtSetting.RaiseWaist
                        dpP1.X = FExtension
                        dpP1.Y = FrontFinLength
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = 0
                        dpP0.Y = udtSetting.RaiseWaist
                        dpP1.X = FExtension
                        dpP1.Y = udtSetting.RaiseWaist
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = 0
                        dpP0.Y = FrontFinLength
                        dpP1.X = FExtension
                        dpP1.Y = FrontFinLength
                        Call AddLineBP(dpP0, dpP1)

                    ' Closures 2, 10 and 11 get a plain CF line; a closure not listed draws no CF
                    ' edge here.
                    Case 2, 11, 10 'no opening, center back zipper closure      
                        'Draw cf
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength
                        dpP1.X = 0
                        dpP1.Y = udtSetting.RaiseWaist
                        AddLineBP(dpP0, dpP1)

                End Select

        End Select
    End Sub
    ''' <summary>
    ''' Draws the CB edge of a peplum back according to BClosure; the length passed in is the
    ''' negative hem level.
    ''' </summary>
    Friend Sub PeplumBackExtension(BackFinLength As Double, BExtension As Double, HemAllowance As Double)
        'based on the minimum length of box pleat bottom width 
        'some lengths may exceed others
        'Or create center of minbpwidth as a bend line if minbpwidth is zero
        Select Case udtStyle.BClosure
            Case 1
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -gdBodyWidth
                dpP1.Y = udtSetting.RaiseWaist
                AddLineBP(dpP0, dpP1)

            ' Closures 3, 4 and 6 extend BExtension left of centre back. With SeamAll set, the hem
            ' allowance lines run SeamAll past the extension and HemAllowance below the hem.
            Case 3, 4, 6
                'Draw cf
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -gdBodyWidth
                dpP1.Y = udtSetting.RaiseWaist
                Call modMarkings.DrawCF(dpP0, dpP1)

                'Extend Hemline
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = udtSetting.RaiseWaist
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = BackFinLength
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = udtSetting.RaiseWaist
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = udtSetting.RaiseWaist
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = BackFinLength
                Call modMarkings.DrawHemline(dpP0, dpP1)

                'add hemline extension
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = -(gdBodyWidth + BExtension + udtSetting.SeamAll)
                    dpP0.Y = BackFinLength - HemAllowance
                    dpP1.X = -gdBodyWidth  'there is no change when opening is there
                    dpP1.Y = BackFinLength - HemAllowance
                    Call modMarkings.DrawHemline(dpP0, dpP1)
                    'draw vertical cut line
                    dpP0.X = -(gdBodyWidth + BExtension + udtSetting.SeamAll)
                    dpP0.Y = BackFinLength
                    dpP1.X = -(gdBodyWidth + BExtension + udtSetting.SeamAll)
                    dpP1.Y = BackFinLength - HemAllowance
                    Call modMarkings.DrawHemline(dpP0, dpP1)
                End If

            Case Else
                dpP0.X = -gdBodyWidth
                ' Other closures mark CB inset by SeamAll at both ends, as the mirror line unless
                ' CbBoxPleat is set.
                dpP0.Y = BackFinLength - udtSetting.SeamAll
                dpP1.X = -gdBodyWidth
                dpP1.Y = udtSetting.RaiseWaist + udtSetting.SeamAll
                Call modMarkings.DrawCB(dpP0, dpP1)
                If udtStyle.CbBoxPleat = False Then
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Draws the front belt, or for garment types 3 and 5 the front midriff, on layer 144 from CF
    ''' at x = 0 leftwards. Y = 0 holds the dFbsLgt edge and Y = dFbsHgt the dFbsLgb edge, joined by
    ''' a slanted side. Lengths come from gdEmpireFWaistLength and gdFWaistLength, which must be set
    ''' first.
    ''' </summary>
    Friend Sub BeltFront()

        Dim dFbsLgt As Double              'top length of front belt strip
        Dim dFbsLgb As Double              'botom length of front belt strip       ' approx =hem length of the peplum 
        Dim dFbsHgt As Double              'height of front belt strip
        Dim dQ As Double
        Dim Q, Bp0, Bp1 As Point2d
        Dim Bp2, Bp3 As Point2d
        Dim FsPleats As Integer = 0
        Dim FsAddPleats As Point2d
        Dim dCenteringPleat As Double = 0
        Dim dFStWaistLen, dBStWaistLen As Double
        Dim dPleatWid As Double = 0
        Dim dFsAddedPleatWidth As Double = 0

        ' this sub will 
        '1)    layout a full rectangle for the belt and seperate if necessary into the front belt and back belt
        ' 2)    For a pleated and gathered version there will be no darts
        'Add a top extension in case the waist is shaped which will require a matching shape in the belt 
        gActiveCAD.SetLayer(-1, lyFBelt)
        gActiveCAD.SetColor(-1, colFBelt)

        Call modNecklineCalculations.GetExtensions(FExtension, BExtension)
        'give superlength to be used
        Select Case giGarmentType
            Case gtDress, gtJumpsuit
                ' Midriffs for garment types 3 and 5 are RaiseWaist high, while belts are
                ' BeltWidth high.
                dFbsHgt = udtSetting.RaiseWaist
            Case Else
                dFbsHgt = udtSetting.BeltWidth
        End Select
        dFbsLgb = gdEmpireFWaistLength

        'Adjust for the type of belt
        Select Case giGarmentType
            Case gtDress, gtJumpsuit
                ' With WaistFit 3 the midriff top equals the empire length, so both edges match
                ' and the side is straight.
                If udtStyle.WaistFit = 3 Then
                    dFbsLgt = dFbsLgb
                Else
                    dFbsLgt = gdFWaistLength
                End If
            Case Else
                'use a shaped Front Waistline Length
                'set waist pts
                dFbsLgt = gdFWaistLength
        End Select

        Select Case udtStyleText.MidriffStyle 'approximates the same length as the original finlength line
            Case "Gathered"
                ' Gathered makes both edges the gathered length, so the strip is a rectangle: 8 at
                ' gathers of 1.5 gives 12.
                dFbsLgt = dFbsLgt * udtSetting.RuffleGathers
                dFbsLgb = dFbsLgt
            Case "Pleated"
                ' Pleated always uses 4 pleats, each adding a pleat width to both edges, with the
                ' bottom based on gdFWaistLength. A length of 8 and a PleatWidth of 0.5 give 10.
                FsPleats = 4
                dPleatWid = udtSetting.PleatWidth
                dFbsLgt = dFbsLgt + (FsPleats * udtSetting.PleatWidth)
                'if pleated, use front pleat amount and deduct the pleat widths and add the ease styled into the lower length
                dFbsLgb = gdFWaistLength + (FsPleats * udtSetting.PleatWidth)
            Case "Cummerbund"
                ' The cummerbund has one pleat per whole unit of height, and the height grows by a
                ' pleat width per pleat. CInt rounds halves to even, so a height of 3 and a
                ' PleatWidth of 0.5 give 3 pleats and a height of 4.5, while a height of 2.5 gives
                ' 2 pleats.
                FsPleats = CInt(dFbsHgt)
                dPleatWid = udtSetting.PleatWidth
                dFbsHgt = dFbsHgt + (udtSetting.PleatWidth * FsPleats)
            Case Else
        End Select

        'Draw the foundation for the belt.This line becomes the centerfront.
        'draw one line to indicate the cf
        'option 1 is to draw two skirt across belt lengths to mirror the small cut on core line. 

        dpP0.X = 0
        dpP0.Y = 0
        Q.X = 0
        Q.Y = dFbsHgt

        Select Case udtStyle.UClosure
            ' Closures 3, 4, 8, 12 and 13 mark CF with an FExtension strip, and lap closure 5 uses
            ' three times that width.
            Case 3, 4, 8, 12, 13  'no opening, center back zipper closure

                Call modMarkings.DrawCF(dpP0, Q)

                'Extend Hemline
                dpP0.X = FExtension
                dpP0.Y = Q.Y
                dpP1.X = FExtension
                dpP1.Y = 0
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = Q.Y
                dpP1.X = FExtension
                dpP1.Y = Q.Y
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = FExtension
                dpP1.Y = 0
                Call AddLineBP(dpP0, dpP1)

            Case 5 'Lap closure, no opening
                Call modMarkings.DrawCF(dpP0, Q)

                'Extend Hemline
                dpP0.X = FExtension * 3
                dpP0.Y = Q.Y
                dpP1.X = FExtension * 3
                dpP1.Y = 0
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = Q.Y
                dpP1.X = FExtension * 3
                dpP1.Y = Q.Y
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = FExtension * 3
                dpP1.Y = 0
                Call AddLineBP(dpP0, dpP1)

            Case 2 'zipper or hook closures
                ' dpP0 is actually the location of the Q ptivot point, to turn the belt from standing to on its side.
                AddLineBP(dpP0, Q)
            Case Else
                ' Type 5 uses a plain CF line; other garments mark CF inset by SeamAll at both
                ' ends, as the mirror line unless CFBoxPleat is set.
                If giGarmentType = gtJumpsuit Then
                    AddLineBP(dpP0, Q)
                Else
                    dpP0.X = 0
                    dpP0.Y = -udtSetting.SeamAll
                    dpP1.X = 0
                    dpP1.Y = dFbsHgt + udtSetting.SeamAll
                    Call modMarkings.DrawCF(dpP0, dpP1)  'need to find the last line drawn (last parameter)
                    If udtStyle.CFBoxPleat = False Then
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                    End If
                End If
        End Select

        'draw bottom Of belt strip
        dpP1.X = -dFbsLgb
        dpP1.Y = dFbsHgt
        AddLineBP(Q, dpP1)

        'draw Top Of belt strip
        'locate at the highest and longest spot
        'if empire has been used for th waist to hip range, 
        ' the locate lengths will come out to be the apropriate ones

        dpP0.X = -dFbsLgb
        dpP0.Y = dFbsHgt
        dpP1.X = -dFbsLgt
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Complete belt strip
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -dFbsLgt
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'draw pleats
        If udtStyleText.MidriffStyle = "Cummerbund" Then
            Bp0 = Nothing
            Bp1 = Nothing
            Bp2.X = -dFbsLgb
            Bp2.Y = dFbsHgt
            Bp3.X = -dFbsLgt
            Bp3.Y = 0
            ' Pleat fold lines are spaced evenly at height / (pleats + 1), so a height of 4.5 with
            ' 3 pleats puts them at 1.125, 2.25 and 3.375.
            FsAddPleats.Y = (dFbsHgt / (FsPleats + 1))
            FsAddPleats.X = 0
            dQ = 0
            For i As Integer = 1 To FsPleats
                Bp0.X = FExtension
                Bp0.Y = FsAddPleats.Y + dQ
                Bp1.X = -(dFbsLgb)
                Bp1.Y = FsAddPleats.Y + dQ
                ' Each fold line runs from the extension edge and is cut where it meets the
                ' slanted side Bp2-Bp3.
                FindInt(Bp0, Bp1, Bp2, Bp3, Int1)

                'draw pleat fold line
                Call DrawPleatCenter(Bp0, Int1)

                Bp0.X = FExtension
                ' The two pleat legs sit half a pleat width either side of the fold line.
                Bp0.Y = FsAddPleats.Y - dPleatWid / 2 + dQ
                Bp1.X = -(dFbsLgb)
                Bp1.Y = FsAddPleats.Y - dPleatWid / 2 + dQ
                FindInt(Bp0, Bp1, Bp2, Bp3, Int1)

                'draw pleat fold line
                DrawDartLeg(Bp0, Int1)

                Bp0.X = FExtension
                Bp0.Y = FsAddPleats.Y + dPleatWid / 2 + dQ
                Bp1.X = -(dFbsLgb)
                Bp1.Y = FsAddPleats.Y + dPleatWid / 2 + dQ
                FindInt(Bp0, Bp1, Bp2, Bp3, Int1)
                'draw pleat fold line
                Call DrawDartLeg(Bp0, Int1)

                dQ = dQ + (dFbsHgt / (FsPleats + 1))

            Next i
        ElseIf udtStyleText.MidriffStyle = "Pleated" Then

            ' The first fold sits 1.5 pleat widths in from CF, and the rest follow at dFbsLgb /
            ' (pleats + 1). A PleatWidth of 0.5 and a dFbsLgb of 10 give -0.75, -2.75, -4.75 and
            ' -6.75.
            FsAddPleats.X = -CSng(1.5 * dPleatWid)
            FsAddPleats.Y = dFbsHgt
            dQ = 0
            For i As Integer = 1 To FsPleats
                'draw pleat fold line 1
                dpP0.X = FsAddPleats.X - dQ
                dpP0.Y = dFbsHgt
                dpP1.X = FsAddPleats.X - dQ
                dpP1.Y = 0
                Call DrawPleatCenter(dpP0, dpP1)

                'The fold Line at This point will be in the center Of BP1 at dFbsB4
                'cw pleat
                'draw pleat fold line 1
                dpP0.X = FsAddPleats.X - dPleatWid / 2 - dQ
                dpP0.Y = dFbsHgt
                dpP1.X = FsAddPleats.X - dPleatWid / 2 - dQ
                dpP1.Y = 0
                Call DrawDartLeg(dpP0, dpP1)

                'fold back line
                'draw pleat fold line 2               
                dpP0.X = FsAddPleats.X + dPleatWid / 2 - dQ
                dpP0.Y = dFbsHgt
                dpP1.X = FsAddPleats.X + dPleatWid / 2 - dQ
                dpP1.Y = 0
                Call DrawDartLeg(dpP0, dpP1)

                dQ = dQ + (dFbsLgb / (FsPleats + 1))

            Next i

        End If


        'note sides are skipped
        'Labelling
        'Return printing location
        Select Case giGarmentType
            Case gtDress, gtJumpsuit
                gsPieceName = "Midriff Front"
            Case Else
                gsPieceName = "Belt Front"
        End Select

        dpP0.X = -(dFbsLgb / 2)
        dpP0.Y = dFbsHgt / 2
        Call modText.DrawText(dpP0, lyFBelt)

        'add seams to main body and detached top layer
        If udtSetting.SeamAll > 0 Then
            'call seamall sub
            modMarkings.AddSeams(lyFBelt, colFBelt, True)
        End If

        'Return printing location
        Select Case udtStyleText.MidriffStyle
            Case "Straight", "Gathered", "Pleated"
                ' The belt moves down by its own height, 4.5 for a cummerbund of that height.
                dpP0.Y = -dFbsHgt   'distances apart from one another
            Case "Cummerbund" 'Cummerbund
                dpP0.Y = -dFbsHgt   'distances apart from one another
        End Select
        dpP0.X = 0
        SeparatePieces(lyFBelt, dpP0)

    End Sub
    ''' <summary>
    ''' Back counterpart of BeltFront on layer 145, laid off from centre back at x = -gdBodyWidth.
    ''' It reads gdEmpireBWaistLength, gdBWaistLength and gdBackXOffset left by PeplumBack.
    ''' </summary>
    Friend Sub BeltBack()
        Dim dBbsHgt As Double
        Dim dBbsLgt, dBbsLgb As Double
        Dim Bp1, Bp0, Bp2, Bp3, Bp4 As Point2d
        Dim B1x, B1y, X3, X4 As Double
        Dim BsPleats As Integer = 0
        Dim BdPleatWid As Double = 0
        Dim dQ As Double
        Dim BsAddPleats As Point2d
        Dim dBStWaistLen, dFStWaistLen As Double

        'this is a full band and must be separated
        gActiveCAD.SetLayer(-1, lyBBelt)
        gActiveCAD.SetColor(-1, colBPeplum)

        Call modNecklineCalculations.GetExtensions(FExtension, BExtension)

        'give superlength to be used
        Select Case giGarmentType
            Case gtDress, gtJumpsuit
                ' For garment types 3 and 5 the height is RaiseWaist, as in the front.
                dBbsHgt = udtSetting.RaiseWaist
            Case Else
                dBbsHgt = udtSetting.BeltWidth
        End Select

        'use actual waistband making the specified part of the band 
        dBbsLgb = gdEmpireBWaistLength

        Select Case giGarmentType
            Case gtDress, gtJumpsuit
                If udtStyle.WaistFit = 3 Then
                    dBbsLgt = dBbsLgb
                Else
                    dBbsLgt = gdBWaistLength
                End If
            Case Else
                'use the shaped back waist line
                dBbsLgt = gdBWaistLength
        End Select

        Select Case udtStyleText.MidriffStyle
            Case "Gathered"
                ' Gathered multiplies the bottom (empire) length here, and both edges take the
                ' result.
                dBbsLgt = dBbsLgb * udtSetting.RuffleGathers
                dBbsLgb = dBbsLgt
            Case "Pleated"
                BsPleats = 4
                BdPleatWid = udtSetting.PleatWidth
                dBbsLgt = dBbsLgt + (BsPleats * udtSetting.PleatWidth)
                dBbsLgb = gdBWaistLength + (BsPleats * udtSetting.PleatWidth)

            Case "Cummerbund"
                ' As in the front, there is one pleat per whole unit of height, with halves
                ' rounding to even.
                BsPleats = CInt(dBbsHgt)
                BdPleatWid = udtSetting.PleatWidth
                dBbsHgt = dBbsHgt + (udtSetting.PleatWidth * BsPleats)

            Case Else
        End Select

        Select Case udtStyle.BClosure
            Case 3
                dpP0.X = -gdBodyWidth
                dpP0.Y = 0
                dpP1.X = -gdBodyWidth
                dpP1.Y = dBbsHgt
                Call modMarkings.DrawCB(dpP0, dpP1)

                'Extend Hemline
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = dBbsHgt
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = 0
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = dBbsHgt
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = dBbsHgt
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = 0
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = 0
                Call AddLineBP(dpP0, dpP1)
            Case 1, 6  'zipper or hook closures
                dpP0.X = -gdBodyWidth
                dpP0.Y = 0
                dpP1.X = -gdBodyWidth
                dpP1.Y = dBbsHgt
                AddLineBP(dpP0, dpP1)
            Case Else
                If giGarmentType = gtJumpsuit Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = 0
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = dBbsHgt
                    AddLineBP(dpP0, dpP1)
                Else
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = -udtSetting.SeamAll
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = dBbsHgt + udtSetting.SeamAll
                    Call modMarkings.DrawCB(dpP0, dpP1)
                    If udtStyle.CbBoxPleat = False Then
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                    End If
                End If
        End Select

        'draw bottom Of belt strip
        dpP0.X = -gdBodyWidth
        dpP0.Y = dBbsHgt
        'check for waistshape
        dpP1.X = -(gdBodyWidth - dBbsLgb)
        dpP1.Y = dBbsHgt
        Call AddLineBP(dpP0, dpP1)

        'draw Side Of belt strip
        dpP0.X = -(gdBodyWidth - dBbsLgb)
        dpP0.Y = dBbsHgt
        'check for waist shape and provide the long long length, the length of the finlength sides
        'that have to be there for the garment length design.
        dpP1.X = -(gdBodyWidth - dBbsLgt)
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -gdBodyWidth
        dpP0.Y = 0
        dpP1.X = -(gdBodyWidth - dBbsLgt)
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        If udtStyleText.MidriffStyle = "Cummerbund" Then
            'draw pleats
            Bp2.X = -(gdBodyWidth - dBbsLgb)
            Bp2.Y = dBbsHgt
            Bp3.X = -(gdBodyWidth - dBbsLgt)
            Bp3.Y = 0
            BsAddPleats.Y = (dBbsHgt / (BsPleats + 1))
            BsAddPleats.X = 0
            dQ = 0
            For i As Integer = 1 To BsPleats
                Bp0.X = -(gdBodyWidth + BExtension)
                Bp0.Y = BsAddPleats.Y + dQ
                Bp1.X = -(gdBodyWidth - dBbsLgb)
                Bp1.Y = BsAddPleats.Y + dQ
                FindInt(Bp0, Bp1, Bp2, Bp3, Int1)

                'draw pleat fold line
                Call DrawPleatCenter(Bp0, Int1)

                Bp0.X = -(gdBodyWidth + BExtension)
                Bp0.Y = BsAddPleats.Y - BdPleatWid / 2 + dQ
                Bp1.X = -(gdBodyWidth - dBbsLgb)
                Bp1.Y = BsAddPleats.Y - BdPleatWid / 2 + dQ
                FindInt(Bp0, Bp1, Bp2, Bp3, Int1)

                'draw pleat fold line
                DrawDartLeg(Bp0, Int1)

                Bp0.X = -(gdBodyWidth + BExtension)
                Bp0.Y = BsAddPleats.Y + (BdPleatWid / 2) + dQ
                Bp1.X = -(gdBodyWidth - dBbsLgb)
                Bp1.Y = BsAddPleats.Y + (BdPleatWid / 2) + dQ
                FindInt(Bp0, Bp1, Bp2, Bp3, Int1)

                'draw pleat fold line
                Call DrawDartLeg(Bp0, Int1)

                dQ = dQ + (dBbsHgt / (BsPleats + 1))
            Next i
        ElseIf udtStyleText.MidriffStyle = "Pleated" Then
            'draw pleats with no fixed size for knitwear

            Bp2.X = -(gdBodyWidth - (BdPleatWid * 1.5))
            Bp2.Y = dBbsHgt
            BsAddPleats.Y = (dBbsHgt / (BsPleats + 1))
            BsAddPleats.X = 0
            dQ = 0
            For i As Integer = 1 To BsPleats
                Bp0.X = Bp2.X + dQ
                Bp0.Y = dBbsHgt
                Bp1.X = Bp2.X + dQ
                Bp1.Y = 0
                Call modMarkings.DrawPleatCenter(Bp0, Bp1)

                Bp0.X = Bp2.X - (BdPleatWid / 2) + dQ
                Bp0.Y = dBbsHgt
                Bp1.X = Bp2.X - (BdPleatWid / 2) + dQ
                Bp1.Y = 0
                Call modMarkings.DrawDartLeg(Bp0, Bp1)

                Bp0.X = Bp2.X + (BdPleatWid / 2) + dQ
                Bp0.Y = dBbsHgt
                Bp1.X = Bp2.X + (BdPleatWid / 2) + dQ
                Bp1.Y = 0
                Call modMarkings.DrawDartLeg(Bp0, Bp1)

                dQ = dQ + (dBbsLgt / (BsPleats + 1))
            Next i

        End If

        Select Case giGarmentType
            Case gtDress, gtJumpsuit
                gsPieceName = "Midriff Back"
            Case Else
                gsPieceName = "Belt Back"
        End Select

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = dBbsHgt / 2
        Call modText.DrawText(dpP0, lyBBelt)

        'add seams to main body and detached top layer
        If udtSetting.SeamAll > 0 Then
            'call seamall sub
            modMarkings.AddSeams(lyBBelt, colBPeplum, True)
        End If

        'Return printing location
        Select Case udtStyleText.MidriffStyle
            Case "Gathered", "Pleated"
                dpP0.X = -(dBbsLgb + 2)
                dpP0.Y = -dBbsHgt
                SeparatePieces(lyBBelt, dpP0)
            Case "Straight"
                ' Straight and cummerbund back belts take the same X offset as the back bodice in
                ' PeplumBack; gathered and pleated ones move left by their length plus 2.
                dpP0.X = gdBackXOffset
                dpP0.Y = -dBbsHgt
                SeparatePieces(lyBBelt, dpP0)
            Case "Cummerbund" 'Cummerbund
                dpP0.X = gdBackXOffset
                dpP0.Y = -dBbsHgt
                SeparatePieces(lyBBelt, dpP0)
        End Select

    End Sub
    ''' <summary>
    ''' Draws the empire front on layer 108, or on 131 for Yoked, Tiered and Chevron, from CF at x =
    ''' 0. Y = 0 is the lower edge and RaiseWaist the waist, and the piece is then moved by (0,
    ''' MovePt.Y).
    ''' </summary>
    Friend Sub EmpireFront(MovePt As Point2d)
        Dim dRaise As Double, dFSideWaist, dFCfWaist As Double

        Select Case giGarmentType
            Case gtJumpsuit
                gActiveCAD.SetLayer(-1, lyLFront)
                gActiveCAD.SetColor(-1, colLFront)
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Yoked", "Tiered", "Chevron"
                        gActiveCAD.SetLayer(-1, lyYFront)
                        gActiveCAD.SetColor(-1, colYFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, lyLFront)
                        gActiveCAD.SetColor(-1, colLFront)
                End Select
        End Select

        Call modNecklineCalculations.GetExtensions(FExtension, BExtension)

        Select Case giGarmentType
            Case gtJumpsuit
                Call modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip,
                                                    FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch,
                                                    BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem,
                                                    FCrotchExt, BCrotchExt)

            Case Else
                Call modCalcSkirtDarts.GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        End Select
        'set a length from the sidehip to draw for the waist to hip connection
        FHip = Math.Abs(FSideHip.X)

        Call modDartCalculations.GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

        dRaise = udtSetting.RaiseWaist
        dFSideWaist = gdpFSideWaist.X
        dFCfWaist = FSideWaist.X

        'MovePt represents the cf waist pt. All pts are declared to this pt as a base
        dpP0.X = 0
        dpP0.Y = 0
        'side extension for peplum hem is that of Extension
        CfWaistPt.X = 0
        CfWaistPt.Y = dRaise

        Select Case udtStyle.FWaistStyle
            ' Bowed raises the CF waist by CfWaistDepth and dipped lowers it by the same amount.
            Case 2 'Bowed
                CfWaistPt.Y = CfWaistPt.Y + udtSetting.CfWaistDepth
            Case 3 'Dipped
                CfWaistPt.Y = CfWaistPt.Y - udtSetting.CfWaistDepth
        End Select

        'lay out extension of peplum at cc lengthwise value
        Select Case udtStyle.UClosure
            Case 3, 4, 5, 8, 12, 13 'no opening, , lap, center back zipper, 
                Call modMarkings.DrawCF(dpP0, CfWaistPt)
                'create edge of peplum
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                ' Wrap fronts keep the waist extension but get no extension edge down the front.
                If Not (udtStyleText.LStyle = "Wrap") Then
                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = 0
                    AddLineBP(dpP0, dpP1)
                End If
            Case 2 'zipper or hook closures
                'dpP0 represents the cf waist
                AddLineBP(dpP0, CfWaistPt)
            Case Else
                If giGarmentType = gtJumpsuit Then
                    AddLineBP(dpP0, CfWaistPt)
                Else
                    Call modMarkings.DrawCF(dpP0, CfWaistPt)  'need to find the last line drawn (last parameter)
                    If udtStyle.CFBoxPleat = False Then
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                    End If
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        Call modMarkings.DrawCF(dpP0, dpP1)
                    End If
                End If
        End Select

        ' The waist runs to the global side waist gdpFSideWaist, and the side runs down to
        ' FSideWaist.X at the lower edge.
        dpP1.X = dFSideWaist
        dpP1.Y = dRaise
        'locate Side Waist
        AddLineBP(CfWaistPt, dpP1)
        'send waistpt
        dpP0.X = dFSideWaist
        dpP0.Y = dRaise
        'locate Side Hem
        dpP1.X = dFCfWaist
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        ' The layer moved must be the one the piece was drawn on, so this choice repeats the one
        ' at the top.
        Select Case giGarmentType
            Case gtJumpsuit
                modMarkings.SeparatePieces(lyLFront, dpP0)
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Yoked", "Tiered", "Chevron"
                        modMarkings.SeparatePieces(lyYFront, dpP0)
                    Case Else
                        modMarkings.SeparatePieces(lyLFront, dpP0)
                End Select
        End Select

    End Sub
    Friend Sub EmpireBack(MovePt As Point2d)

        Dim dRaise As Double = 0
        Dim dBsWaist As Double = 0
        Dim dBsWStraight As Double = 0
        Dim sBPPlacement As Integer = 0
        Dim dRDartZone As Double, dLDartZone As Double
        Dim dLDartPoint As Double, dRDartPoint As Double
        Dim dBsDartStart As Double = 0

        Select Case giGarmentType
            Case gtJumpsuit
                gActiveCAD.SetLayer(-1, lyLBack)
                gActiveCAD.SetColor(-1, colLBack)
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Yoked", "Tiered", "Chevron"
                        gActiveCAD.SetLayer(-1, lyYBack)
                        gActiveCAD.SetColor(-1, colYBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, lyLBack)
                        gActiveCAD.SetColor(-1, colLBack)
                End Select
        End Select

        Select Case giGarmentType
            Case gtJumpsuit
                Call modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip,
                                                    FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch,
                                                    BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem,
                                                    FCrotchExt, BCrotchExt)

            Case Else
                Call modCalcSkirtDarts.GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        End Select
        'set a length from the side hip to draw for the waist to hip connection
        BHip = gdBodyWidth - Math.Abs(BSideHip.X)

        Call modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        'put in upper pts including side extension for peplum waist (straight line)
        dRaise = udtSetting.RaiseWaist
        'assuming the upper and lower dart open on the same lines
        dBsWaist = gdpBSideWaist.X
        dBsWStraight = BSideWaist.X

        'MovePt represents the cf waist pt. All pts are declared to this pt as a base
        CbWaistPt.Y = dRaise
        'eliminate loops

        Select Case udtStyle.BWaistStyle
            Case 2
                CbWaistPt.Y = CbWaistPt.Y + udtSetting.CbWaistDepth
            Case 3
                CbWaistPt.Y = CbWaistPt.Y - udtSetting.CbWaistDepth
        End Select

        Select Case udtStyle.BClosure
            Case 1
                dpP0.X = -gdBodyWidth
                dpP0.Y = 0
                dpP1.X = -gdBodyWidth
                dpP1.Y = CbWaistPt.Y
                AddLineBP(dpP0, dpP1)
            Case Else
                If giGarmentType = gtJumpsuit Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = 0
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = CbWaistPt.Y
                    'add Cf line before extending
                    AddLineBP(dpP0, dpP1)
                Else
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = -udtSetting.SeamAll
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll

                    ' A cut-on train draws a plain CB line from 0 to the waist instead of the
                    ' marked CB with seam extensions.
                    If udtStyleText.TrainStyle = "Cut On" Then
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = 0
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = CbWaistPt.Y
                        'add CB line after extending
                        AddLineBP(dpP0, dpP1)
                    Else
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = -udtSetting.SeamAll
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                        Call modMarkings.DrawCB(dpP0, dpP1)
                    End If
                End If
        End Select

        dpP1.X = dBsWaist
        dpP1.Y = dRaise
        AddLineBP(CbWaistPt, dpP1)

        dpP0.X = dBsWaist
        dpP0.Y = dRaise
        dpP1.X = dBsWStraight
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        ' The layer moved must match the layer chosen at the top.
        Select Case giGarmentType
            Case gtJumpsuit
                modMarkings.SeparatePieces(lyLBack, dpP0)
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Yoked", "Tiered", "Chevron"
                        modMarkings.SeparatePieces(lyYBack, dpP0)
                    Case Else
                        modMarkings.SeparatePieces(lyLBack, dpP0)
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Draws the empire princess front as two panels, centre front to the right dart zone on layer
    ''' 108 and the left dart zone to the side on layer 109. Both are moved by the same offset.
    ''' </summary>
    Friend Sub EmpirePrincessFront(MovePt As Point2d)

        Dim dRaise As Double
        Dim dFSideWaist As Double
        Dim dFCfWaist As Double
        Dim dRDartZone As Point2d, dLDartZone As Point2d
        Dim dLDartPoint As Point2d, dRDartPoint As Point2d
        Dim dSFDartStart As Double = 0

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        'declare extension at waist for peplum
        Call modNecklineCalculations.GetExtensions(FExtension, BExtension)

        Select Case giGarmentType
            Case gtJumpsuit

                Call modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip,
                                                    FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch,
                                                    BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem,
                                                    FCrotchExt, BCrotchExt)
            Case Else
                Call modCalcSkirtDarts.GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        End Select

        Call modDartCalculations.GetHip(FHip, BHip)
        Call modDartCalculations.GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
        dRaise = udtSetting.RaiseWaist
        'assuming the upper and lower dart open on the same lines
        dFSideWaist = gdpFSideWaist.X
        dFCfWaist = FSideWaist.X

        'locate points for dart and limb defining each
        'assume that the waist point stays constant for princess and gored styles this is not true of front waist darts
        dRDartZone = gdpEmpireFRDart
        dRDartZone.Y = dRaise
        dLDartZone = gdpEmpireFLDart
        dLDartZone.Y = dRaise

        'MovePt represents the cf waist pt. All pts are declared to this pt as a base

        CfWaistPt.X = 0
        CfWaistPt.Y = dRaise
        dpP0.X = 0
        dpP0.Y = 0

        'side extension for peplum hem is that of Extension
        Select Case udtStyle.UClosure
            Case 3, 4, 5, 8, 12 'no opening, lap, center back zipper, 
                Call modMarkings.DrawCF(dpP0, CfWaistPt)
                'create edge of waist extension
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                'create cf line below saving for mirror waist
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
            Case 2 'zipper or hook closures
                'dpP0 represents the cf waist
                AddLineBP(dpP0, CfWaistPt)
            Case Else
                If giGarmentType = gtJumpsuit Then
                    AddLineBP(dpP0, CfWaistPt)
                Else
                    Call modMarkings.DrawCF(dpP0, CfWaistPt)  'need to find the last line drawn (last parameter)
                    If udtStyle.CFBoxPleat = False Then
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                    End If
                End If
        End Select
        'this will remain the cf pt of the yoke height of 2 
        AddLineBP(CfWaistPt, dRDartZone)

        ' Each dart line is drawn down to y = 0 so its panel closes along the dart.
        dpP0.X = dRDartZone.X
        dpP0.Y = 0 ' remains the armhole in and is the bottom of the dart which becomes a folded line
        AddLineBP(dpP0, dRDartZone)

        gActiveCAD.SetLayer(-1, lyLSFront)
        gActiveCAD.SetColor(-1, colLSFront)

        dpP1.X = dFSideWaist
        dpP1.Y = dRaise
        AddLineBP(dLDartZone, dpP1)
        'send waistpt
        dpP0.X = dLDartZone.X
        dpP0.Y = 0 ' remains the armhole in and is the bottom of the dart which becomes a folded line
        AddLineBP(dpP0, dLDartZone)

        dpP0.X = dFSideWaist
        dpP0.Y = dRaise
        dpP1.X = dFCfWaist
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        modMarkings.SeparatePieces(lyLFront, dpP0)
        dpP0.X = 0
        dpP0.Y = MovePt.Y
        modMarkings.SeparatePieces(lyLSFront, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the empire princess back as two panels, centre back to the right dart zone on layer
    ''' 112 and the left dart zone to the side on layer 113.
    ''' </summary>
    Friend Sub EmpirePrincessBack(MovePt As Point2d)

        Dim dRaise As Double
        Dim dBsWaist As Double
        Dim dBsWStraight As Double
        Dim dLBDartZone As Point2d, dRBDartZone As Point2d
        Dim dLBDartPoint As Point2d, dRBDartPoint As Point2d
        Dim dBsDartStart As Double = 0

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        Select Case giGarmentType
            Case gtJumpsuit

                Call modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip,
                                                    FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch,
                                                    BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem,
                                                    FCrotchExt, BCrotchExt)
            Case Else
                Call modCalcSkirtDarts.GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        End Select

        Call modDartCalculations.GetHip(FHip, BHip)
        Call modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        dRaise = udtSetting.RaiseWaist
        dBsWaist = gdpBSideWaist.X
        dBsWStraight = BSideWaist.X

        'use the BSideWaist 
        'assuming the upper and lower dart open on the same lines
        'locate points for dart and limb defining each
        'assume that the waist point stays constant for princess and gored styles this is not true of front waist darts
        dLBDartZone = gdpEmpireBLDart
        dLBDartZone.Y = dRaise
        dRBDartZone = gdpEmpireBRDart
        dRBDartZone.Y = dRaise

        'MovePt represents the cf waist pt. All pts are declared to this pt as a base
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = dRaise

        Select Case udtStyle.BWaistStyle
            Case 2
                CbWaistPt.Y = CbWaistPt.Y + udtSetting.CbWaistDepth
                ' A bowed or dipped CB moves the dart zones half as far as CB, so a CbWaistDepth
                ' of 1 moves CB by 1 and the darts by 0.5.
                dRBDartZone.Y = dRBDartZone.Y + udtSetting.CbWaistDepth / 2
                dLBDartZone.Y = dLBDartZone.Y + udtSetting.CbWaistDepth / 2
                'use low point and dart waist point, extend to cfwaist point
                dpP0.X = dRBDartZone.X
                dpP0.Y = 0
                dpP1.X = dBsWaist
                dpP1.Y = dRaise
                FindInt(dpP0, dRBDartZone, dpP1, CbWaistPt, dRBDartZone)
                dpP0.X = dLBDartZone.X
                FindInt(dpP0, dLBDartZone, dpP1, CbWaistPt, dLBDartZone)
            Case 3
                CbWaistPt.Y = CbWaistPt.Y - udtSetting.CbWaistDepth
                dRBDartZone.Y = dRBDartZone.Y - udtSetting.CbWaistDepth / 2
                dLBDartZone.Y = dLBDartZone.Y - udtSetting.CbWaistDepth / 2
                'use low point and dart waist point, extend to cfwaist point
                dpP0.X = dRBDartZone.X
                dpP0.Y = 0
                dpP1.X = dBsWaist
                dpP1.Y = dRaise
                FindInt(dpP0, dRBDartZone, dpP1, CbWaistPt, dRBDartZone)
                dpP0.X = dLBDartZone.X
                FindInt(dpP0, dLBDartZone, dpP1, CbWaistPt, dLBDartZone)
        End Select
        'draw cb
        dpP0.X = -gdBodyWidth
        dpP0.Y = -udtSetting.SeamAll
        Select Case udtStyle.BClosure
            Case 1
                AddLineBP(dpP0, CbWaistPt)
            Case Else
                If giGarmentType = gtJumpsuit Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = 0
                    AddLineBP(dpP0, CbWaistPt)
                Else
                    'add Cf line before extending
                    If udtStyleText.TrainStyle = "Cut On" Then
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = 0
                        AddLineBP(dpP0, CbWaistPt)
                    Else
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = -udtSetting.SeamAll
                        Call modMarkings.DrawCB(dpP0, CbWaistPt)
                        If udtStyle.CbBoxPleat = False Then
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            SetMirrorLineXData(glEHandle0)

                        End If
                    End If
                End If
        End Select

        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y
        AddLineBP(dpP0, dRBDartZone)

        dpP0.X = dRBDartZone.X
        dpP0.Y = 0
        AddLineBP(dpP0, dRBDartZone)

        ' The side panel goes on layer 113 so it can be moved as its own piece.
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        dpP1.X = dBsWaist
        dpP1.Y = dRaise
        AddLineBP(dLBDartZone, dpP1)

        'draw side dart 
        dpP0.X = dLBDartZone.X
        dpP0.Y = 0
        AddLineBP(dpP0, dLBDartZone)

        'draw side panels
        dpP0.X = dBsWaist
        dpP0.Y = dRaise
        dpP1.X = dBsWStraight
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        modMarkings.SeparatePieces(lyLBack, dpP0)
        dpP0.X = 0
        dpP0.Y = MovePt.Y
        modMarkings.SeparatePieces(lyLSBack, dpP0)


    End Sub
    ''' <summary>
    ''' Draws three empire front panels: CF to RDartPt on 108, RDartPt to LDartPt, and LDartPt to
    ''' the side. For pants (type 5) the last two panels swap layers 109 and 110. Each dart line is
    ''' drawn on both panels it borders.
    ''' </summary>
    Friend Sub EmpireTenGoredFront(MovePt As Point2d, RDartPt As Point2d, LDartPt As Point2d)

        Dim dRaise As Double
        Dim dSFSWaist As Double
        Dim dSCFSWaist As Double
        Dim dSFWB As Double
        Dim dSFWC As Double 'the highest point

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        'declare extension at waist for peplum
        Call modNecklineCalculations.GetExtensions(FExtension, BExtension)

        Select Case giGarmentType
            Case gtJumpsuit
                Call modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip,
                                                    FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch,
                                                    BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem,
                                                    FCrotchExt, BCrotchExt)
            Case gtDress
                Call modCalcSkirtDarts.GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        End Select

        'set a length from the side hip to draw for the waist to hip connection
        FHip = Math.Abs(FSideHip.X)

        Call modDartCalculations.GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
        dRaise = udtSetting.RaiseWaist
        ' The lower side point sits the empire waist length from CF, -7 for a length of 7.
        dSCFSWaist = -gdEmpireFWaistLength
        dSFSWaist = FSideWaist.X

        dpP0.X = 0
        dpP0.Y = 0
        CfWaistPt.X = 0
        CfWaistPt.Y = dRaise
        'side extension for peplum hem is that of Extension
        Select Case udtStyle.UClosure
            Case 3, 4, 5, 8, 12 'no opening, lap, center back zipper, 
                Call modMarkings.DrawCF(dpP0, CfWaistPt)
                'create edge of waist extension
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
            Case 2 'zipper or hook closures
                'dpP0 represents the cf waist
                AddLineBP(dpP0, CfWaistPt)
            Case Else
                If giGarmentType = gtJumpsuit Then
                    AddLineBP(dpP0, CfWaistPt)
                Else
                    Call modMarkings.DrawCF(dpP0, CfWaistPt)  'need to find the last line drawn (last parameter)
                    If udtStyle.CFBoxPleat = False Then
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                    End If
                End If
        End Select

        'RDartPt comes from a calculation and find location in the found zone
        dpP1.X = RDartPt.X
        dpP1.Y = dRaise
        AddLineBP(CfWaistPt, dpP1)
        dpP0.X = RDartPt.X
        dpP0.Y = 0 ' remains the armhole in and is the bottom of the dart which becomes a folded line
        dpP1.X = RDartPt.X
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        Select Case giGarmentType
            Case gtJumpsuit
                gActiveCAD.SetLayer(-1, lyLSSFront)
                gActiveCAD.SetColor(-1, colLSSFront)
            Case Else
                gActiveCAD.SetLayer(-1, lyLSFront)
                gActiveCAD.SetColor(-1, colLSFront)
        End Select

        'draw first back layer
        dpP0.X = RDartPt.X
        dpP0.Y = dRaise
        dpP1.X = LDartPt.X
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        ' This dart line repeats the one just drawn, now on the next panel's layer.
        dpP0.X = RDartPt.X
        dpP0.Y = 0 ', remains the armhole in and is the bottom of the dart which becomes a folded line
        dpP1.X = RDartPt.X
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        dpP0.X = LDartPt.X
        dpP0.Y = dRaise
        dpP1.X = LDartPt.X
        dpP1.Y = 0 'remains the armhole in and is the bottom of the dart which becomes a folded line
        AddLineBP(dpP0, dpP1)

        Select Case giGarmentType
            Case gtJumpsuit
                gActiveCAD.SetLayer(-1, lyLSFront)
                gActiveCAD.SetColor(-1, colLSFront)
            Case Else
                gActiveCAD.SetLayer(-1, lyLSSFront)
                gActiveCAD.SetColor(-1, colLSSFront)
        End Select

        '    'draw first back layer
        dpP0.X = LDartPt.X
        dpP0.Y = dRaise
        dpP1.X = dSFSWaist
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        dpP0.X = LDartPt.X
        dpP0.Y = 0 ', remains the armhole in and is the bottom of the dart which becomes a folded line
        dpP1.X = LDartPt.X
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)
        'locate Side Hem
        dpP0.X = dSFSWaist
        dpP0.Y = dRaise
        dpP1.X = dSCFSWaist
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' All three layers get the same offset, so the panels keep their places relative to one
        ' another.
        dpP0.X = 0
        dpP0.Y = MovePt.Y
        modMarkings.SeparatePieces(lyLFront, dpP0)
        modMarkings.SeparatePieces(lyLSFront, dpP0)
        modMarkings.SeparatePieces(lyLSSFront, dpP0)

        ' Layer 108 is made current again on exit.
        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

    End Sub
    ''' <summary>
    ''' Draws three empire back panels on 112, 113 and 114, with centre back at x = -gdBodyWidth;
    ''' for pants (type 5) the last two panels swap 113 and 114.
    ''' </summary>
    Friend Sub EmpireTenGoredBack(MovePt As Point2d, LDartPt As Point2d, RDartPt As Point2d)

        Dim dRaise As Double
        Dim dSBSWaist As Double
        Dim dSBSWStraigit As Double

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        Select Case giGarmentType
            Case gtJumpsuit
                Call modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip,
                                                    FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch,
                                                    BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem,
                                                    FCrotchExt, BCrotchExt)
            Case gtDress
                Call modCalcSkirtDarts.GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        End Select


        'set a length from the side hip to draw for the waist to hip connection
        BHip = gdBodyWidth - Math.Abs(BSideHip.X)
        Call modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        dRaise = udtSetting.RaiseWaist
        ' The lower side point sits gdEmpireBWaistLength from centre back, so 20 and 7 give -13.
        dSBSWaist = -(gdBodyWidth - gdEmpireBWaistLength)
        dSBSWStraigit = BSideWaist.X

        'cb plus extension
        dpP0.X = -gdBodyWidth
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -gdBodyWidth
        dpP1.Y = dRaise + udtSetting.SeamAll
        Select Case udtStyle.BClosure
            Case 1
                AddLineBP(dpP0, dpP1)
            Case Else
                If giGarmentType = gtJumpsuit Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = 0
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = dRaise
                    'add Cf line before extending
                    AddLineBP(dpP0, dpP1)
                Else
                    '    'add Cf line before extending
                    Call modMarkings.DrawCB(dpP0, dpP1)  'need to find the last line drawn (last parameter)
                    If udtStyle.CbBoxPleat = False Then
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                    End If
                End If
        End Select

        dpP0.X = -gdBodyWidth
        dpP0.Y = dRaise
        dpP1.X = LDartPt.X
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        dpP0.X = LDartPt.X
        dpP0.Y = 0 ', remains the armhole in and is the bottom of the dart which becomes a folded line
        dpP1.X = LDartPt.X
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        'draw 2nd base line
        Select Case giGarmentType
            Case gtJumpsuit
                gActiveCAD.SetLayer(-1, lyLSSBack)
                gActiveCAD.SetColor(-1, colLSSBack)
            Case Else
                gActiveCAD.SetLayer(-1, lyLSBack)
                gActiveCAD.SetColor(-1, colLSBack)
        End Select

        dpP0.X = LDartPt.X
        dpP0.Y = dRaise
        dpP1.X = RDartPt.X
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        dpP0.X = LDartPt.X
        dpP0.Y = 0 'remains the armhole in and is the bottom of the dart which becomes a folded line
        dpP1.X = LDartPt.X
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        dpP0.X = RDartPt.X
        dpP0.Y = dRaise
        dpP1.X = RDartPt.X
        dpP1.Y = 0 'remains the armhole in and is the bottom of the dart which becomes a folded line
        AddLineBP(dpP0, dpP1)

        'draw first back layer
        Select Case giGarmentType
            Case gtJumpsuit
                gActiveCAD.SetLayer(-1, lyLSBack)
                gActiveCAD.SetColor(-1, colLSBack)
            Case Else
                gActiveCAD.SetLayer(-1, lyLSSBack)
                gActiveCAD.SetColor(-1, colLSSBack)
        End Select

        dpP0.X = RDartPt.X
        dpP0.Y = dRaise
        dpP1.X = dSBSWaist
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        dpP0.X = RDartPt.X
        dpP0.Y = 0 ', remains the armhole in and is the bottom of the dart which becomes a folded line
        dpP1.X = RDartPt.X
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        'locate Side Hem
        dpP0.X = dSBSWaist
        dpP0.Y = dRaise
        dpP1.X = dSBSWStraigit
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        modMarkings.SeparatePieces(lyLBack, dpP0)
        modMarkings.SeparatePieces(lyLSBack, dpP0)
        modMarkings.SeparatePieces(lyLSSBack, dpP0)
    End Sub
    ''' <summary>
    ''' Draws only the centre front panel, CF to RDartPt, on layer 108.
    ''' </summary>
    Friend Sub EmpireSidePanelFront(MovePt As Point2d, RDartPt As Point2d)

        Dim dRaise As Double
        Dim dFWB As Double
        Dim dFWC As Double 'the highest point

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        'declare extension at waist for peplum
        Call modNecklineCalculations.GetExtensions(FExtension, BExtension)

        Call modCalcSkirtDarts.GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        dRaise = udtSetting.RaiseWaist
        dFWB = gdEmpireFWaistLength
        dFWC = FWaist

        'get waist line length for locating side waist pt
        dpP0.X = 0       'cfwaist pt
        dpP0.Y = 0
        CfWaistPt.X = 0  'cf waist line end pt
        CfWaistPt.Y = dRaise
        'side extension for peplum hem is that of Extension
        Select Case udtStyle.UClosure
            Case 3, 4, 8, 12, 13 'no opening, center back zipper
                Call modMarkings.DrawCF(dpP0, CfWaistPt)
                'create edge of waist extension
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
            Case 2 'zipper or hook closures
                'dpP0 represents the cf waist
                AddLineBP(dpP0, CfWaistPt)
            Case Else
                If giGarmentType = gtJumpsuit Then
                    AddLineBP(dpP0, CfWaistPt)
                Else
                    Call modMarkings.DrawCF(dpP0, CfWaistPt)  'need to find the last line drawn (last parameter)
                End If
        End Select

        'draw first front layer
        dpP1.X = RDartPt.X
        dpP1.Y = dRaise
        AddLineBP(CfWaistPt, dpP1)

        dpP0.X = RDartPt.X
        dpP0.Y = 0   'both start at the armhole, front waist must end at cf waist pt
        dpP1.X = RDartPt.X
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        modMarkings.SeparatePieces(lyLFront, dpP0)

    End Sub
    ''' <summary>
    ''' Draws only the centre back panel, centre back to LDartPt, on layer 112.
    ''' </summary>
    Friend Sub EmpireSidePanelBack(MovePt As Point2d, LDartPt As Point2d)

        Dim dRaise As Double
        Dim dBWB As Double
        Dim dBWC As Double 'the highest point

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        dRaise = udtSetting.RaiseWaist

        Select Case udtStyle.BClosure
            Case 1
                dpP0.X = -gdBodyWidth
                dpP0.Y = 0
                dpP1.X = -gdBodyWidth
                dpP1.Y = dRaise
                AddLineBP(dpP0, dpP1)
            Case Else
                If giGarmentType = gtJumpsuit Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = 0
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = dRaise
                    AddLineBP(dpP0, dpP1)
                Else
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = 0
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = dRaise
                    modMarkings.DrawCB(dpP0, dpP1)  'need to find the last line drawn (last parameter)
                End If
        End Select

        dpP0.X = -gdBodyWidth  'both start at the armhole, front waist must end at cf waist pt
        dpP0.Y = dRaise
        dpP1.X = LDartPt.X
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        dpP0.X = LDartPt.X
        dpP0.Y = 0   'both start at the armhole, front waist must end at cf waist pt
        dpP1.X = LDartPt.X
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        modMarkings.SeparatePieces(lyLBack, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the panel between LDartPt and RDartPt on layer 113, closed by both dart lines.
    ''' </summary>
    Friend Sub EmpireSidePanel(MovePt As Point2d, RDartPt As Point2d, LDartPt As Point2d)

        Dim dRaise As Double

        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        dRaise = udtSetting.RaiseWaist

        dpP0.X = LDartPt.X
        dpP0.Y = dRaise
        dpP1.X = RDartPt.X
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        dpP0.X = RDartPt.X
        dpP0.Y = 0 ', remains the armhole in and is the bottom of the dart which becomes a folded line
        dpP1.X = RDartPt.X
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        dpP0.X = LDartPt.X
        dpP0.Y = dRaise
        dpP1.X = LDartPt.X
        dpP1.Y = 0 'remains the armhole in and is the bottom of the dart which becomes a folded line
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        modMarkings.SeparatePieces(lyLSBack, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the whole front as one piece on layer 108, symmetric about CF. The waist runs from
    ''' +gdEmpireFWaistLength to -gdEmpireFWaistLength at RaiseWaist, and the sides run down to
    ''' ±FWaist at y = 0. An empire length of 7 and an FWaist of 8 give a waist of 14 and a lower
    ''' edge of 16.
    ''' </summary>
    Friend Sub EmpireFrontBothSides(MovePt As Point2d)

        Dim dRaise As Double
        Dim dFWB As Double
        Dim dFWC As Double 'the highest point
        Dim SideWaistAtFull As Point2d
        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        'declare extension at waist for peplum
        Call modNecklineCalculations.GetExtensions(FExtension, BExtension)

        Call modCalcSkirtDarts.GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        dRaise = udtSetting.RaiseWaist
        dFWB = gdEmpireFWaistLength
        dFWC = FWaist

        SideWaistAtFull.X = -FSideWaist.X
        SideWaistAtFull.Y = FSideWaist.Y

        'get waist line length for locating side waist pt
        dpP0.X = 0       'cfwaist pt
        dpP0.Y = 0
        CfWaistPt.X = 0  'cf waist line end pt
        CfWaistPt.Y = dRaise
        Call modMarkings.DrawCF(dpP0, CfWaistPt)
        dpP0.X = dFWB
        dpP0.Y = dRaise
        dpP1.X = -dFWB   'both start at the armhole, front waist must end at cf waist pt
        dpP1.Y = dRaise
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dFWB   'both start at the armhole, front waist must end at cf waist pt
        dpP0.Y = dRaise
        dpP1.X = -dFWC   'both start at the armhole, front waist must end at cf waist pt
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dFWB   'both start at the armhole, front waist must end at cf waist pt
        dpP0.Y = dRaise
        dpP1.X = dFWC   'both start at the armhole, front waist must end at cf waist pt
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        modMarkings.SeparatePieces(lyLFront, dpP0)

        'use pieces above belted style 108 => cfr to cbr and from cfl =>cbl (middle)


    End Sub

End Module
