Option Strict Off
Option Explicit On
''' <summary>
''' Drafts sheath dolman fronts, backs, yokes, princess panels and detachable short sleeves into CAD
''' layers, then moves the pieces apart. The routines share module fields, so the order they are
''' called in matters.
''' </summary>
Module modSheathDolmanStyles
	
    '*******************************************************************************************
    'Dolman is a complex sleeve style. Within this module there is several sets of code for different
    '  Dolman foundations- closest approximation base, two different crossdrop approximation bases,
    '  and a fitted Dolman base. For the close approximation, this module will make use an underbust
    '  dart and a side bust dart. There is no side bust dart for the crossdrop sleeves, nor the
    '  fitted dolman sleeve.
    'Side bust darts not needed to make garment fit,  but in some cases darts will present a better
    '  fitting garment. I have found that the crossdrop and fitted Dolman cuts introduce the ease
    '  needed without the side bust darts.
    
    'This module last update 9/25/2013 at 3:15 PM
    
    ' L/S Princess and Basic 
    'This module last update 1/7/2014
	
    ' Changes to macro:
    ' 1-16-12 Changed depth to Depth
    ' 9-12-12 Changed FRONT SHOULDER DART to CHEST DART.
    ' 9-14-12 Bug fix in code with dart leg point.
    
    '=========================================================================================
    'Notes on sleeve attachment line:
    '   The attachment line is where the sleeve and bodice are attached. Since it is a point rotated
    '       around the armhole it can be constructed a number of ways but this module uses the circle
    '       of intersection of the rotated point and the bicep line. The armhole is constructed based
    '       on the measurements using the atan (arc tangent) function.
    '=========================================================================================
    Private ShortTopPt As modStructures.Point2d
    ''' <summary>
    ''' These module fields are shared scratch state. Every routine below overwrites them, and
    ''' helpers such as DolmanUnderarmSeamFront and DrawDolmanSleeveHemAllowance write P0, P1, P2,
    ''' dpP0, dpP1 and LegLength. A caller cannot rely on those values after calling a helper.
    ''' </summary>
    Private ShortBottomPt As modStructures.Point2d
    Private MidSidePt As modStructures.Point2d
    Private BLDartPoint As modStructures.Point2d
    Private FLDartPoint As modStructures.Point2d
    Private BUDartPoint As modStructures.Point2d
    Private BArmDepth As modStructures.Point2d
    Private SideHem As modStructures.Point2d
    Private BSideHem As modStructures.Point2d
    Private FExtension As Double
    Private BExtension As Double
    Private FMidNeck As modStructures.Point2d
    Private FMidChest As modStructures.Point2d
    Private FMidArm As modStructures.Point2d
    Private FLowerArm As modStructures.Point2d
    Private FArmDepth As modStructures.Point2d
    Private BMidNeck As modStructures.Point2d
    Private BMidChest As modStructures.Point2d
    Private BMidArm As modStructures.Point2d
    Private BLowerArm As modStructures.Point2d
    Private BustAdj As Double
    Private DartPt As modStructures.Point2d
    Private SideDartAngle As Double
    Private ArmscyeTop As modStructures.Point2d
    Private ArmscyeBottom As modStructures.Point2d
    Private ShoulderLeft As modStructures.Point2d
    Private ShoulderRight As modStructures.Point2d
    Private NeckPt As modStructures.Point2d
    Private ShoulderPt As modStructures.Point2d
    Private LArmMid As modStructures.Point2d
    Private UarmMid As modStructures.Point2d
    Private BSideWaist As modStructures.Point2d
    Private SideDartCenter As modStructures.Point2d
    Private SideDartPt As modStructures.Point2d
    Private WaistDartPt As modStructures.Point2d
    Private WaistDartCenter As modStructures.Point2d
    Private SideTop As modStructures.Point2d
    Private SideBottom As modStructures.Point2d
    Private WaistLeftDart As modStructures.Point2d
    Private WaistRightDart As modStructures.Point2d
    Private TopWristPt As modStructures.Point2d
    Private BottomWristPt As modStructures.Point2d
    Private BTopWristPt As modStructures.Point2d
    Private BBottomWristPt As modStructures.Point2d
    Private MidSideseam As modStructures.Point2d
    Private BHip As Double
    Private BWDart As Double
    Private BChest As Double
    Private MidChest As modStructures.Point2d
    Private ShldNeck As modStructures.Point2d
    Private BShldArm As modStructures.Point2d
    Private FNeckSeam As modStructures.Point2d
    Private BNeckSeam As modStructures.Point2d
    Private FNeckSeam2 As modStructures.Point2d
    Private BNeckSeam2 As modStructures.Point2d
    Private HemAllowance As Double
    Private FrontFinLength As Double
    Private BackFinLength As Double 'drawing - back fin length
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private dpFirst As modStructures.Point2d
    Private dpSecond As modStructures.Point2d
    Private MidUnderarm As modStructures.Point2d
	
    '=========================================================================================
    '               Create the Sheath Dolman Styles
    '=========================================================================================
    'drawing - draw sheath dolman sleeve front
    '   Dolman garments have special sleeve lengths, varying from above the 'elbow' to just at
    '   the waistline. Dolmans are grainline dependent. The frontside should be cut with the
    '   center frontside on the straight grain.
    '
	
    Private FChest As Double
    Private FWDart As Double
    Private Depth As Double
    Private FHip As Double
    Private FWaist As Double
    Private BWaist As Double
    Private FSideWaist As modStructures.Point2d
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private P4 As modStructures.Point2d
    Private Int1 As modStructures.Point2d
    Private LegLength As Double
	
    Private FUDartPoint As modStructures.Point2d
    Friend Sub SheathDolmanFront()
		
        Dim ElbowDepth As Double
		
        ElbowDepth = (modStructures.udtSetting.ButtonWidth * 2) + 0.375 'defines the length of the elbow dart, two buttons and 3/8 inch
		
        Try
			
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
			
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj) 'bust dart length
			
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
			
            ' FArmDepth.Y is two thirds of Cf, less 2, less Armdrop. Cf 15 and Armdrop 1 give 10 -
            ' 2 - 1 = 7.
            Depth = udtMeas.Cf / 3 * 2
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - modStructures.udtSetting.Armdrop
			
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            NeckPt.X = modGlobals.gdpFNeckPt.X
            NeckPt.Y = modGlobals.gdpFNeckPt.Y
            ShoulderPt.X = modGlobals.gdpFShldPt.X
            ShoulderPt.Y = modGlobals.gdpFShldPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' The sleeve top runs on from the shoulder line. With SleeveLength 10 and a shoulder
            ' of 5, TopWristPt is 21 from NeckPt.
            Call Locate(NeckPt, ShoulderPt, modStructures.udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            ' BottomWristPt starts SleeveHemCir / 2 back along the shoulder line and is then
            ' turned about TopWristPt by -gdRAngle. Each piece carries half the hem circumference:
            ' 6 for a 12 hem.
            Call Locate(TopWristPt, NeckPt, modStructures.udtSetting.SleeveHemCir / 2, BottomWristPt)
            Call LinePt(TopWristPt, BottomWristPt, modStructures.udtSetting.SleeveHemCir / 2, -modGlobals.gdRAngle, BottomWristPt)
            Call DrawBustPt(BustAdj) 'locate bust point
			
            ' ShoulderPt is moved onto the NeckPt-TopWristPt line at the measured shoulder length,
            ' so the marking and later lines from it sit on the sleeve top line.
            Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt) 'point on shoulder
            Call FilledRectangleMarking(ShoulderPt) 'marking at the shoulder point
			
            ' Fills MidSidePt and may move FSideWaist. The hem allowance, the convertible sleeve
            ' and the skirt below all read them, so this call must come first.
            Call DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, lyUFront, colUFront)
            If modStructures.udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            If modStructures.udtStyle.SleeveDetachable = True Then
                Call ConvertibleDolmanSleeveFront(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderPt, MidSidePt, FArmDepth)
            Else
                Call DrawFrontShoulderLine(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft) 'call shoulder line
				
                ' SleeveCuff 0 gives a hemmed wrist with an allowance; with a cuff only the wrist
                ' line is drawn.
                If udtStyle.SleeveCuff = 0 Then
                    Call DrawHemline(TopWristPt, BottomWristPt)
                    Call DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
                Else
                    Call AddLineBP(TopWristPt, BottomWristPt)
                End If
            End If
			
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' Doubling one piece's wrist line gives the full wrist, 12 in the example above.
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)
			
            ' Garment type 5 gets neither the skirt nor seam allowances.
            If giGarmentType <> gtJumpsuit Then Call DrawSheathFrontSkirt(FSideWaist, FHip)
			
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)
			
            ' Seam allowances are added while the pieces still sit in drafting position;
            ' SeparatePieces moves them afterwards.
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
			
            If udtStyle.KimonoStyle = 2 Then Call DrawGusset()
			
            If udtStyle.SleeveDetachable = True Then
                dpP0.X = -5
                dpP0.Y = 0
                ' Only the short sleeve front layer is moved; the front itself stays in place.
                Call SeparatePieces(lySleeveShort, dpP0)
            End If
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
		
    End Sub
	
	
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	
    '=========================================================================================
    '               Sheath Dolman Back
    '   This routine draws the three styles
    '=========================================================================================
    'drawing - draw back sheath dolman sleeve
    '
    '********************************************************************************************
    Friend Sub SheathDolmanBack()
        'draws the back neckline
        'fms sheath dolman sleeve with back wrist placket             12/20/2012

        Dim ElbowDepth As Double

        'set the button width for the bottom width of the dart used for doman sleeves
        ElbowDepth = modStructures.udtSetting.ButtonWidth + 0.25

        'set the layers and colors
        gActiveCAD.SetLayer(-1, lyUBack)
        ' Back routines have no Try block, unlike the front ones, so an exception here reaches the
        ' caller instead of GeneralError.
        gActiveCAD.SetColor(-1, colUBack)
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cf / 3 * 2
        ' The back arm depth is measured back from gdBodyWidth. A body width of 20 and BChest 9
        ' give X = -11.
        BArmDepth.X = -(gdBodyWidth - BChest)

        'bodice back 2inches above 1/3 bust measurement
        BArmDepth.Y = Depth - 2 - modStructures.udtSetting.Armdrop
        'drawing - draw 'back neckline
        Call DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)
        'draw the back underarm to the side waist. Straight line for Western Dolmans, Radial Dolman's, and Concave Dolman's
        'drawing - draw  the back underarm seam
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        NeckPt.X = modGlobals.gdpBNeckPt.X
        NeckPt.Y = modGlobals.gdpBNeckPt.Y
        ShoulderPt.X = modGlobals.gdpBShldPt.X
        ShoulderPt.Y = modGlobals.gdpBShldPt.Y

        'Neck Point to Shoulder Seam is the same as the Front Shoulder Line
        Call Locate(NeckPt, ShoulderPt, modStructures.udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        ' ShoulderPt is moved onto the NeckPt-TopWristPt line at the front shoulder length.
        Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
        'make sure that starts at the correct place
        Call FilledRectangleMarking(ShoulderPt)
        Call Locate(TopWristPt, ShoulderPt, modStructures.udtSetting.SleeveHemCir / 2, BottomWristPt)
        ' The back passes +gdRAngle where the front routines pass -gdRAngle, turning the wrist
        ' line to the opposite side.
        Call LinePt(TopWristPt, BottomWristPt, modStructures.udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
        Call DolmanUnderarmSeamBack(BArmDepth, BSideWaist, BottomWristPt, MidSidePt, lyUBack, colUBack)
        'drawing - draw the back bodice waist darts
        If modStructures.udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()
        'drawing- draw lines to shoulder seamline
        If modStructures.udtStyle.SleeveDetachable = True Then
            Call ConvertibleDolmanSleeveBack(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderLeft, MidSidePt, BArmDepth)
            ' With a detachable sleeve the placket goes on the back short sleeve layer; otherwise
            ' it goes on the back layer, at the end of the other branch.
            If modStructures.udtStyle.SleeveCuff > 0 Then Call DolmanSleevePlacket(TopWristPt, BottomWristPt, lySleeveShortBack, colSleeveShortBack)
        Else
            Call DrawBackShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft) 'call back shoulder line
            If udtStyle.SleeveCuff = 0 Then
                Call DrawHemline(TopWristPt, BottomWristPt)
                Call DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
            Else
                Call AddLineBP(TopWristPt, BottomWristPt)
            End If
            If modStructures.udtStyle.SleeveCuff > 0 Then Call DolmanSleevePlacket(TopWristPt, BottomWristPt, lyUBack, colUBack)
        End If

        gdBArmLength = LINELENGTH(ShoulderPt, BArmDepth)             'measure the back underarm seamline

        '----------------------------------------------------
        'draw the skirt backside
        If giGarmentType <> gtJumpsuit Then Call DrawSheathBackSkirt(BSideWaist, BHip)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)
        'drawing - add seamline to back 'Back side sleeve- sep piece
        '   Note the 1.5 separation is not needed
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)
        ' With SleeveLength 10, the detachable sleeve moves to X = -44 and the back to -49;
        ' otherwise the back moves to -36.
        If modStructures.udtStyle.SleeveDetachable = True Then
            dpP0.X = -((modStructures.udtSetting.SleeveLength + 12) * 2)
            dpP0.Y = 0
            Call SeparatePieces(lySleeveShortBack, dpP0)
            dpP0.X = -((modStructures.udtSetting.SleeveLength + 12) * 2 + 5)
            dpP0.Y = 0
            Call SeparatePieces(lyUBack, dpP0)
        Else
            dpP0.X = -((modStructures.udtSetting.SleeveLength + 8) * 2)
            dpP0.Y = 0
            Call SeparatePieces(lyUBack, dpP0)
        End If
		
        ' The back is the last piece moved in both branches, so gdBackXOffset always takes the
        ' back's offset.
        gdBackXOffset = dpP0.X

    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '             Princess Cut Front and Back
    '===========================================================================================
    'Dolman Sleeves are made in a number of methods. One primary method is a modification of the
    '   set in sleeve from the Fitted Bodice Master.
    '   Within this module I will try to cover the main types of Dolman sleeves and the different
    '   underarm seam lines available.
    'Grainline is critical in creating a Dolman whether the simple Dolman or the Dolman
    '   combined with the LeBlanc method of cutting the shoulder.
    'In theory the Dolman angle is created with a root extender from a high point of the armhole.
    '   At one point 124 in the Blue Book, the author suggests placing a square grid in the armhole
    '   above the armscye and describes cutting from there. There seems to be a number of ways to
    '   create the dolman. The easiest is the combination of the LeBlanc cut Dolman method.
	
    Friend Sub SheathDolmanShoulderPrincessFront()
		
        ' Splits the front along a princess seam into a centre front on layer 100 and a side front
        ' on layer 102. The seam runs from the shoulder through FUDartPoint to the waist dart.
        Dim ElbowDepth As Double
		
        ElbowDepth = (modStructures.udtSetting.ButtonWidth * 2) + 0.375 'defines the length of the elbow dart, two buttons and 3/8 inch
		
        Try
			
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
			
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj) 'bust dart length
			
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
			
            'Calculate the side dart to find the side sizing
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The side bust dart points set SideDartAngle and FSideWaist, which the neckline call
            ' and the underarm seam below rely on.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
			
            Depth = udtMeas.Cf / 3 * 2
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - modStructures.udtSetting.Armdrop
			
            ' The waist dart is centred on FUDartPoint.X on the Y = 0 line. FUDartPoint.X -4 and a
            ' width of 1.5 give legs at -3.25 and -4.75.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
			
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            NeckPt.X = modGlobals.gdpFNeckPt.X
            NeckPt.Y = modGlobals.gdpFNeckPt.Y
            ShoulderPt.X = modGlobals.gdpFShldPt.X
            ShoulderPt.Y = modGlobals.gdpFShldPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Call Locate(NeckPt, ShoulderPt, modStructures.udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Call Locate(TopWristPt, NeckPt, modStructures.udtSetting.SleeveHemCir / 2, BottomWristPt)
            Call LinePt(TopWristPt, BottomWristPt, modStructures.udtSetting.SleeveHemCir / 2, -modGlobals.gdRAngle, BottomWristPt)
			
            LegLength = LINELENGTH(NeckPt, ShoulderPt) 'The front shoulder line length
            ' The princess seam meets the shoulder at half its length plus ShoulderDartPos: 5 / 2
            ' + 0.5 = 3 from NeckPt.
            LegLength = LegLength / 2 + modStructures.udtSetting.ShoulderDartPos
            Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ' Both panels share this one shoulder point.
            ShoulderLeft.X = ShoulderRight.X
            ShoulderLeft.Y = ShoulderRight.Y
			
            ' The centre front keeps a sharp corner at FUDartPoint. The two markings 2 from it
            ' match the same markings on the side front.
            Call AddLineBP(ShoulderRight, FUDartPoint)
            Call AddLineBP(FUDartPoint, WaistRightDart)
            Call Locate(FUDartPoint, ShoulderRight, 2, P0)
            Call Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)
			
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
			
            Call Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
            ' P2 is 0.25 nearer FUDartPoint than P1 on the same leg. The side-front edge leaves
            ' both legs 2 from the dart point and is joined by an arc through P2, rounding the
            ' corner the centre front keeps.
            Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            Call AddLineBP(ShoulderLeft, P0)
            Call AddLineBP(WaistLeftDart, P1)
            Call AddArcBP(P0, P2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)
			
            Call FilledRectangleMarking(ShoulderPt)
			
            Call DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, lyUSFront, colUSFront)
			
            If modStructures.udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
			
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            If modStructures.udtStyle.SleeveDetachable = True Then
                Call ConvertibleDolmanSleeveFront(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderRight, MidSidePt, FArmDepth)
            Else
                Call DrawFrontShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft) 'call shoulder line
				
                ' The layer is reasserted, because the shoulder-line or convertible sleeve routine
                ' can leave another layer active.
                gActiveCAD.SetLayer(-1, lyUSFront)
                gActiveCAD.SetColor(-1, colUSFront)
                If modStructures.udtStyle.SleeveCuff = 0 Then
                    Call DrawHemline(TopWristPt, BottomWristPt)
                    Call DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
                Else
                    Call AddLineBP(TopWristPt, BottomWristPt)
                End If
            End If
			
            ' The convertible sleeve leaves the short sleeve layer active, so the side front layer
            ' is set again before the grainline and measurements.
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)
			
            'draw a grainline on the side front at the arm depth
            dpP0.X = FArmDepth.X + 3
            ' The grainline runs 3 in from FArmDepth, from arm depth to 2 past the finished
            ' length.
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 2
            Call DrawGrainline(dpP0, dpP1)
			
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
			
            If giGarmentType <> gtJumpsuit Then Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
			
            'label the front pieces
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)
            'label the side front
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Side Front"
            Call DrawText(dpP0, lyUSFront)
			
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUSFront, colUSFront, True)
			
            dpP0.X = -4
            dpP0.Y = 0
            ' The side front moves 4 away from the centre front; the short sleeve moves 10.
            Call SeparatePieces(lyUSFront, dpP0)
            If modStructures.udtStyle.SleeveDetachable = True Then
                dpP0.X = -10
                dpP0.Y = 0
                Call SeparatePieces(lySleeveShort, dpP0)
            End If
            If udtStyle.KimonoStyle = 2 Then Call DrawGusset()
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
		
    End Sub
	
	
	
    Friend Sub SheathDolmanShoulderPrincessBack()
		
        ' Princess back split into a back on layer 104 and a side back on layer 105 along a seam
        ' from the shoulder through BUDartPoint to the waist dart.
        Dim ElbowDepth As Double
		
        'set the button width for the bottom width of the dart used for doman sleeves
        ElbowDepth = modStructures.udtSetting.ButtonWidth + 0.25
		
        'set the layers and colors
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
		
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
		
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        'bodice back 2inches above 1/3 bust measurement
        BArmDepth.Y = Depth - 2 - modStructures.udtSetting.Armdrop
		
        BWDart = GetBackDartWidth(BWaist, BHip)
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0
		
        'drawing - draw 'back neckline
        Call DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)
		
        'draw the back underarm to the side waist. Straight line for Western Dolmans, Radial Dolman's, and Concave Dolman's
        'drawing - draw  the back underarm seam
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
		
        NeckPt.X = modGlobals.gdpBNeckPt.X
        NeckPt.Y = modGlobals.gdpBNeckPt.Y
        ShoulderPt.X = modGlobals.gdpBShldPt.X
        ShoulderPt.Y = modGlobals.gdpBShldPt.Y
		
        'Neck Point to Shoulder Seam is the same as the Front Shoulder Line
        Call Locate(NeckPt, ShoulderPt, modStructures.udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        ' gdFShLth comes from the front routine; the princess division below uses that front
        ' length, not the back one.
        Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        LegLength = LINELENGTH(NeckPt, ShoulderPt) 'The front shoulder line length
        ' The shoulder division uses the same rule as the front: half the shoulder length plus
        ' ShoulderDartPos.
        LegLength = LegLength / 2 + modStructures.udtSetting.ShoulderDartPos
        Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
        ShoulderLeft.X = ShoulderRight.X
        ShoulderLeft.Y = ShoulderRight.Y
		
        Call AddLineBP(BUDartPoint, WaistLeftDart)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25
        ' The back panel edge runs straight from the dart leg to BUDartPoint, then arcs through a
        ' point 0.25 off in Y up to the shared shoulder point.
        Call AddArcBP(BUDartPoint, dpP0, ShoulderLeft)
		
        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
		
        Call FilledRectangleMarking(ShoulderPt) 'make sure that starts at the correct place
        Call Locate(TopWristPt, ShoulderPt, modStructures.udtSetting.SleeveHemCir / 2, BottomWristPt)
        Call LinePt(TopWristPt, BottomWristPt, modStructures.udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
		
        Call AddLineBP(WaistRightDart, BUDartPoint)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25
        Call AddArcBP(BUDartPoint, dpP0, ShoulderRight)
		
        'draw a grainline on the side back at the arm depth
        dpP0.X = gdpBArmDepth.X - 4
        dpP0.Y = gdpBArmDepth.Y + 2
        dpP1.X = gdpBArmDepth.X - 4
        dpP1.Y = BackFinLength + 2
        Call DrawGrainline(dpP0, dpP1)
		
        Call DolmanUnderarmSeamBack(BArmDepth, BSideWaist, BottomWristPt, MidSidePt, lyUSBack, colUSBack)
		
        'drawing - draw the back bodice waist darts
        If modStructures.udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()
		
        'drawing- draw lines to shoulder seamline
        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        If modStructures.udtStyle.SleeveDetachable = True Then
            Call ConvertibleDolmanSleeveBack(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderLeft, MidSidePt, BArmDepth)
            If modStructures.udtStyle.SleeveCuff > 0 Then Call DolmanSleevePlacket(TopWristPt, BottomWristPt, lySleeveShortBack, colSleeveShortBack)
        Else
            Call DrawBackShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft) 'call back shoulder line
            gActiveCAD.SetLayer(-1, lyUSBack)
            gActiveCAD.SetColor(-1, colUSBack)
            If udtStyle.SleeveCuff = 0 Then
                Call DrawHemline(TopWristPt, BottomWristPt)
                Call DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
            Else
                Call AddLineBP(TopWristPt, BottomWristPt)
            End If
            If modStructures.udtStyle.SleeveCuff > 0 Then Call DolmanSleevePlacket(TopWristPt, BottomWristPt, lyUSBack, colUSBack)
        End If
		
        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        'Back side shoulder length
        gdBArmLength = LINELENGTH(ShoulderPt, BArmDepth) 'measure the back underarm seamline
		
        'drawing - draw the sides and backsides of the skirt
        If giGarmentType <> gtJumpsuit Then Call DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
		
        '----------------------------------------------------
        'draw the skirt backside
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)
        'label the side back
        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = Depth + 2
        gsPieceName = "Side Back"
        Call DrawText(dpP0, lyUSBack)
		
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUSBack, colUSBack, True)
		
        'drawing - add seamline to back 'Back side sleeve- sep piece
        '   Note the 1.5 separation is not needed
        If modStructures.udtStyle.SleeveDetachable = True Then
            ' With SleeveLength 10, a detachable sleeve moves to -42, the side back to -47 and the
            ' back to -54. Without one, -37 is only the starting offset and nothing moves there:
            ' the side back goes to -42 and the back to -49.
            dpP0.X = -(10 + ((modStructures.udtSetting.SleeveLength + 6) * 2))
            dpP0.Y = 0
            Call SeparatePieces(lySleeveShortBack, dpP0)
        Else
            dpP0.X = -(5 + ((modStructures.udtSetting.SleeveLength + 6) * 2))
        End If
        dpP0.X = dpP0.X - 5
        dpP0.Y = 0
        Call SeparatePieces(lyUSBack, dpP0)
		
        ' Saved before the last shift, so gdSideBackXOffset is the side back's offset and
        ' gdBackXOffset the back's.
        gdSideBackXOffset = dpP0.X
		
        dpP0.X = dpP0.X - 7
        dpP0.Y = 0
        Call SeparatePieces(lyUBack, dpP0)
		
        gdBackXOffset = dpP0.X
		
    End Sub
	
	
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '             Sheath Yoked Dolman Front and Back
    '
    'Drawing - Sheath yoked dolman sleeve
    '------------------------------------------------------------------------------------------
    '                Sheath Yoked Dolman Front and Back
    '==========================================================================================
    'For a simplified dolman the sleeve is the realistic portion. In the yoked dolmans the sleeve
    '  is the simplest of the pieces. Complexity in the front and back lies in the necklilne and
    '  shoulder area.
    'The underarm seam may be recreated using the same method used for the regular Dolman seamline.
    '  This construction is simple but uneven from the sleeve to the bodice. An argument for its
    '  use is its simplicity and ability to contain the bust point which poses a problem for many
    '  of the other methods (seams needed through the bust).
    '
    '-------------------------------------------------------------------------------------------
	
    Friend Sub SheathYokedDolmanFront()
		
        Dim FrontMidDropPt As modStructures.Point2d
        Dim YokeTuckPoint As modStructures.Point2d
		
        ' A yoke across the shoulders is cut at YokeTuckPoint. The yoke is drawn on layer 131 and
        ' the front below it on layer 100.
        Try
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj) 'Gets bust dart length
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetExtensions(FExtension, BExtension)
			
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
			
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
			
            ' Yoked styles take Depth from Cb / 2, not two thirds of Cf. Cb 16 and Armdrop 1 put
            ' FArmDepth.Y at 8 - 2 - 1 = 5.
            Depth = udtMeas.Cb / 2
			
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - modStructures.udtSetting.Armdrop
			
            NeckPt.X = modGlobals.gdpFNeckPt.X
            NeckPt.Y = modGlobals.gdpFNeckPt.Y
            ShoulderPt.X = modGlobals.gdpFShldPt.X
            ' ShoulderPt takes the neck point's Y, so the shoulder and sleeve top run parallel to
            ' the X axis in yoked styles.
            ShoulderPt.Y = modGlobals.gdpFNeckPt.Y
			
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
			
            Call Locate(NeckPt, ShoulderPt, modStructures.udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Call Locate(TopWristPt, NeckPt, modStructures.udtSetting.SleeveHemCir / 2, BottomWristPt)
            Call LinePt(TopWristPt, BottomWristPt, modStructures.udtSetting.SleeveHemCir / 2, -modGlobals.gdRAngle, BottomWristPt)
			
            LegLength = LINELENGTH(FArmDepth, FSideWaist)
            ' The drop point lies half the side seam length from FArmDepth toward the wrist: 4 for
            ' an 8 side seam.
            Call Locate(FArmDepth, BottomWristPt, LegLength / 2, FrontMidDropPt)
            YokeTuckPoint.X = 0
			
            ' Styles 1 and 4 put the yoke 1.5 past the drop point; styles 2 and 3 pull it back by
            ' FYokeDepth. A drop at 8 and a yoke depth of 2 give 9.5 or 7.5. Any other YokeStyle
            ' leaves YokeTuckPoint.Y at 0.
            Select Case modStructures.udtStyle.YokeStyle
                Case 1, 4
                    YokeTuckPoint.Y = FrontMidDropPt.Y + 1.5
                Case 2, 3
                    YokeTuckPoint.Y = FrontMidDropPt.Y + 1.5 - modStructures.udtSetting.FYokeDepth
            End Select
			
            '***neckline
            gActiveCAD.SetLayer(-1, lyYFront)
            gActiveCAD.SetColor(-1, colYFront)
            Call DrawYokeFrontNeckline(YokeTuckPoint.Y, BustAdj)
			
            'drawing - draw the short end/wrist/wrist seam
            Call AddLineBP(NeckPt, TopWristPt)
            Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            'make sure that starts at the correct place
            Call FilledRectangleMarking(ShoulderPt)
			
            'drawing - draw 'hem line
            If udtStyle.SleeveCuff = 0 Then
                Call DrawHemline(TopWristPt, BottomWristPt)
                Call DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, FrontMidDropPt)
            Else
                Call AddLineBP(TopWristPt, BottomWristPt)
            End If
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
			
            Call AddLineBP(BottomWristPt, FrontMidDropPt)
            Call FilledCircleMarking(FrontMidDropPt)
			
            ' The arc and yoke seam are drawn here on the yoke layer and again below on the front
            ' layer, so both pieces carry the shared edge.
            dpP0.X = ShoulderPt.X
            dpP0.Y = FrontMidDropPt.Y + 1.5
            dpP1.X = ShoulderPt.X - 0.25
            dpP1.Y = dpP0.Y
            'draw the arc used to determine the length of the yoke length
            Call AddArcBP(dpP0, dpP1, FrontMidDropPt)
			
            '***yoke seamline to create the modified Dolman sleeve edge.
            Select Case modStructures.udtStyle.YokeStyle
                Case 1, 3, 4
                    Call AddLineBP(dpP0, YokeTuckPoint)
                Case 2
                    dpP1.X = dpP0.X + 0.25
                    dpP1.Y = dpP0.Y
                    Call AddArcBP(dpP0, dpP1, YokeTuckPoint)
            End Select
			
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            Call DrawAlternateCenterFront(YokeTuckPoint, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)
            Call DrawBustPt(BustAdj)
			
            'modifies the side dolman edge based on the yoke 'drop' angle
            dpP0.X = ShoulderPt.X
            dpP0.Y = FrontMidDropPt.Y + 1.5
            dpP1.X = ShoulderPt.X - 0.25
            dpP1.Y = dpP0.Y
            'draw the arc used to determine the length of the yoke length
            Call AddArcBP(dpP0, dpP1, FrontMidDropPt)
			
            '#Var# - YokeStyle
            ' 1 = original Burda cut,    2 = Dolman only with fold, 3 = Dolman only
            ' 4 = Dolman only with Cirlce Marking
            Select Case modStructures.udtStyle.YokeStyle
                Case 1, 3, 4
                    Call AddLineBP(dpP0, YokeTuckPoint)
                    'Add a marking at the intersect point
                    '#Var# - YokeStyle
                    '   4 = Add a circle Marking at the intersection of the yoke and the dolman edge.
                    If udtStyle.YokeStyle = 4 Then
                        dpP0.X = YokeTuckPoint.X - 0.5
                        dpP0.Y = YokeTuckPoint.Y
                        Call CircleMarking(dpP0)
                    End If
                Case 2
                    dpP1.X = dpP0.X + 0.25
                    dpP1.Y = dpP0.Y
                    Call AddArcBP(dpP0, dpP1, YokeTuckPoint)
            End Select
			
            '#Var# - KimonoStyle Front & Back
            '         0 = pie piece,    1 = sheath sleeved,
            '         2 = sheath sleeve with gusset
            Select Case modStructures.udtStyle.KimonoStyle
                Case 1
                    'drawing- draw the front
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Call Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    Call LocateMid(P0, FrontMidDropPt, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Call Locate(P2, FArmDepth, LegLength / 2, P2)
                    Call AddArcBP(P0, P2, FrontMidDropPt)
                    ' WaistFit 3 makes the side seam run parallel to the Y axis below FArmDepth.
                    If modStructures.udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    Call AddLineBP(FSideWaist, P0)
                    Call FilledCircleMarking(P0)
                    Call FilledCircleMarking(FrontMidDropPt)
                Case 2
                    Call AddLineBP(FrontMidDropPt, FArmDepth)
                    Call Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    Call RectangleMarking(dpP0)
                    If modStructures.udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    Call AddLineBP(FSideWaist, FArmDepth)
                    Call Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                    Call DrawDiamondMarking(dpP0)
                    Call Locate(FArmDepth, FSideWaist, 3, P0)
                    Call Locate(FArmDepth, BottomWristPt, 3, P1)
                    Call LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    ' The slash marking runs 3 past the underarm corner, along the line halving
                    ' the angle between the sleeve and side legs.
                    Call Locate(P2, FArmDepth, LegLength + 3, P0)
                    Call DrawMarkings(FArmDepth, P0)
                    Call CircleMarking(P0)
            End Select
			
            If modStructures.udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            If giGarmentType <> gtJumpsuit Then Call DrawSheathFrontSkirt(FSideWaist, FHip)
			
            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = YokeTuckPoint.Y - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)
            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = YokeTuckPoint.Y + 4
            gsPieceName = "Yoke Front"
            Call DrawText(dpP0, lyYFront)
			
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyYFront, colYFront, True)
			
            If udtStyle.KimonoStyle = 2 Then Call DrawGusset()
			
            dpP0.X = 0
            dpP0.Y = 4
            ' Only the yoke moves, 4 along Y; the front keeps its place.
            Call SeparatePieces(lyYFront, dpP0)
			
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
		
    End Sub
	
    Friend Sub SheathYokedDolmanBack()
		
        ' Yoked back: yoke on layer 132 above LWaist, back on layer 104 below it, with the wrist
        ' placket drawn inline.
        Dim bLength As Double
        Dim LWaist As modStructures.Point2d
        Dim FrontMidDropPt As modStructures.Point2d
        Dim PlacketPt As modStructures.Point2d
        Dim PlacketTopPt As modStructures.Point2d
        Dim PlacketSidePt As modStructures.Point2d
        Dim PlacketMarkPt As modStructures.Point2d
		
        'Get the finished length of the garment
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
		
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetExtensions(FExtension, BExtension)
		
        '3a- bodice- draw bodice below the underarm, left of the 'Center Back
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - modStructures.udtSetting.Armdrop
		
        NeckPt.X = modGlobals.gdpBNeckPt.X
        NeckPt.Y = modGlobals.gdpBNeckPt.Y
        ShoulderPt.X = modGlobals.gdpBShldPt.X
        ShoulderPt.Y = modGlobals.gdpBNeckPt.Y
		
        ' gdFShLth is not set here; it carries the front shoulder length, so the front yoked
        ' routine must run first.
        Call Locate(NeckPt, ShoulderPt, modStructures.udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
		
        'drawing - draw the short end/wrist/wrist seam
        Call Locate(TopWristPt, ShoulderPt, modStructures.udtSetting.SleeveHemCir / 2, BottomWristPt)
        Call LinePt(TopWristPt, BottomWristPt, modStructures.udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
        ' FArmDepth and FSideWaist are not assigned in this routine. They keep whatever the last
        ' front routine left in the module fields, and the back drop point is found from them.
        LegLength = LINELENGTH(FArmDepth, FSideWaist)
        Call Locate(FArmDepth, BottomWristPt, LegLength / 2, FrontMidDropPt)
		
        ' LWaist sits at X = -gdBodyWidth, the same X that BArmDepth is measured back from.
        LWaist.X = -gdBodyWidth
		
        ' The yoke heights follow the front rule with BYokeDepth. Any other YokeStyle leaves
        ' LWaist.Y at 0.
        Select Case modStructures.udtStyle.YokeStyle
            Case 1, 4
                LWaist.Y = FrontMidDropPt.Y + 1.5
            Case 2, 3
                LWaist.Y = FrontMidDropPt.Y + 1.5 - modStructures.udtSetting.BYokeDepth
        End Select
		
        'draw neckline
        gActiveCAD.SetLayer(-1, lyYBack)
        gActiveCAD.SetColor(-1, colYBack)
        Call DrawYokeBackNeckline(LWaist.Y)
		
        'drawing - draw the short end/wrist/wrist seam
        Call AddLineBP(NeckPt, TopWristPt)
        Call FilledRectangleMarking(ShoulderPt) 'make sure that starts at the correct place
		
        'drawing - draw 'hem line
        If udtStyle.SleeveCuff = 0 Then
            Call DrawHemline(TopWristPt, BottomWristPt)
            Call DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, FrontMidDropPt)
        Else
            Call AddLineBP(TopWristPt, BottomWristPt)
        End If
		
        Call AddLineBP(BottomWristPt, FrontMidDropPt)
        Call FilledCircleMarking(FrontMidDropPt)
		
        dpP0.X = ShoulderPt.X
        dpP0.Y = FrontMidDropPt.Y + 1.5
        ' The back arc bulges 0.25 toward +X, opposite the front.
        dpP1.X = ShoulderPt.X + 0.25
        dpP1.Y = dpP0.Y
        'draw the arc used to determine the length of the yoke length
        Call AddArcBP(dpP0, dpP1, FrontMidDropPt)
		
        '#Var# - YokeStyle
        ' 1 = original Burda cut,    2 = Dolman only with fold, 3 = Dolman only
        ' 4 = Dolman only with Cirlce Marking
        Select Case modStructures.udtStyle.YokeStyle
            Case 1, 3, 4
                Call AddLineBP(dpP0, LWaist)
            Case 2
                dpP1.X = dpP0.X - 0.25
                dpP1.Y = dpP0.Y
                Call AddArcBP(dpP0, dpP1, LWaist)
        End Select
		
        ' The yoke seam is repeated on the back layer, so the back and the yoke both carry it.
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Call DrawAlternateCenterBack(LWaist, BackFinLength, HemAllowance, BExtension, 104, colUBack)
		
        dpP0.X = ShoulderPt.X
        dpP0.Y = FrontMidDropPt.Y + 1.5
        dpP1.X = ShoulderPt.X + 0.25
        dpP1.Y = dpP0.Y
        'draw the arc used to determine the length of the yoke length
        Call AddArcBP(dpP0, dpP1, FrontMidDropPt)
		
        '#Var# - YokeStyle
        ' 1 = original Burda cut,    2 = Dolman only with fold, 3 = Dolman only
        ' 4 = Dolman only with Cirlce Marking
        Select Case modStructures.udtStyle.YokeStyle
            Case 1, 3, 4
                Call AddLineBP(dpP0, LWaist)
            Case 2
                dpP1.X = dpP0.X - 0.25
                dpP1.Y = dpP0.Y
                Call AddArcBP(dpP0, dpP1, LWaist)
        End Select
		
        '#Var# - KimonoStyle Front & Back
        '         0 = pie piece,    1 = sheath sleeved,
        '         2 = sheath sleeve with gusset
        Select Case modStructures.udtStyle.KimonoStyle
            Case 1
                'drawing- draw the back
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                Call Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                Call LocateMid(P0, FrontMidDropPt, P2)
                LegLength = LINELENGTH(BArmDepth, P2)
                Call Locate(P2, BArmDepth, LegLength / 2, P2)
                Call AddArcBP(P0, P2, FrontMidDropPt)
                If modStructures.udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                Call AddLineBP(BSideWaist, P0)
                Call FilledCircleMarking(P0)
                Call FilledCircleMarking(FrontMidDropPt)
            Case 2
                Call AddLineBP(FrontMidDropPt, BArmDepth)
                Call Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                Call RectangleMarking(dpP0)
                If modStructures.udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                Call AddLineBP(BSideWaist, BArmDepth)
                Call Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
                Call DrawDiamondMarking(dpP0)
                Call Locate(BArmDepth, BSideWaist, 3, P0)
                Call Locate(BArmDepth, BottomWristPt, 3, P1)
                Call LocateMid(P0, P1, P2)
                LegLength = LINELENGTH(BArmDepth, P2)
                Call Locate(P2, BArmDepth, LegLength + 3, P0)
                Call DrawMarkings(BArmDepth, P0)
                Call CircleMarking(P0)
        End Select
        'drawing - draw 'hem line
        bLength = LINELENGTH(TopWristPt, BottomWristPt)
        ' This uses the same placket layout as DolmanSleevePlacket, drawn on the back layer.
        Call Locate(BottomWristPt, TopWristPt, bLength / 4, PlacketPt)
        Call Locate(BottomWristPt, TopWristPt, bLength / 4 - 0.5, PlacketSidePt)
        Call Locate(PlacketPt, TopWristPt, 1, PlacketTopPt)
        Call Locate(PlacketPt, TopWristPt, 1.5, PlacketMarkPt)
		
        '#Var# - SleevePlacket
        '        Type of placket used for the sleeve, Tailored  (dart & bar), Bias Bound, and Faced.
        Select Case modStructures.udtStyleText.SleevePlacket
            Case "Tailored"
                'Draw the dart that represents the tailored placket
                bLength = 4.5
                Call Locate(PlacketPt, TopWristPt, bLength, PlacketTopPt)
                Call LinePt(PlacketPt, PlacketTopPt, bLength, gdRAngle, PlacketTopPt)
                Call DrawDartLeg(PlacketPt, PlacketTopPt)
            Case "Bias Bound" 'contrasting placket
                'Draw the placket representative of the contrasting placket used
                Call Locate(PlacketPt, TopWristPt, 3, PlacketTopPt)
                Call LinePt(PlacketPt, PlacketTopPt, 3, gdRAngle, PlacketTopPt)
                Call Locate(PlacketPt, BottomWristPt, 0.125, PlacketSidePt)
                Call DrawDartLeg(PlacketTopPt, PlacketSidePt)
                Call FilledEaseCircleMarking(PlacketSidePt)
                Call Locate(PlacketPt, BottomWristPt, -0.125, PlacketSidePt)
                Call DrawDartLeg(PlacketTopPt, PlacketSidePt)
                Call DrawDartLeg(PlacketPt, PlacketTopPt)
            Case Else
                If modStructures.udtStyle.SleeveCuff > 0 Then
                    Select Case modStructures.udtStyle.SleeveCuff
                'faced placket, add a slash and circle at the point
                        Case 2 ' faced placket with slash
                            Call Locate(PlacketPt, TopWristPt, 3, PlacketTopPt)
                            Call LinePt(PlacketPt, PlacketTopPt, 3, gdRAngle, PlacketTopPt)
                            Call Locate(PlacketPt, BottomWristPt, 0.125, PlacketSidePt)
                            Call DrawDartLeg(PlacketTopPt, PlacketSidePt)
                            Call FilledEaseCircleMarking(PlacketSidePt)
                            Call Locate(PlacketPt, BottomWristPt, -0.125, PlacketSidePt)
                            Call DrawDartLeg(PlacketTopPt, PlacketSidePt)
                            Call DrawDartLeg(PlacketPt, PlacketTopPt)
                        Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18 'placket slash on a rectangle
                        Case Else
                            Call FilledEaseCircleMarking(PlacketPt)
                            Call EaseCircleMarking(PlacketTopPt)
                            Call EaseRectangleMarking(PlacketSidePt)
                            Call EaseRectangleMarking(PlacketMarkPt)
                    End Select
                End If
        End Select
		
        'drawing- draw the back bodice waist darts
        If modStructures.udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()
		
        'draw sheath-good for simple Dolman baseline cuts
        If giGarmentType <> gtJumpsuit Then Call DrawSheathBackSkirt(BSideWaist, BHip)
		
        '----------------------------------------------------
        'draw the skirt backside
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = LWaist.Y - 2
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = LWaist.Y + 4
        gsPieceName = "Yoke Back"
        Call DrawText(dpP0, lyYBack)
		
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyYBack, colYBack, True)
        ' The back and the yoke move to the same X, -32 for SleeveLength 10, and the yoke moves a
        ' further 4 along Y.
        dpP0.X = -((modStructures.udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 0
        Call SeparatePieces(lyUBack, dpP0)
        dpP0.X = -((modStructures.udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 4
        Call SeparatePieces(lyYBack, dpP0)
		
        gdBackXOffset = dpP0.X
		
    End Sub
	
    '==========================================================================================
    '                Sheath Princess Yoked Dolman Front & Back
    '------------------------------------------------------------------------------------------
	
    Friend Sub SheathYokedDolmanPrincessFront()
		
        Dim YokeTuckPoint As modStructures.Point2d
        Dim FrontMidDropPt As modStructures.Point2d
		
        ' Princess front with a yoke. The princess seam starts at the yoke seam rather than the
        ' shoulder, splitting the lower front into layers 100 and 102.
        Try
			
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj) 'Gets bust dart length
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetExtensions(FExtension, BExtension)
			
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
			
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
			
            Depth = udtMeas.Cb / 2
			
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - modStructures.udtSetting.Armdrop
			
            NeckPt.X = modGlobals.gdpFNeckPt.X
            NeckPt.Y = modGlobals.gdpFNeckPt.Y
            ShoulderPt.X = modGlobals.gdpFShldPt.X
            ShoulderPt.Y = modGlobals.gdpFNeckPt.Y
			
            FWDart = GetFrontDartWidth(FWaist, FHip)
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
			
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
			
            Call Locate(NeckPt, ShoulderPt, modStructures.udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Call Locate(TopWristPt, NeckPt, modStructures.udtSetting.SleeveHemCir / 2, BottomWristPt)
            Call LinePt(TopWristPt, BottomWristPt, modStructures.udtSetting.SleeveHemCir / 2, -modGlobals.gdRAngle, BottomWristPt)
			
            LegLength = LINELENGTH(FArmDepth, FSideWaist)
            Call Locate(FArmDepth, BottomWristPt, LegLength / 2, FrontMidDropPt)
            YokeTuckPoint.X = 0
            ' This variant has one yoke height only, 1.5 past the drop point, whatever YokeStyle
            ' is set.
            YokeTuckPoint.Y = FrontMidDropPt.Y + 1.5
			
            '***neckline
            gActiveCAD.SetLayer(-1, lyYFront)
            gActiveCAD.SetColor(-1, colYFront)
            Call DrawYokeFrontNeckline(YokeTuckPoint.Y, BustAdj)
			
            'drawing - draw the short end/wrist/wrist seam
            Call AddLineBP(NeckPt, TopWristPt)
            Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            'make sure that starts at the correct place
            Call FilledRectangleMarking(ShoulderPt)
			
            'drawing - draw 'hem line
            If udtStyle.SleeveCuff = 0 Then
                Call DrawHemline(TopWristPt, BottomWristPt)
                Call DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, FrontMidDropPt)
            Else
                Call AddLineBP(TopWristPt, BottomWristPt)
            End If
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
			
            Call AddLineBP(BottomWristPt, FrontMidDropPt)
            Call FilledCircleMarking(FrontMidDropPt)
			
            dpP0.X = ShoulderPt.X
            dpP0.Y = FrontMidDropPt.Y + 1.5
            dpP1.X = ShoulderPt.X - 0.25
            dpP1.Y = dpP0.Y
            'draw the arc used to determine the length of the yoke length
            Call AddArcBP(dpP0, dpP1, FrontMidDropPt)
			
            '***yoke seamline to create the modified Dolman sleeve edge.
            Call AddLineBP(dpP0, YokeTuckPoint)
			
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            Call DrawAlternateCenterFront(YokeTuckPoint, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)
            Call DrawBustPt(BustAdj)
			
            ' The princess seam starts at the yoke seam height, straight above FUDartPoint.
            ShoulderRight.X = FUDartPoint.X
            ShoulderRight.Y = YokeTuckPoint.Y
            ShoulderLeft.X = FUDartPoint.X
            ShoulderLeft.Y = YokeTuckPoint.Y
            Call AddLineBP(ShoulderRight, YokeTuckPoint)
			
            '#Var# - YokeStyle
            ' 1 = original Burda cut,    2 = Dolman only with fold, 3 = Dolman only
            ' 4 = Dolman only with circle marking
            If udtStyle.YokeStyle = 4 Then
                dpP0.X = YokeTuckPoint.X - 0.5
                dpP0.Y = YokeTuckPoint.Y
                Call CircleMarking(dpP0)
            End If
			
            Call AddLineBP(ShoulderRight, FUDartPoint)
            Call AddLineBP(FUDartPoint, WaistRightDart)
            Call Locate(FUDartPoint, ShoulderRight, 2, P0)
            Call Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)
			
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
			
            Call Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            Call AddLineBP(ShoulderLeft, P0)
            Call AddLineBP(WaistLeftDart, P1)
            ' With no torso darts, the side front edge is a straight line between the two markings
            ' instead of an arc.
            If modStructures.udtStyle.NumFTorsoDarts = 0 Then
                Call AddLineBP(P0, P1)
            Else
                Call AddArcBP(P0, P2, P1)
            End If
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)
            '***yoke seamline to create the modified Dolman sleeve edge.
            dpP0.X = ShoulderPt.X
            dpP0.Y = FrontMidDropPt.Y + 1.5
            dpP1.X = ShoulderPt.X - 0.25
            dpP1.Y = dpP0.Y
            'draw the arc used to determine the length of the yoke length
            Call AddArcBP(dpP0, dpP1, FrontMidDropPt)
            ' The side front's yoke edge runs from the shoulder arc to the princess seam.
            Call AddLineBP(dpP0, ShoulderLeft)
			
            '#Var# - KimonoStyle Front & Back
            '         0 = pie piece,    1 = sheath sleeved,
            '         2 = sheath sleeve with gusset
            Select Case modStructures.udtStyle.KimonoStyle
                Case 1
                    'drawing- draw the front
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Call Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    Call LocateMid(P0, FrontMidDropPt, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Call Locate(P2, FArmDepth, LegLength / 2, P2)
                    Call AddArcBP(P0, P2, FrontMidDropPt)
                    If modStructures.udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    Call AddLineBP(FSideWaist, P0)
                    Call FilledCircleMarking(P0)
                    Call FilledCircleMarking(FrontMidDropPt)
                Case 2
                    Call AddLineBP(FrontMidDropPt, FArmDepth)
                    Call Locate(FArmDepth, BottomWristPt, modStructures.udtSetting.SeamAll, dpP0)
                    Call RectangleMarking(dpP0)
                    If modStructures.udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    Call AddLineBP(FSideWaist, FArmDepth)
                    Call Locate(FArmDepth, FSideWaist, modStructures.udtSetting.SeamAll, dpP0)
                    Call DrawDiamondMarking(dpP0)
                    Call Locate(FArmDepth, FSideWaist, 3, P0)
                    Call Locate(FArmDepth, BottomWristPt, 3, P1)
                    Call LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Call Locate(P2, FArmDepth, LegLength + 3, P0)
                    Call DrawMarkings(FArmDepth, P0)
                    Call CircleMarking(P0)
            End Select
			
            '***grainline down the front center
            dpP0.X = FUDartPoint.X - 2
            ' The grainline runs 2 in from FUDartPoint on the centre front.
            dpP0.Y = ShoulderRight.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 2
            Call DrawGrainline(dpP0, dpP1)
			
            If modStructures.udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            If giGarmentType <> gtJumpsuit Then Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
			
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = YokeTuckPoint.Y - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)
            dpP0.X = ShoulderLeft.X - 3
            dpP0.Y = YokeTuckPoint.Y - 2
            ' The side front piece is also labelled "Front".
            gsPieceName = "Front"
            Call DrawText(dpP0, lyUSFront)
            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = YokeTuckPoint.Y + 4
            gsPieceName = "Yoke Front"
            Call DrawText(dpP0, lyYFront)
			
            If giGarmentType <> gtJumpsuit And modStructures.udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
            If giGarmentType <> gtJumpsuit And modStructures.udtSetting.SeamAll > 0 Then Call AddSeams(lyUSFront, colUSFront, True)
            If giGarmentType <> gtJumpsuit And modStructures.udtSetting.SeamAll > 0 Then Call AddSeams(lyYFront, colYFront, True)
			
            If udtStyle.KimonoStyle = 2 Then Call DrawGusset()
			
            dpP0.X = -4
            dpP0.Y = 0
            Call SeparatePieces(lyUSFront, dpP0)
            dpP0.X = 0
            dpP0.Y = 4
            Call SeparatePieces(lyYFront, dpP0)
			
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
		
    End Sub
	
    Friend Sub SheathYokedDolmanPrincessBack()
		
        ' Princess back with a yoke: yoke on layer 132, back on 104 and side back on 105, with the
        ' princess seam starting at the yoke seam.
        Dim bLength As Double
        Dim LWaist As modStructures.Point2d
        Dim FrontMidDropPt As modStructures.Point2d
        Dim PlacketPt As modStructures.Point2d
        Dim PlacketTopPt As modStructures.Point2d
        Dim PlacketSidePt As modStructures.Point2d
        Dim PlacketMarkPt As modStructures.Point2d
		
        'Get the finished length of the garment
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
		
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetExtensions(FExtension, BExtension)
		
        '3a- bodice- draw bodice below the underarm, left of the 'Center Back
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
		
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - modStructures.udtSetting.Armdrop
		
        BWDart = GetBackDartWidth(BWaist, BHip)
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0
		
        NeckPt.X = modGlobals.gdpBNeckPt.X
        NeckPt.Y = modGlobals.gdpBNeckPt.Y
        ShoulderPt.X = modGlobals.gdpBShldPt.X
        ShoulderPt.Y = modGlobals.gdpBNeckPt.Y
		
        Call Locate(NeckPt, ShoulderPt, modStructures.udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
		
        'drawing - draw the short end/wrist/wrist seam
        Call Locate(TopWristPt, ShoulderPt, modStructures.udtSetting.SleeveHemCir / 2, BottomWristPt)
        Call LinePt(TopWristPt, BottomWristPt, modStructures.udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
        ' FArmDepth and FSideWaist are the front values left in the module fields; this routine
        ' never sets them.
        LegLength = LINELENGTH(FArmDepth, FSideWaist)
        Call Locate(FArmDepth, BottomWristPt, LegLength / 2, FrontMidDropPt)
		
        LWaist.X = -gdBodyWidth
        ' The yoke is always 1.5 past the drop point here; YokeStyle is not read.
        LWaist.Y = FrontMidDropPt.Y + 1.5
		
        ' Both princess points share BUDartPoint.X at yoke height.
        ShoulderLeft.X = BUDartPoint.X
        ShoulderLeft.Y = LWaist.Y
        ShoulderRight.X = BUDartPoint.X
        ShoulderRight.Y = LWaist.Y
		
        'draw neckline
        gActiveCAD.SetLayer(-1, lyYBack)
        gActiveCAD.SetColor(-1, colYBack)
        Call DrawYokeBackNeckline(LWaist.Y)
		
        'drawing - draw the short end/wrist/wrist seam
        Call AddLineBP(NeckPt, TopWristPt)
        Call FilledRectangleMarking(ShoulderPt) 'make sure that starts at the correct place
		
        'drawing - draw 'hem line
        If udtStyle.SleeveCuff = 0 Then
            Call DrawHemline(TopWristPt, BottomWristPt)
            Call DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, FrontMidDropPt)
        Else
            Call AddLineBP(TopWristPt, BottomWristPt)
        End If
		
        Call AddLineBP(BottomWristPt, FrontMidDropPt)
		
        dpP0.X = ShoulderPt.X
        dpP0.Y = FrontMidDropPt.Y + 1.5
        dpP1.X = ShoulderPt.X + 0.25
        dpP1.Y = dpP0.Y
        'draw the arc used to determine the length of the yoke length
        Call AddArcBP(dpP0, dpP1, FrontMidDropPt)
        Call AddLineBP(dpP0, LWaist)
		
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Call DrawAlternateCenterBack(LWaist, BackFinLength, HemAllowance, BExtension, 104, colUBack)
		
        Call AddLineBP(ShoulderLeft, LWaist)
		
        Call AddLineBP(BUDartPoint, WaistLeftDart)
        Call AddLineBP(BUDartPoint, ShoulderLeft)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25
        Call AddArcBP(BUDartPoint, dpP0, ShoulderLeft)
		
        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
		
        dpP0.X = ShoulderPt.X
        dpP0.Y = FrontMidDropPt.Y + 1.5
        dpP1.X = ShoulderPt.X + 0.25
        dpP1.Y = dpP0.Y
        'draw the arc used to determine the length of the yoke length
        Call AddArcBP(dpP0, dpP1, FrontMidDropPt)
		
        Call AddLineBP(ShoulderRight, dpP0)
        Call AddLineBP(BUDartPoint, ShoulderRight)
        Call AddLineBP(WaistRightDart, BUDartPoint)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25
        Call AddArcBP(BUDartPoint, dpP0, ShoulderRight)
		
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = ShoulderRight.Y - 2
        dpP1.X = dpP0.X
        dpP1.Y = BackFinLength + 2
        Call DrawGrainline(dpP0, dpP1)
		
        '#Var# - KimonoStyle Front & Back
        '         0 = pie piece,    1 = sheath sleeved,
        '         2 = sheath sleeve with gusset
        Select Case modStructures.udtStyle.KimonoStyle
            Case 1
                'drawing- draw the back
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                Call Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                Call LocateMid(P0, FrontMidDropPt, P2)
                LegLength = LINELENGTH(BArmDepth, P2)
                Call Locate(P2, BArmDepth, LegLength / 2, P2)
                Call AddArcBP(P0, P2, FrontMidDropPt)
                If modStructures.udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                Call AddLineBP(BSideWaist, P0)
                Call FilledCircleMarking(P0)
                Call FilledCircleMarking(FrontMidDropPt)
            Case 2
                Call AddLineBP(FrontMidDropPt, BArmDepth)
                Call Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                Call RectangleMarking(dpP0)
                If modStructures.udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                Call AddLineBP(BSideWaist, BArmDepth)
                Call Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
                Call DrawDiamondMarking(dpP0)
                Call Locate(BArmDepth, BSideWaist, 3, P0)
                Call Locate(BArmDepth, BottomWristPt, 3, P1)
                Call LocateMid(P0, P1, P2)
                LegLength = LINELENGTH(BArmDepth, P2)
                Call Locate(P2, BArmDepth, LegLength + 3, P0)
                Call DrawMarkings(BArmDepth, P0)
                Call CircleMarking(P0)
        End Select
		
        'drawing - draw 'hem line
        bLength = LINELENGTH(TopWristPt, BottomWristPt)
        Call Locate(BottomWristPt, TopWristPt, bLength / 4, PlacketPt)
        Call Locate(BottomWristPt, TopWristPt, bLength / 4 - 0.5, PlacketSidePt)
        Call Locate(PlacketPt, TopWristPt, 1, PlacketTopPt)
        Call Locate(PlacketPt, TopWristPt, 1.5, PlacketMarkPt)
		
        '#Var# - SleevePlacket
        '        Type of placket used for the sleeve, Tailored  (dart & bar), Bias Bound, and Faced.
        Select Case modStructures.udtStyleText.SleevePlacket
            ' "Tailored" has no case of its own here and falls to Case Else, which depends on
            ' SleeveCuff.
            Case "Bias Bound" 'contrasting placket
                'Draw the placket representative of the contrasting placket used
                Call Locate(PlacketPt, TopWristPt, 3, PlacketTopPt)
                Call LinePt(PlacketPt, PlacketTopPt, 3, gdRAngle, PlacketTopPt)
                Call Locate(PlacketPt, BottomWristPt, 0.125, PlacketSidePt)
                Call DrawDartLeg(PlacketTopPt, PlacketSidePt)
                Call FilledEaseCircleMarking(PlacketSidePt)
                Call Locate(PlacketPt, BottomWristPt, -0.125, PlacketSidePt)
                Call DrawDartLeg(PlacketTopPt, PlacketSidePt)
                Call DrawDartLeg(PlacketPt, PlacketTopPt)
            Case Else
                If modStructures.udtStyle.SleeveCuff > 0 Then
                    Select Case modStructures.udtStyle.SleeveCuff
                    'faced placket, add a slash and circle at the point
                        Case 2 ' faced placket with slash
                            Call Locate(PlacketPt, TopWristPt, 3, PlacketTopPt)
                            Call LinePt(PlacketPt, PlacketTopPt, 3, gdRAngle, PlacketTopPt)
                            Call Locate(PlacketPt, BottomWristPt, 0.125, PlacketSidePt)
                            Call DrawDartLeg(PlacketTopPt, PlacketSidePt)
                            Call FilledEaseCircleMarking(PlacketSidePt)
                            Call Locate(PlacketPt, BottomWristPt, -0.125, PlacketSidePt)
                            Call DrawDartLeg(PlacketTopPt, PlacketSidePt)
                            Call DrawDartLeg(PlacketPt, PlacketTopPt)
                        Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18 'placket slash on a rectangle
                        Case Else
                            Call FilledEaseCircleMarking(PlacketPt)
                            Call EaseCircleMarking(PlacketTopPt)
                            Call EaseRectangleMarking(PlacketSidePt)
                            Call EaseRectangleMarking(PlacketMarkPt)
                    End Select
                End If
        End Select
		
        'drawing- draw the back bodice waist darts
        If modStructures.udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()
		
        'draw sheath-good for simple Dolman baseline cuts
        If giGarmentType <> gtJumpsuit Then Call DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
		
        '----------------------------------------------------
        'draw the skirt backside
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = LWaist.Y - 2
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = LWaist.Y - 2
        gsPieceName = "Side Back"
        Call DrawText(dpP0, lyUSBack)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = LWaist.Y + 4
        gsPieceName = "Yoke Back"
        Call DrawText(dpP0, lyYBack)
		
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUSBack, colUSBack, True)
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyYBack, colYBack, True)
		
        ' With SleeveLength 10 the back moves to -32, the side back to -20, and the yoke to -32,
        ' shifted 4 along Y.
        dpP0.X = -((modStructures.udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 0
        Call SeparatePieces(lyUBack, dpP0)
		
        ' Saved before the side back moves, so this is the back's offset.
        gdBackXOffset = dpP0.X
		
        dpP0.X = -(modStructures.udtSetting.SleeveLength * 2)
        dpP0.Y = 0
        Call SeparatePieces(lyUSBack, dpP0)
		
        gdSideBackXOffset = dpP0.X
		
        dpP0.X = -((modStructures.udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 4
        Call SeparatePieces(lyYBack, dpP0)
		
    End Sub
    '****************************************************************************************************
    '                       Sheath Dolman Cross Panel Front and Back
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'drawing - Sheath dolman cross panel front
    '



    Friend Sub SheathDolmanCrossPanelFront()
        'macro to draw a western dolman sleeve front 'with dart under arm
        'fms sheath dolman sleeve with front wrist placket             12/20/2012

        Try
            '------------------------------------------------------------------------------------------
            'begin cross panel dolman  sheath sleeve front side-dolman front sleeve with 1 seamline through elbow
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            ' Cross panel front. The front and side front are split at the princess seam, then the
            ' centre panel is drawn again on the mirrored side.
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            'drawing - draw the front and side front bodice from the Center Front

            Depth = udtMeas.Cb / 2
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - modStructures.udtSetting.Armdrop
            FWDart = GetFrontDartWidth(FWaist, FHip)
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            'drawing - draw shoulder line
            'Draw the neckline and shoulder for the front
            Dim FExtension As Double = 0
            Call GetExtensions(FExtension, BExtension)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            NeckPt.X = modGlobals.gdpFNeckPt.X
            NeckPt.Y = modGlobals.gdpFNeckPt.Y

            ShoulderPt.X = modGlobals.gdpFShldPt.X
            ShoulderPt.Y = modGlobals.gdpFShldPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Call Locate(NeckPt, ShoulderPt, modStructures.udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Call Locate(TopWristPt, NeckPt, modStructures.udtSetting.SleeveHemCir / 2, BottomWristPt)
            Call LinePt(TopWristPt, BottomWristPt, modStructures.udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            'Shoulder Line
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            'Let the location of the shoulder div be equally split between the two shoulder lines
            LegLength = LegLength / 2 + modStructures.udtSetting.ShoulderDartPos
            'ShoulderDivPt equivalent to the divided shoulder line. This is the
            '   Point that is used to divide the shoulder seams between the front and
            '   back panels.
            Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ShoulderLeft.X = ShoulderRight.X
            ShoulderLeft.Y = ShoulderRight.Y

            Call AddLineBP(NeckPt, ShoulderRight)
            Call AddLineBP(ShoulderRight, FUDartPoint)
            Call AddLineBP(FUDartPoint, WaistRightDart)

            ' The notch at the waist dart leg is 0.25 long, toward +X.
            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            Call DrawNotch(WaistRightDart, dpP1)

            Call Locate(FUDartPoint, ShoulderRight, 2, P0)
            Call Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            Call Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            Call AddLineBP(ShoulderLeft, P0)
            Call AddLineBP(WaistLeftDart, P1)
            Call AddArcBP(P0, P2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)

            Call AddLineBP(ShoulderLeft, ShoulderPt)
            Call AddLineBP(ShoulderPt, TopWristPt)

            Call FilledRectangleMarking(ShoulderPt) 'make sure that starts at the correct place

            'drawing - draw 'hem line
            If udtStyle.SleeveCuff = 0 Then
                Call DrawHemline(TopWristPt, BottomWristPt)
                Call DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, FArmDepth)
            Else
                Call AddLineBP(TopWristPt, BottomWristPt)
            End If

            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            'drawing- draw sheath-good for simple Dolman baseline cuts
            '#Var# - KimonoStyle Front & Back
            '         0 = pie piece,    1 = sheath sleeved,
            '         2 = sheath sleeve with gusset
            Select Case modStructures.udtStyle.KimonoStyle
                Case 1
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Call Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    Call Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
                    Call LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Call Locate(P2, FArmDepth, LegLength / 2, P2)
                    Call AddArcBP(P0, P2, P1)
                    Call AddLineBP(BottomWristPt, P1)
                    If modStructures.udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    Call AddLineBP(FSideWaist, P0)
                    Call FilledCircleMarking(P0)
                    Call FilledCircleMarking(P1)
                Case 2
                    Call AddLineBP(BottomWristPt, FArmDepth)
                    Call Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    Call RectangleMarking(dpP0)
                    If modStructures.udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    Call AddLineBP(FSideWaist, FArmDepth)
                    Call Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                    Call DrawDiamondMarking(dpP0)
                    Call Locate(FArmDepth, FSideWaist, 3, P0)
                    Call Locate(FArmDepth, BottomWristPt, 3, P1)
                    Call LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Call Locate(P2, FArmDepth, LegLength + 3, P0)
                    Call DrawMarkings(FArmDepth, P0)
                    Call CircleMarking(P0)
            End Select

            'drawing - draw a grainline on the side front at the arm depth
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 2
            Call DrawGrainline(dpP0, dpP1)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            If modStructures.udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            If giGarmentType <> gtJumpsuit Then Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

            dpP0.X = ShoulderRight.X + 3
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call DrawText(dpP0, lyUSFront)

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = 0
            dpP1.Y = FUDartPoint.Y
            Call DrawGrainline(dpP0, dpP1)

            ' The body side flag is set before the mirrored half is drawn.
            giFBodySide = 1

            ' Negating X in place mirrors these module points across X = 0 for the second half of
            ' the panel. Every later reader of these fields sees the mirrored values until a
            ' routine recomputes them.
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            FLDartPoint.X = -FLDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X
            WaistRightDart.X = -WaistRightDart.X

            dpP0.X = udtMeas.BustPoint
            dpP0.Y = udtMeas.BustDepth

            Call AddLineBP(NeckPt, FUDartPoint)

            Call AddLineBP(FUDartPoint, WaistRightDart)
            Call AddLineBP(WaistRightDart, FLDartPoint)

            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength
            Call AddLineBP(dpP1, FLDartPoint)

            ' On the mirrored side the notch points toward -X.
            dpP1.X = WaistRightDart.X - 0.25
            dpP1.Y = WaistRightDart.Y
            Call DrawNotch(WaistRightDart, dpP1)

            Call Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call FilledRectangleMarking(P1)

            Call FilledRectangleMarking(FLDartPoint)

            'bottom of front at center
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength
            ' For garment type 3 with ULength 4 the centre bottom is a solid line. Otherwise it is
            ' a marking, with hem-width markings when seams are on.
            If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                Call AddLineBP(dpP0, dpP1)
            Else
                Call DrawMarkings(dpP0, dpP1)
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = 0
                    ' The hem-width line sits HemWidth short of the finished length and reaches
                    ' SeamAll past the dart X. A finished length of 24 and a hem of 1.5 give 22.5.
                    dpP0.Y = FrontFinLength - udtSetting.HemWidth
                    dpP1.X = FUDartPoint.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    Call DrawMarkings(dpP0, dpP1)
                    dpP0.X = FUDartPoint.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = FUDartPoint.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    Call DrawMarkings(dpP0, dpP1)
                End If
            End If

            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUSFront, colUSFront, True)

            dpP0.X = -4
            dpP0.Y = 0
            ' The side front moves 4; the centre front stays in place.
            Call SeparatePieces(lyUSFront, dpP0)

            If modStructures.udtStyle.KimonoStyle = 2 Then Call DrawGusset()

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    '****************************************************************************************************
    '                       Convertible Sleeve
    ' Start at the Shoulder Point and draw the shoulder line out to the end of the sleeve. The sleeve is
    '   drown on centerline, therefore the end of the shoulder is just a square across from the original
    '   armscye top and the CF point.


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '=========================================================================================
    '               Create the Convertible Dolman Styles
    '   The sleeve is attached to shoulder line 'ShoulderDivPt, the side seam length is easily
    '   measured by dividing the sleeve length about 1/2 inch, and then the line is constructed
    '   by rotating the sleeve about the seam line (since the new armhole should be the same). A
    '   compass can be used to create the shoulderline as well, but this macro will calculate the
    '   length using the atan function.
    'A six inch long sleeve SleeveLength + 6">. A detached sleeve should be cintrolled with the
    '   selected sleeve length. No additional hem, hem is automatically added with the macro.

    '=========================================================================================
    Friend Sub ConvertibleDolmanSleeveFront(ByVal NeckPt As modStructures.Point2d, ByVal ShoulderPt As modStructures.Point2d, ByVal TopWristPt As modStructures.Point2d, _
                 ByVal BottomWristPt As modStructures.Point2d, ByVal MidShoulderPt As modStructures.Point2d, ByVal MidSidePt As modStructures.Point2d, _
                 ByVal FArmDepth As modStructures.Point2d)
        'draw a convertible dolman front sleeve. This sleeve is made longer for the cap sleeve and converted into
        '   the full length sleeve if the customer preferes. The sleeve MUST BE DRAWN IN THE EXACT CODE TO THE
        '   UNDERARM SEAM

        Dim ElbowDepth As Double = (modStructures.udtSetting.ButtonWidth * 2) + 0.375 'defines the length of the elbow dart, two buttons and 3/8 inch

        ' ShortTopPt uses the default short sleeve length, not the style's SleeveLength, so the
        ' break for the detachable part does not move when the sleeve length changes. It sits
        ' SleeveShortLen + 6 + shoulder length from NeckPt. All points come in ByVal, but the
        ' module fields ShortTopPt, ShortBottomPt, P0 and P1 are overwritten.
        Call Locate(NeckPt, ShoulderPt, modDefaultStructures.udtDefault.SleeveShortLen + 6 + gdFShLth, ShortTopPt)
        Call Locate(ShortTopPt, NeckPt, modStructures.udtSetting.SleeveHemCir / 2, ShortBottomPt)
        Call LinePt(ShortTopPt, ShortBottomPt, modStructures.udtSetting.SleeveHemCir / 2, -modGlobals.gdRAngle, ShortBottomPt)

        ' The short hem's bottom point is replaced by FindInt's result with the underarm line of
        ' the chosen style: to MidSidePt for style 1, to FArmDepth for style 2. For other
        ' KimonoStyle values it stays where LinePt put it, and no underarm piece is drawn.
        Select Case modStructures.udtStyle.KimonoStyle
            Case 1
                'Sheath sleeve, close fit
                Call FindInt(ShortTopPt, ShortBottomPt, BottomWristPt, MidSidePt, ShortBottomPt)

                Call AddLineBP(ShortBottomPt, MidSidePt)
            Case 2
                'Sheath sleeve with gusset
                Call FindInt(ShortTopPt, ShortBottomPt, BottomWristPt, FArmDepth, ShortBottomPt)

                Call AddLineBP(ShortBottomPt, FArmDepth)
        End Select

        'Use the short bottom point  to draw the width of the short sleeve
        Call DrawHemline(ShortTopPt, ShortBottomPt)

        ' This strip extends toward -X by ElbowDepth and is drawn before the layer changes, so it
        ' lands on the caller's active layer, the bodice. With ButtonWidth 0.5 it is 0.5 * 2 +
        ' 0.375 = 1.375 wide.
        P0.X = ShortTopPt.X - ElbowDepth
        P0.Y = ShortTopPt.Y
        P1.X = P0.X
        P1.Y = ShortBottomPt.Y
        ' With a shoulder placket, the top edge of the strip is left undrawn.
        If modStructures.udtStyle.ShoulderPlacket = False Then
            Call AddLineBP(ShortTopPt, P0)
        End If
        Call AddLineBP(ShortBottomPt, P1)
        Call AddLineBP(P0, P1)
        '       laylines to center the dart
        P0.X = ShortTopPt.X - ElbowDepth / 2
        P0.Y = ShortTopPt.Y
        P1.X = P0.X
        P1.Y = ShortBottomPt.Y
        Call DrawMarkings(P0, P1)

        ' From here on everything lands on the short sleeve layer, which stays active after
        ' return. Callers that draw more bodice lines must set their layer again.
        gActiveCAD.SetLayer(-1, lySleeveShort)
        gActiveCAD.SetColor(-1, colSleeveShort)
        ' The short hem line is drawn again on this layer, so both the bodice and the detached
        ' sleeve carry the join line.
        Call DrawHemline(ShortTopPt, ShortBottomPt)
        Call AddLineBP(BottomWristPt, ShortBottomPt)

        'drawing - draw 'hem line
        If modStructures.udtStyle.SleeveCuff = 0 Then
            Call DrawHemline(TopWristPt, BottomWristPt)
            Call DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
        Else
            Call AddLineBP(TopWristPt, BottomWristPt)
        End If

        ' The sleeve-side strip is narrower, ButtonWidth + 0.25 (0.75 for a 0.5 button), and
        ' extends toward +X, opposite the bodice strip.
        ElbowDepth = (modStructures.udtSetting.ButtonWidth) + 0.25
        P0.X = ShortTopPt.X + ElbowDepth
        P0.Y = ShortTopPt.Y
        P1.X = P0.X
        P1.Y = ShortBottomPt.Y
        If modStructures.udtStyle.ShoulderPlacket = False Then
            Call AddLineBP(ShortTopPt, P0)
        End If
        Call AddLineBP(ShortBottomPt, P1)
        Call AddLineBP(P0, P1)

        ' FDarts 8 selects the princess shoulder line, which also needs MidShoulderPt; every other
        ' value draws the plain dolman shoulder line.
        Select Case modStructures.udtStyle.FDarts
            Case 8
                Call DrawFrontShoulderLineDolmanPrincess(NeckPt, TopWristPt, MidShoulderPt, ShortTopPt)
            Case Else
                Call DrawFrontShoulderLineDolman(NeckPt, TopWristPt, ShortTopPt)
        End Select

        ' Seam allowance here depends only on SeamAll; the garment type is not checked.
        If modStructures.udtSetting.SeamAll > 0 Then Call AddSeams(lySleeveShort, colSleeveShort, True)

    End Sub


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Friend Sub ConvertibleDolmanSleeveBack(ByVal NeckPt As modStructures.Point2d, ByVal ShoulderPt As modStructures.Point2d, ByVal TopWristPt As modStructures.Point2d, _
                 ByVal BottomWristPt As modStructures.Point2d, ByVal MidShoulderPt As modStructures.Point2d, ByVal MidSidePt As modStructures.Point2d, ByVal BArmDepth As modStructures.Point2d)
        Dim ElbowDepth As Double 'length of the elbow dart, 2buttons+3/8 inch

        ' This mirrors the front routine. The wider strip goes toward +X on the caller's layer,
        ' and the narrower one toward -X on the back short sleeve layer.
        ElbowDepth = (modStructures.udtSetting.ButtonWidth * 2) + 0.375 'defines the length of the elbow dart, two buttons and 3/8 inch
        Call Locate(NeckPt, ShoulderPt, modDefaultStructures.udtDefault.SleeveShortLen + 6 + gdFShLth, ShortTopPt)
        Call Locate(ShortTopPt, NeckPt, modStructures.udtSetting.SleeveHemCir / 2, ShortBottomPt)
        Call LinePt(ShortTopPt, ShortBottomPt, modStructures.udtSetting.SleeveHemCir / 2, modGlobals.gdRAngle, ShortBottomPt)

        Select Case modStructures.udtStyle.KimonoStyle
            Case 1
                'Sheath sleeve, close fit
                Call FindInt(ShortTopPt, ShortBottomPt, BottomWristPt, MidSidePt, ShortBottomPt)
                Call AddLineBP(ShortBottomPt, MidSidePt)
            Case 2
                'Sheath sleeve with gusset
                Call FindInt(ShortTopPt, ShortBottomPt, BottomWristPt, BArmDepth, ShortBottomPt)
                Call AddLineBP(ShortBottomPt, BArmDepth)
        End Select

        Call DrawHemline(ShortTopPt, ShortBottomPt)

        P0.X = ShortTopPt.X + ElbowDepth
        P0.Y = ShortTopPt.Y
        P1.X = P0.X
        P1.Y = ShortBottomPt.Y
        If modStructures.udtStyle.ShoulderPlacket = False Then
            Call AddLineBP(ShortTopPt, P0)
        End If
        Call AddLineBP(ShortBottomPt, P1)
        Call AddLineBP(P0, P1)
        '       laylines to center the dart
        P0.X = ShortTopPt.X + ElbowDepth / 2
        P0.Y = ShortTopPt.Y
        P1.X = P0.X
        P1.Y = ShortBottomPt.Y
        Call DrawMarkings(P0, P1)

        gActiveCAD.SetLayer(-1, lySleeveShortBack)
        gActiveCAD.SetColor(-1, colSleeveShortBack)
        Call DrawHemline(ShortTopPt, ShortBottomPt)
        Call AddLineBP(BottomWristPt, ShortBottomPt)

        'drawing - draw 'hem line
        If modStructures.udtStyle.SleeveCuff = 0 Then
            Call DrawHemline(TopWristPt, BottomWristPt)
            Call DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
        Else
            Call AddLineBP(TopWristPt, BottomWristPt)
        End If

        ' The sleeve-side strip is ButtonWidth + 0.25 wide, toward -X, on the back short sleeve
        ' layer.
        ElbowDepth = (modStructures.udtSetting.ButtonWidth) + 0.25
        P0.X = ShortTopPt.X - ElbowDepth
        P0.Y = ShortTopPt.Y
        P1.X = P0.X
        P1.Y = ShortBottomPt.Y
        If modStructures.udtStyle.ShoulderPlacket = False Then
            Call AddLineBP(ShortTopPt, P0)
        End If
        Call AddLineBP(ShortBottomPt, P1)
        Call AddLineBP(P0, P1)

        ' BDarts 1 selects the princess back shoulder line; any other value draws a straight
        ' shoulder line.
        Select Case modStructures.udtStyle.BDarts
            Case 1
                Call DrawBackShoulderLineDolmanPrincess(NeckPt, TopWristPt, MidShoulderPt, ShortTopPt)
            Case Else 'Straight shoulder line
                Call DrawBackShoulderLineDolman(NeckPt, TopWristPt, ShortTopPt)
        End Select

        If modStructures.udtSetting.SeamAll > 0 Then Call AddSeams(lySleeveShortBack, colSleeveShortBack, True)

    End Sub


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '
    Friend Sub DolmanSleevePlacket(ByVal TopWristPt As modStructures.Point2d, ByVal BottomWristPt As modStructures.Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        'Draw the different types of sleeve placket, faced,  tailored, or bias bound

        Dim P1 As modStructures.Point2d
        Dim P2 As modStructures.Point2d
        Dim P3 As modStructures.Point2d
        Dim P4 As modStructures.Point2d
        Dim LegLength As Double

        ' Draws the wrist placket on the layer passed in, and leaves that layer active. Points are
        ' measured from BottomWristPt toward TopWristPt. A wrist line of 6 puts P1 at 1.5, P2 at
        ' 1.0, P3 1 beyond P1 and P4 1.5 beyond P1.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        LegLength = LINELENGTH(TopWristPt, BottomWristPt)

        Call Locate(BottomWristPt, TopWristPt, LegLength / 4, P1)
        Call Locate(BottomWristPt, TopWristPt, LegLength / 4 - 0.5, P2)
        Call Locate(P1, TopWristPt, 1, P3)
        Call Locate(P1, TopWristPt, 1.5, P4)

        '#Var# - SleevePlacket
        '        Type of placket used for the sleeve, Tailored  (dart & bar), Bias Bound, and Faced.
        Select Case modStructures.udtStyleText.SleevePlacket
            Case "Tailored"
                'Draw the dart that represents the tailored placket
                LegLength = 4.5
                Call Locate(P1, TopWristPt, LegLength, P3)
                Call LinePt(P1, P3, LegLength, modGlobals.gdRAngle, P3)
                Call DrawDartLeg(P1, P3)
            Case "Bias Bound" 'contrasting placket
                'Draw the placket representative of the contrasting placket used
                Call Locate(P1, TopWristPt, 3, P3)
                Call LinePt(P1, P3, 3, modGlobals.gdRAngle, P3)
                Call Locate(P1, BottomWristPt, 0.125, P2)
                Call DrawDartLeg(P3, P2)
                Call FilledEaseCircleMarking(P2)
                Call Locate(P1, BottomWristPt, -0.125, P2)
                Call DrawDartLeg(P3, P2)
                Call DrawDartLeg(P1, P3)
            Case Else
                ' SleeveCuff 0 draws nothing. The listed cuff values also draw nothing here, and
                ' every other cuff value gets ease markings at the four points.
                If modStructures.udtStyle.SleeveCuff > 0 Then
                    Select Case modStructures.udtStyle.SleeveCuff
                'faced placket, add a slash and circle at the point
                        Case 2 ' faced placket with slash
                            Call Locate(P1, TopWristPt, 3, P3)
                            Call LinePt(P1, P3, 3, modGlobals.gdRAngle, P3)
                            Call Locate(P1, BottomWristPt, 0.125, P2)
                            Call DrawDartLeg(P3, P2)
                            Call FilledEaseCircleMarking(P2)
                            Call Locate(P1, BottomWristPt, -0.125, P2)
                            Call DrawDartLeg(P3, P2)
                            Call DrawDartLeg(P1, P3)
                        Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18 'placket slash on a rectangle
                        Case Else
                            Call FilledEaseCircleMarking(P1)
                            Call EaseCircleMarking(P3)
                            Call EaseRectangleMarking(P2)
                            Call EaseRectangleMarking(P4)
                    End Select
                End If
        End Select

    End Sub


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '
    Friend Sub DolmanUnderarmSeamFront(ByVal FArmDepth As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByVal BottomWristPt As modStructures.Point2d, ByRef MidSidePt As modStructures.Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        'bodice below underarm, left of the centerback and to the side waist
        'and turn to the hipline.

        gActiveCAD.SetLayer(-1, iLayerNum)
        ' Only KimonoStyle 1 and 2 draw an underarm. For any other value nothing is drawn, and the
        ' ByRef FSideWaist and MidSidePt come back as they went in.
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case modStructures.udtStyle.KimonoStyle
            Case 1
                'drawing- draw the front
                LegLength = LINELENGTH(FArmDepth, FSideWaist)
                Call Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                Call Locate(FArmDepth, BottomWristPt, LegLength / 2, MidSidePt)
                Call LocateMid(P0, MidSidePt, P2)
                LegLength = LINELENGTH(FArmDepth, P2)
                ' Moving P2 by half its own distance to FArmDepth leaves it midway between the
                ' chord P0-MidSidePt and the corner. The arc through it rounds the underarm
                ' instead of reaching the corner.
                Call Locate(P2, FArmDepth, LegLength / 2, P2)
                Call AddArcBP(P0, P2, MidSidePt)
                ' With a detachable sleeve, the convertible sleeve routine draws the sleeve
                ' underarm lines itself, so the line to the wrist is skipped here.
                If udtStyle.SleeveDetachable = False And udtStyle.FYoke = False Then Call AddLineBP(BottomWristPt, MidSidePt)
                ' WaistFit 3 puts the side waist straight below P0, so the side seam runs
                ' vertically from P0. FSideWaist is ByRef, so the caller's point moves too, and
                ' the global copy is kept in step.
                If modStructures.udtStyle.WaistFit = 3 Then
                    FSideWaist.X = P0.X
                    modGlobals.gdpFSideWaist.X = FSideWaist.X
                End If
                Call AddLineBP(FSideWaist, P0)
                Call FilledCircleMarking(P0)
                Call FilledCircleMarking(MidSidePt)

            Case 2
                ' The gusset style keeps a sharp corner at FArmDepth. The rectangle on the sleeve
                ' leg and the diamond on the side leg sit SeamAll from the corner, so each gusset
                ' edge is matched to its own seam.
                If udtStyle.SleeveDetachable = False Then Call AddLineBP(BottomWristPt, FArmDepth)
                Call Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                Call RectangleMarking(dpP0)
                If modStructures.udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                Call AddLineBP(FSideWaist, FArmDepth)
                Call Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                Call DrawDiamondMarking(dpP0)
                Call Locate(FArmDepth, FSideWaist, 3, P0)
                ' MidSidePt, as returned to the caller for this style, is the point 3 along the
                ' sleeve underarm.
                Call Locate(FArmDepth, BottomWristPt, 3, MidSidePt)
                ' P0 and MidSidePt are both 3 from FArmDepth, so their midpoint lies on the line
                ' halving the underarm angle.
                P2 = LocateMid1(P0, MidSidePt)
                LegLength = LINELENGTH(FArmDepth, P2)
                ' Going from P2 through FArmDepth for LegLength + 3 lands 3 past the corner. The
                ' marking therefore runs 3 from FArmDepth along the halving line, away from both
                ' seams.
                Call Locate(P2, FArmDepth, LegLength + 3, P0)
                Call DrawMarkings(FArmDepth, P0)
                Call CircleMarking(P0)
        End Select

    End Sub


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '
    Friend Sub DolmanUnderarmSeamBack(ByVal BArmDepth As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByVal BottomWristPt As modStructures.Point2d, ByRef MidSidePt As modStructures.Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case modStructures.udtStyle.KimonoStyle
            Case 1
                'drawing - draw back underarm seam to the MidSide Point (intersect of bicep and armscye)
                'find the center of the arc to be drawn from the body to the dart
                '   Comment: The shape and location of the arc are completely dependent
                '   upon the style made. This location works for the 82 doll.
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                ' Same construction as the front: equal legs of half the side seam length, and the
                ' arc's middle point pulled halfway toward BArmDepth.
                Call Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                '   Comment: Ensure the second arc point falls on the ArmDepth to MidSidePt line.
                Call Locate(BArmDepth, BottomWristPt, LegLength / 2, MidSidePt)
                P2 = LocateMid1(P0, MidSidePt)
                LegLength = LINELENGTH(BArmDepth, P2)
                Call Locate(P2, BArmDepth, LegLength / 2, P2)
                Call AddArcBP(P0, P2, MidSidePt)
                ' Skipped for a detachable sleeve, because the convertible back sleeve draws these
                ' lines.
                If udtStyle.SleeveDetachable = False And udtStyle.BYoke = False Then Call AddLineBP(BottomWristPt, MidSidePt)
                ' The ByRef BSideWaist and the global back side waist both move straight below P0,
                ' so the back skirt starts from the vertical side seam.
                If modStructures.udtStyle.WaistFit = 3 Then
                    BSideWaist.X = P0.X
                    modGlobals.gdpBSideWaist.X = BSideWaist.X
                End If
                Call AddLineBP(BSideWaist, P0)
                Call FilledCircleMarking(P0)
                Call FilledCircleMarking(MidSidePt)

            Case 2
                If udtStyle.SleeveDetachable = False Then Call AddLineBP(BottomWristPt, BArmDepth)
                Call Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                Call RectangleMarking(dpP0)
                If modStructures.udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                Call AddLineBP(BSideWaist, BArmDepth)
                Call Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
                Call DrawDiamondMarking(dpP0)
                Call Locate(BArmDepth, BSideWaist, 3, P0)
                Call Locate(BArmDepth, BottomWristPt, 3, MidSidePt)
                P2 = LocateMid1(P0, MidSidePt)
                LegLength = LINELENGTH(BArmDepth, P2)
                Call Locate(P2, BArmDepth, LegLength + 3, P0)
                Call DrawMarkings(BArmDepth, P0)
                Call CircleMarking(P0)
        End Select

    End Sub


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Friend Sub DrawDolmanSleeveHemAllowance(ByVal TopWristPt As modStructures.Point2d, ByVal BottomWristPt As modStructures.Point2d, ByVal MidSidePt As modStructures.Point2d)
        'draw the hem allowance on the side seamline
        'Fms sheath dolman sleeve with hem allowance              1/13/2013
        Dim dAngle As Double 'angle that the dolman sleeve makes below 152 degrees (shape)

        ' The hem allowance starts from the point SleeveHemWidth along the underarm seam. dAngle
        ' is measured at BottomWristPt between that seam and the point straight along Y from it.
        ' P0, P1 and dpP1 are module fields and are overwritten here.
        Call Locate(BottomWristPt, MidSidePt, modStructures.udtSetting.SleeveHemWidth, P0)
        dpP1.X = BottomWristPt.X
        dpP1.Y = BottomWristPt.Y + modStructures.udtSetting.SleeveHemWidth
        dAngle = CalcAngle(BottomWristPt, dpP1, P0)
        ' The turn passed to LinePt is twice dAngle, negated, so the allowance edge is set by the
        ' slope of the underarm seam.
        Call LinePt(BottomWristPt, P0, modStructures.udtSetting.SleeveHemWidth, -(dAngle * 2), P0)
        ' The turned point is pulled back to exactly SleeveHemWidth from BottomWristPt, whatever
        ' length LinePt left.
        Call Locate(BottomWristPt, P0, modStructures.udtSetting.SleeveHemWidth, P0)
        '       Draws the cuff contrast panel and hem allowance.
        P1.X = P0.X
        P1.Y = TopWristPt.Y
        Call AddLineBP(TopWristPt, P1)
        Call AddLineBP(BottomWristPt, P0)
        Call AddLineBP(P0, P1)

    End Sub


End Module
