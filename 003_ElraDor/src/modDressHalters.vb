Option Strict Off
Option Explicit On

''' <summary>
''' All routines here share the module fields, which keep their values between calls. Both front
''' routines end by drafting a back, and the back routines read gdFSideseamLength as the front left
''' it. So a back must be drafted after a front.
''' </summary>
Module modDressHalters
    '========================================================================
    '   Module    :  modDressHalters.
    '   Purpose   :  This module contains all code to create the front and
    '                back pieces of the halter dress
    '========================================================================
    Private BackFinLength As Double
    Private BArmDepth As Point2d
    Private BUDartPoint As Point2d
    Private BLDartPoint As Point2d
    Private BExtension As Double
    Private lReturnVal As Long
    Private SideHem As Point2d
    Private BSideHem As Point2d
    Private ArmscyeTop As Point2d
    Private FLDartPoint As Point2d
    Private DartPt As Point2d
    Private ArmscyeBottom As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private LArmMid As Point2d
    Private UarmMid As Point2d
    Private SideDartAngle As Double
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    Private WaistDartPt As Point2d
    Private WaistDartCenter As Point2d
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private SideTopLength As Double
    Private SideBottomLength As Double
    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    Private FChest As Double
    Private BChest As Double
    Private Depth As Double
    Private FWaist As Double
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private DartEnd As Point2d
    Private BustPt As Point2d
    Private FUDartPoint As Point2d
    Private MidPoint As Point2d
    Private LegLength As Double
    Private Int1 As Point2d
    Private Int2 As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private P6 As Point2d
    Private FrontFinLength As Double
    Private FHip As Double
    Private BHip As Double
    Private FArmDepth As Point2d
    Private MidChest As Point2d
    Private ShldNeck As Point2d
    Private BShldArm As Point2d
    Private MidShlth As Point2d
    Private NewShoulder As Point2d
    Private BWaist As Double
    Private SideAtArm As Point2d
    Private BustAdj As Double
    ''' <summary>
    ''' This is set only in DressHalterFront. The back routines and DressHalterArmscyePrincessFront
    ''' read whatever value it last held, which is zero if DressHalterFront has not run.
    ''' </summary>
    Private HemAllowance As Double

    '************************************************************
    '   Subroutine  :   DressHalterFront().                     *
    '                                                           *
    '   Purpose     :   This subroutine creates the front      *
    '                   outer piece for a halter top at the     *
    '                   waist line..                            *
    '************************************************************

    Friend Sub DressHalterFront()
        ' Any error stops the draft here, including the back, which is drafted inside this Try.
        Try
            ' the front for a single armscye front will be the same whether raised or not
            gActiveCAD.SetLayer(-1, lyUFront)           ' Start by Setting the La
            gActiveCAD.SetColor(-1, colUFront)      ' and Color
            ' the front for a single armscye front will be the same whether raised or not
            ' this routine creates the draft for the front of a sheath at a raised waistline.

            GetDressWaistLength(FrontFinLength, BackFinLength)

            ' at this point the length of the shirt has been changed to the Fined length.
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' The seam allowance setting is kept for the neckline and centre back drawing
            ' routines.
            HemAllowance = udtSetting.SeamAll

            ' get side bust dart information
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' Armdepth adjusted for full bust
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            ' Depth is half the Cb measurement. For example, a Cb of 16 gives 8.
            Depth = udtMeas.Cb / 2

            ' the waistdartpt.y = armdepth.y
            ' Now calculate End points for the Empire Dart.
            ' this allows for the affect of the bust dart on the measurements
            ' prior to calculating the empire dart points
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            ' adjust the side waist for the degree of blouse blousing or fullness
            ' sidewaist.y = sidewaist.y - blouse blousing setting
            ' this is to bring in line blousing for the front
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            GetEmpireFinLength(FrontFinLength, BackFinLength)

            ' The angle is 0 here because no side dart is closed on this front.
            DrawNecklineFront(0, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            ' These are copied after the neckline is drawn. Later steps use the local copies.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The underarm middle is 1/8 out from and 3/4 below the shoulder point. For example, a
            ' shoulder at (10, 20) gives (10.125, 19.25).
            UarmMid.X = ShoulderPt.X + 1 / 8
            UarmMid.Y = ShoulderPt.Y - 3 / 4

            ArmscyeTop.X = UarmMid.X + 1 / 4 - udtSetting.FChestWidth
            ' The armscye top lies halfway between the shoulder and the arm depth, then moves by
            ' the chest level setting. For example, with a shoulder Y of 20, an arm depth Y of 12
            ' and a setting of 0, it sits at 16.
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            ' This point is 1/4 below the armscye top on the same X.
            LArmMid.Y = ArmscyeTop.Y - 1 / 4

            DrawBustPt(BustAdj)
            ' NewShoulder is placed 1.5 along the neck-to-shoulder line, so the halter strap keeps
            ' only that much of the shoulder.
            Locate(gdpFNeckPt, gdpFShldPt, 1.5, NewShoulder)

            ' Add a line from the neckpoint to the new shoulder
            AddLineBP(gdpFNeckPt, NewShoulder)

            ' Find the intersect for the Skirt, ArmDepth as a line
            Locate(FArmDepth, FSideWaist, 1 / 2, FArmDepth)
            ' FArmDepth is first moved 1/2 toward the side waist and then shifted 1/2 in X. The
            ' armhole curve and side seam both start from this adjusted point.
            FArmDepth.X = FArmDepth.X + 1 / 2

            ' Draw the side seam if no darts are in the side seam, 
            ' alteration here to shape the front side seam correctly
            ' DartPoint for the Empire Dart at the front empire lift line
            Select Case udtStyle.FDarts
                ' In this case the armhole curve ends at SideTop, and the side seam runs straight
                ' from SideTop to the side waist.
                Case 3
                    ' Closure is at the side seam
                    ' There is one slght underarm dart for fit at the under arm 
                    ' Left side seam of the underarm side piece, these are joined with closure
                    dpP1.X = SideTop.X + 1 / 4
                    ' The control point sits 1/4 across and 1/10 up from the seam end. The other
                    ' cases use the same offsets, so the armhole curve keeps the same bend.
                    dpP1.Y = SideTop.Y + 1 / 10
                    AddArcBP(SideTop, dpP1, NewShoulder)

                    AddLineBP(SideTop, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    ' The front side seam length is taken from the straight seam drawn from SideTop
                    ' to the side waist. The back routines walk this length up from the back side waist
                    ' so that the two side seams sew to the same length.
                    gdFSideseamLength = LINELENGTH(SideTop, FSideWaist)

                Case 1
                    ' Shaping dart in the front side
                    ' Front armdepth for an empire dart.
                    ' there is one dart for bust shaping under the armscye at the side seam with the closure
                    ' Left side seam of the underarm side piece, these are joined with closure
                    ' these darts cease at the raised waistline
                    dpP1.X = FArmDepth.X + 1 / 4
                    dpP1.Y = FArmDepth.Y + 1 / 10
                    AddArcBP(FArmDepth, dpP1, NewShoulder)

                    ' Draw the line from the point on the Armscye line to the waist, sidetop 
                    AddLineBP(FArmDepth, SideTop)

                    ' Both dart legs are drawn to SideDartPt before TrueSideDartEnd adjusts the
                    ' dart end.
                    DrawDartLeg(SideDartPt, SideTop)
                    DrawDartLeg(SideDartPt, SideBottom)
                    ' Move to a true sidedart end for pattern making
                    TrueSideDartEnd(SideDartCenter, SideDartPt, SideTop, SideBottom)
                    ' drawing from the raised empirewaist down to the hip with an existinging dart
                    ' sidebottom, fsidewaist
                    AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength

                Case 2
                    ' Two darts are located under the armscye and coming in from the waistline
                    ' left underarm side seam
                    dpP1.X = FArmDepth.X + 1 / 4
                    dpP1.Y = FArmDepth.Y + 1 / 10
                    AddArcBP(FArmDepth, dpP1, NewShoulder)
                    ' Draw the line from the point on the Armscye line to the waist, sidetop
                    AddLineBP(FArmDepth, SideTop)                       ' this is the left side seam of the underarm side
                    AddLineBP(SideDartPt, SideTop)                      ' this is a neutral leg of the dart
                    AddLineBP(SideDartPt, SideBottom)                   ' this is the right side of the joining dart
                    ' sidebottom, fsidewaist
                    AddLineBP(SideBottom, FSideWaist)      ' right side seam to the waist
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength

                Case Else
                    ' NO darts coming in the side seam, at the side, waist
                    ' or shoulder area of the side seam
                    ' left side seam 
                    dpP1.X = FArmDepth.X + 1 / 4
                    dpP1.Y = FArmDepth.Y + 1 / 10
                    AddArcBP(FArmDepth, dpP1, NewShoulder)
                    ' once relocated slightly, find the additional distance at the waist to account for the full hip
                    ' the amount of blousing from the raised waist
                    ' waist needs to be relocated so that the width is accounted for
                    If udtStyle.WaistFit = 3 Then
                        ' With waist fit 3 the side seam is vertical, because the waist takes the
                        ' X of the arm depth.
                        FSideWaist.X = FArmDepth.X
                    End If
                    If udtStyle.FDarts = 11 Then
                        ' Style 11 moves the front side waist 3 in X. The back moves the same
                        ' amount with the opposite sign.
                        FSideWaist.X = FSideWaist.X - 3
                    End If
                    ' Draw the side seam if no darts are in the side seam, 
                    ' alteration here to shape the front side seam correctly
                    ' DartPoint for the Empire Dart at the front empire lift line
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                    ' The length is taken from the same two points that form the single straight
                    ' side seam.
                    AddLineBP(FArmDepth, FSideWaist)
            End Select

            ' The side waist is published only after blousing and every style shift, so the
            ' waistline and later code see the final point.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            ' Create the front style line from the new shoulder to the side at the raised waist
            EmpireFrontWaistline()

            ' Add other markings
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = FArmDepth.Y - 2
            ' Draw the piecename text
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            If udtSetting.SeamAll > 0 Then
                ' Seams are added only when an allowance is set, and only after all the outline
                ' lines on layer 100 are drawn.
                AddSeams(lyUFront, colUFront, True)
            End If
            ' Check for the peplum, and jacket styles and create appropriate belt and create a peplum
            If udtStyle.ULength = 2 Then
                'create the belt if required
                BeltFront()
            End If
            ' The back is drafted last so that it can read the front side seam length stored
            ' above.
            Select Case udtStyle.BDarts
                Case 1
                    ' Create the princess back.
                    DressHalterArmscyePrincessBack()
                Case Else
                    ' create the back
                    DressHalterBack()
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub


    '************************************************************
    '   Subroutine  :   DressHalterBack().                      *
    '                                                           *
    '   Purpose     :   This subroutine creates the back      *
    '                   outer piece for a halter top at the     *
    '                   waist line..                            *
    '************************************************************

    Friend Sub DressHalterBack()

        GetDressWaistLength(FrontFinLength, BackFinLength)                   ' This is only called so that backfinlength is set
        ' at this point the length of the shirt has been changed to the Fined length.

        GetBackDartPoint(BUDartPoint, BLDartPoint)                  ' get the lower and the upper points of the dart
        ' and set the array for drawing only after the front is totally drawn.
        GetChest(FChest, BChest)

        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2
        'ArmDepth is calculated by going from the waist and finding the sideseam dist
        BArmDepth.X = -(gdBodyWidth - (BChest - 1 / 2))                 ' Subtract the back chest from the body width
        ' The back arm depth starts at half Cb. It is moved later to match the front side seam
        ' length.
        BArmDepth.Y = Depth

        ' Now calculate End points for the Empire Dart.
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        ' adjust the side waist for the degree of blouse blousing or fullness
        ' sidewaist.y = sidewaist.y - blouse blousing setting
        ' this is to bring in line blousing for the front
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing

        ' Find the Depth of the Empire Dart
        ' Armdepth is caculated by going from the sidewaist and finding the sideseam length as determined from the front.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        gActiveCAD.SetLayer(-1, lyUBack)           ' Start by Setting the La
        gActiveCAD.SetColor(-1, colUBack)        ' and Color

        ' This uses BArmDepth after it was moved to match the front side seam length. The centre
        ' back neck therefore follows that point and sits 2 below it.
        Dim BCenterNeck As New Point2d
        BCenterNeck.X = -gdBodyWidth
        BCenterNeck.Y = BArmDepth.Y - 2

        GetEmpireFinLength(FrontFinLength, BackFinLength)
        Dim BackNeckDartWidth As Double = 0
        ' This call also sets BExtension, which DrawAlternateCenterBack uses for the centre back.
        GetExtensions(BackNeckDartWidth, BExtension)


        DrawAlternateCenterBack(BCenterNeck, BackFinLength, HemAllowance, BExtension, 104, colUBack)
        ' Layer and colour are set again after DrawAlternateCenterBack so that the following lines
        ' land on layer 104.
        gActiveCAD.SetLayer(-1, lyUBack)           ' Start by Setting the La
        gActiveCAD.SetColor(-1, colUBack)        ' and Color

        dpP1.X = -(gdBodyWidth - 1 / 4)
        dpP1.Y = BCenterNeck.Y
        ' The back neckline arc bends through a point 1/4 in from the centre back at neck level.
        AddArcBP(BCenterNeck, dpP1, BArmDepth)

        ' once relocated slightly, find the additional distance at the waist to account for the full hip
        ' the amount of blousing from the raised waist
        ' waist needs to be relocated so that the width is accounted for
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        End If
        If udtStyle.FDarts = 11 Then
            ' This is the opposite sign from the front's -3, because the back is drafted on
            ' negative X.
            BSideWaist.X = BSideWaist.X + 3
        End If

        ' Published before EmpireBackWaistline so that the back waistline uses the final side
        ' waist.
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y

        AddLineBP(BArmDepth, BSideWaist)

        ' Create the back style line to the side at the raised waist


        EmpireBackWaistline()
        ' Check for the peplum, and jacket styles and create appropriate belt and create a peplum

        If udtStyle.ULength = 2 Then
            'create the belt if required
            BeltBack()
        End If
        ' Allow for seams before changing
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUBack, colUBack, True)
        End If
        ' add markings here
        dpP0.X = -(gdBodyWidth - 1)
        ' The back label sits 1 in from the centre back and 3 below the arm depth.
        dpP0.Y = BArmDepth.Y - 3

        gsPieceName = "Back"

        DrawText(dpP0, lyUBack)

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUBack, dpP0)
        ' This keeps the X offset used to move the back piece.
        gdBackXOffset = dpP0.X
    End Sub

    '************************************************************
    '   Subroutine  :   DressHalterArmscyePrincessFront.        *
    '                                                           *
    '   Purpose     :   This subroutine creates the front      *
    '                   pieces for a single armscye princess    *
    '                   at the waistline..                      *
    '************************************************************

    Friend Sub DressHalterArmscyePrincessFront()

        Try
            ' the front for a single armscye front will be the same whether raised or not
            gActiveCAD.SetLayer(-1, lyUFront)          ' Start by Setting the La
            gActiveCAD.SetColor(-1, colUFront)       ' and Color
            ' the front for a single armscye front will be the same whether raised or not
            ' this routine creates the draft for the front of a dress at a raised waistline.
            ' this routine originated on the princess dress and contins the armscye corrections

            GetDressWaistLength(FrontFinLength, BackFinLength)
            ' at this point the length of the shirt has been changed to the Fined length.
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cb / 2

            ' get side bust dart information
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' find the angle through the dart to use in the front section
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)


            ' Armdepth adjusted for full bust
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            ' Now locate the new shoulder.
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            UarmMid.X = ShoulderPt.X + (1 / 8)
            UarmMid.Y = ShoulderPt.Y - (3 / 4)

            ArmscyeTop.X = UarmMid.X + (1 / 4) - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - (1 / 4)

            ' now locate the armscye line from the bust point intersect to the original armscye point, also the armscyedepth
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' Each point keeps its distance from FUDartPoint and is turned through SideDartAngle.
            ' The armscye points are swung together with the side dart angle.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            ' The same variable is passed as both source and result, so the turned point replaces
            ' the old one.
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ' Now calculate End points for the Empire Dart.
            ' this allows for the affect of the bust dart on the measurements
            ' prior to calculating the empire dart points
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            ' adjust the side waist for the degree of blouse blousing or fullness
            ' sidewaist.y = sidewaist.y - blouse blousing setting
            ' this is to bring in line blousing for the front
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            ' These are copied after CalcEmpireFrontDarts so that the empire dart ends are
            ' current.
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            GetEmpireFinLength(FrontFinLength, BackFinLength)
            ' The side dart angle is passed so that the neckline follows the turned front.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            ' The points are copied again after the neckline is drawn, so the shoulder steps below
            ' use the current points.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' This stores the full shoulder length before the halter strap shortens it.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' Find the shoulder dart position
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' The shoulder dart sits at half the shoulder length plus the setting. For example, a
            ' shoulder of 5 with a setting of 1/4 gives 2.75 from the neck point.
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            Locate(NeckPt, ShoulderPt, 1.5, NewShoulder)
            AddLineBP(NeckPt, NewShoulder)

            ' Find the intersect for the Skirt, ArmDepth as a line
            Locate(FArmDepth, FSideWaist, 1 / 2, FArmDepth)
            FArmDepth.X = FArmDepth.X + 1 / 2

            dpP1.X = FArmDepth.X + 1 / 4
            dpP1.Y = FArmDepth.Y + 15 / 100
            ' FindArcInt overwrites ArmscyeTop with the point where the line from FUDartPoint
            ' meets the armhole arc. The armhole arc is the one from FArmDepth to NewShoulder.
            FindArcInt(FUDartPoint, ArmscyeTop, FArmDepth, dpP1, NewShoulder, ArmscyeTop, P0, lReturnVal)
            ' adjust the intersect back a little towards the dart point
            Locate(ArmscyeTop, FUDartPoint, 1, ArmscyeTop)
            ' take the length from fudartpoint to the shoulder into account
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' ArmscyeBottom is moved to the same distance from FUDartPoint as the new ArmscyeTop.
            ' This keeps the two princess seam edges the same length.
            Locate(FUDartPoint, ArmscyeBottom, LegLength, ArmscyeBottom)

            AddLineBP(ArmscyeTop, FUDartPoint)
            dpP1.X = NewShoulder.X - (1 / 8)
            dpP1.Y = NewShoulder.Y - (3 / 4)
            AddArcBP(NewShoulder, dpP1, ArmscyeTop)
            ' The notches sit 2 from FUDartPoint on the front seams. The side front notches at 481
            ' use the same 2, so the marks match when the pieces are sewn.
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)


            ' draw the second Armscye piece

            gActiveCAD.SetLayer(-1, lyUSFront)           ' Start by Setting the La
            ' The side front is drawn on its own layer so that it can be seamed and moved apart
            ' from the front.
            gActiveCAD.SetColor(-1, colUSFront)        ' and Color

            ' new side seam

            dpP1.X = FArmDepth.X + 1 / 4
            dpP1.Y = FArmDepth.Y + 15 / 100
            AddArcBP(FArmDepth, dpP1, ArmscyeBottom)
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)

            ' make the adjustment fro the waistline
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ArmscyeBottom, P0)


            ' P2, at 1.75 on the waist leg, is the arc's middle point. It rounds the side front
            ' seam near the bust instead of leaving a sharp corner at P0.
            AddArcBP(P0, P2, P1)
            ' draw the seams on each of these pieces
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            If udtStyle.WaistFit = 3 Then
                ' With waist fit 3 the side seam is vertical.
                FSideWaist.X = FArmDepth.X
            End If

            AddLineBP(FArmDepth, FSideWaist)
            ' The back reads this length to match its side seam.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            ' The grainline runs 3 inside the side seam, from the arm depth to 1 below the waist.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FSideWaist.Y + 1
            DrawGrainline(dpP0, dpP1)

            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            EmpirePrincessFrontWaistline(P1, FUDartPoint)
            ' leaves the waist setup for raised/lowered waist
            ' Add other markings
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1

            ' Draw the piecename text
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            ' The side front label sits 4 across from the arm depth.
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1

            ' Draw the piecename text
            gsPieceName = "Side Front"
            DrawText(dpP0, lyUSFront)
            If udtSetting.SeamAll > 0 Then
                AddSeams(lyUFront, colUFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(lyUSFront, colUSFront, True)
            End If

            ' Check for the peplum, and jacket styles and create appropriate belt and create a peplum
            If udtStyle.ULength = 2 Then
                'create the belt if required
                BeltFront()
            End If

            ' separate front pieces
            GetSeparatePiecesFrontOffset(dpP0)
            ' Only the side front layer is moved, and the front stays in place.
            SeparatePieces(lyUSFront, dpP0)

            Select Case udtStyle.BDarts
                Case 1
                    ' Create the princess back.
                    DressHalterArmscyePrincessBack()
                Case Else
                    ' draft one back piece
                    DressHalterBack()
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub DressHalterArmscyePrincessBack()
        '================================================================================================================
        '   
        '   Module    :     DressHalterArmscyePrincessBack
        '
        '   Description  : this module creates a 2 piece princess back for a halter top
        '                  The armscye is passed to it and it should come in from the front
        '================================================================================================================

        gActiveCAD.SetLayer(-1, lyUBack)       ' Start by Setting the La
        gActiveCAD.SetColor(-1, colUBack)     ' and Color
        ' this routine originated on the princess dress and contins the armscye corrections
        GetDressWaistLength(FrontFinLength, BackFinLength)
        ' at this point the length of the shirt has been changed to the Fined length.
        GetBackDartPoint(BUDartPoint, BLDartPoint)          ' get the lower and the upper points of the dart
        ' and set the array for drawing only after the front is totally drawn.
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2
        'ArmDepth is calculated by going from the waist and finding the sideseam dist
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' Now calculate End points for the Empire Dart.
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip,
                             BSideWaist)


        ' adjust the side waist for the degree of blouse blousing or fullness
        ' sidewaist.y = sidewaist.y - blouse blousing setting
        ' this is to bring in line blousing for the front

        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing

        ' Find the Depth of the Empire Dart
        ' Armdepth is caculated by going from the sidewaist and finding the sideseam length as determined from the front.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        Dim BCenterNeck As New Point2d
        BCenterNeck.X = -gdBodyWidth
        ' The centre back neck is set level with the upper back dart point.
        BCenterNeck.Y = BUDartPoint.Y

        GetEmpireFinLength(FrontFinLength, BackFinLength)
        Dim BackNeckDartWidth As Double = 0
        GetExtensions(BackNeckDartWidth, BExtension)
        DrawAlternateCenterBack(BCenterNeck, BackFinLength, HemAllowance, BExtension, 104, colUBack)
        ' draw side seam line from the empire waist to 2 centimeter below the bust point.
        AddLineBP(BUDartPoint, BCenterNeck)

        ' drax a line from the centerback to the waist line
        gActiveCAD.SetLayer(-1, lyUSBack)       ' Start by Setting the La
        ' The side back is drawn on layer 105, apart from the main back.
        gActiveCAD.SetColor(-1, colUSBack)     ' and Color

        ' draw the sideseam of the empire
        dpP0.X = BUDartPoint.X
        dpP0.Y = BArmDepth.Y
        dpP1.X = BUDartPoint.X + 1 / 4
        dpP1.Y = BUDartPoint.Y
        ' The side back seam arc bends through a point 1/4 across from the upper dart point.
        AddArcBP(BArmDepth, dpP1, BUDartPoint)


        ' once relocated slightly, find the additional distance at the waist to account for the full hip
        ' the amount of blousing from the raised waist
        ' waist needs to be relocated so that the width is accounted for
        AddLineBP(BArmDepth, BSideWaist)

        ' draw the grainline
        dpP0.X = BArmDepth.X - 3
        ' The back grainline runs 3 in from the arm depth, from 2 below it to 1 below the waist.
        dpP0.Y = BArmDepth.Y - 2
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BSideWaist.Y + 1
        ' draw the grainline  make sure that it is on the back piece because it is drawing to layer 104
        DrawGrainline(dpP0, dpP1)

        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        ' now draw the back waist style line from the center back at the waistline to the side waist up to the princess line
        EmpirePrincessBackWaistline()

        ' Add other markings
        dpP0.X = -(gdBodyWidth - 1)
        ' The back label sits 1 in from the centre back and 6 below the arm depth.
        dpP0.Y = BArmDepth.Y - 6

        ' Draw the piecename text
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)
        ' The side back label sits 2 across from and 4 below the upper dart point.
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y - 4

        ' Draw the piecename text
        gsPieceName = "Side Back"
        DrawText(dpP0, lyUSBack)

        ' Allow for seams before changing
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUBack, colUBack, True)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUSBack, colUSBack, True)
        End If

        ' here we can switch pieces making them doable on a canvas
        GetSeparatePiecesBackOffset(dpP0)
        ' The side back is moved first and its offset is kept. The main back then uses the same
        ' offset less 3 in X. For example, an offset of 40 puts the side back at 40 and the back
        ' at 37.
        SeparatePieces(lyUSBack, dpP0)
        ' remember this offset
        gdSideBackXOffset = dpP0.X
        ' now offset the rest of them barring the side pieces
        ' Move both to the same starting point for staggered X offset
        dpP0.X = dpP0.X - 3
        ' now create the main piece
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
        ' Check for the peplum, and jacket styles and create appropriate belt and create a peplum
        If udtStyle.ULength = 2 Then
            'create the belt if required
            BeltBack()
        End If
    End Sub
End Module
