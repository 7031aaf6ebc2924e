''' <summary>
''' Draws the bodice pieces of a dress pattern into the active CAD drawing, one front or back
''' routine per neckline style: standard, one-shoulder, cowl, criss-cross wrap, tank, shoulder
''' cut-out and bandeau. Each routine follows the same path. It fetches the length, dart, chest,
''' waist and hip figures from shared helpers, builds its outline in the module's Point2d fields,
''' and draws lines and arcs with AddLineBP and AddArcBP. It then adds a label, seam allowances, an
''' optional belt and a piece offset. The fronts leave gdFSideseamLength, gdpFSideWaist and, in some
''' styles, gdFShLth in globals, and the backs read these so both side seams match in length. The
''' matching front is therefore meant to run before its back. Two-sided styles draw one half with
''' the body-side flag at 0, then negate or reflect the X values and draw the other half with the
''' flag at 1.
''' </summary>
Module modDressBodices

    ''' <summary>
    ''' These module-level points and numbers are shared by every routine below and keep their
    ''' values between calls. A routine overwrites the fields it needs and does not reset them, so a
    ''' field it never assigns still holds whatever an earlier routine left in it.
    ''' </summary>
    Dim CfWaistPt As Point2d  'Center Front Point
    Dim BWaistDartPt As Point2d  'Back Waist Dart Point
    Dim BLDartPoint As Point2d  'Back Lower Dart Point
    Dim BArmDepth As Point2d 'Back Arm Depth Point
    Dim BNeckPt As Point2d  'Back Neck Point
    Dim FSideHem As Point2d
    Dim BSideHem As Point2d
    Dim FSideHip As Point2d
    Dim BSideHip As Point2d
    Dim BUDartPoint As Point2d 'Back Upper Dart Point
    Dim DartPt As Point2d  'Extend Dart Point Temp
    Dim FArmDepth As Point2d 'Front Arm Depth
    Dim ArmscyeTop As Point2d 'Center Points
    Dim ArmscyeBottom As Point2d 'Center Points
    Dim ShoulderLeft As Point2d 'Shoulder to Dart Point
    Dim ShoulderRight As Point2d 'Shoulder to Arm Depth Point
    Dim NeckPt As Point2d 'Front and Back Neck Points
    Dim ShoulderPt As Point2d 'Front and Back Shoulder Points
    Dim LArmMid As Point2d 'Left Arm Markings
    Dim UarmMid As Point2d 'Upper Arm Marking
    ''' <summary>
    ''' This is the angle at FUDartPoint between SideTop and SideBottom, as returned by CalcAngle.
    ''' The criss-cross front turns the upper bodice by this angle to close the side dart, and turns
    ''' its mirrored half by twice the angle.
    ''' </summary>
    Dim SideDartAngle As Double
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d

    Dim WaistDartPt As Point2d
    Dim WaistDartCenter As Point2d
    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    Dim SideAtArm As Point2d
    Dim BChest As Double
    Dim BSideWaist As Point2d

    ''' <summary>
    ''' dpP0 is a scratch point. It serves as an arc's middle point, a label position and the
    ''' piece-separation offset, so read its value only right after the lines that set it.
    ''' </summary>
    Dim dpP0 As Point2d  'Dart Point
    Dim dpP1 As Point2d  'Rotate Dart Endpoint
    Dim dpP2 As Point2d  'Cut Dart Endpoint Temp
    Dim FChest As Double
    Dim Depth As Double
    Dim FWaist As Double
    Dim FSideWaist As Point2d
    Dim FUDartPoint As Point2d 'Upper Front Dart Point
    Dim LegLength As Double
    Dim Int1 As Point2d
    Dim Int2 As Point2d
    ''' <summary>
    ''' P0 to P7 are scratch points filled by LinePt, LocateMid and LocatePtArc. They only carry
    ''' values from one step to the next within a single routine.
    ''' </summary>
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim P6 As Point2d
    Dim P7 As Point2d
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim dAngle As Double
    Dim MidChest As Point2d
    Dim SideBottomLength As Double
    Dim SideTopLength As Double


    Dim BustAdj As Double
    Dim BWaist As Double
    Dim HemAllowance As Double

    Dim ShldNeck As Point2d
    Dim BShldArm As Point2d
    Dim MidShlth As Point2d

    Dim FExtension As Double
    Dim BExtension As Double
    Dim FLDartPoint As Point2d

    'One Shoulder Variables
    Dim RNeckPt As Point2d
    ''' <summary>
    ''' The R-prefixed points are X-negated copies of the working points, so the mirrored half can
    ''' be drawn while the originals stay intact. The L-prefixed back points are reflected about the
    ''' centre-back line at X = -gdBodyWidth.
    ''' </summary>
    Dim RShoulderPt As Point2d
    Dim LNeckPt As Point2d
    Dim LShoulderPt As Point2d
    Dim RFArmDepth As Point2d
    Dim RFSideWaist As Point2d
    Dim RBArmDepth As Point2d
    Dim RBSideWaist As Point2d
    Dim LBArmDepth As Point2d
    Dim LBSideWaist As Point2d
    Dim RArmscyeTop As Point2d
    Dim LArmscyeTop As Point2d
    Dim RArmscyeBottom As Point2d
    Dim LArmscyeBottom As Point2d
    Dim RUArmMid As Point2d
    Dim LUArmMid As Point2d
    Dim RLArmMid As Point2d
    Dim LLArmMid As Point2d
    Dim RFUDartPoint As Point2d

    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Draws the standard dress front. The order is measurements, side bust dart, empire front
    ''' darts, neckline, shoulder strap, armhole, optional upper darts, side seam, waistline, label,
    ''' seams and belt. Any exception is passed to GeneralError with this method's name, and
    ''' whatever was drawn before the error stays in the drawing.
    ''' </summary>
    Friend Sub DressFront()

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            'Calculations
            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll
            ' Depth is half the Cb measurement and sets the height of the piece label. For
            ' example, Cb 16 gives Depth 8 and a label at Y 10.
            Depth = udtMeas.Cb / 2

            'Bust Lines
            'Side Bust Dart
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            'Front Darts
            Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            ' Raising the arm depth by twice the bust adjustment comes after the empire dart step,
            ' which is not given FArmDepth. It therefore moves only the upper darts, armhole and
            ' side seam drawn later. For example, BustAdj 0.25 raises it by 0.5.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            'support for shoe length
            Call GetEmpireFinLength(FrontFinLength, BackFinLength)
            ' Blousing lowers the side waist by the set amount relative to where the dart step
            ' left it.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            'Neckline
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Shoulder Straps
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Call Locate(ShoulderPt, NeckPt, (-udtSetting.ShoulderLength), ShoulderPt)

            'Armscye Markings
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = (UarmMid.X + 0.25) - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

            'Front Darts
            Select Case udtStyle.FDarts
                Case 4, 5, 6, 7
                    'Upper Darts Value 1 included in the function
                    Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth,
                    SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
                Case Else
                    ArmscyeBottom.X = ArmscyeTop.X
                    ArmscyeBottom.Y = ArmscyeTop.Y
            End Select

            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            Call DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom,
            ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

            ' German (1) and Stole (2) keep the side dart open. The side seam is drawn as two
            ' segments around it, and its length is their sum, for example 3 + 4 = 7. Other styles
            ' draw one straight seam. gdFSideseamLength is the value the back routines use to
            ' place their arm depth.
            Select Case udtStyle.FDarts
                Case 1, 2 'German and Stole

                    ' Fit straight (WaistFit 3) puts the side waist directly below the dart's
                    ' lower leg, so the lower seam is vertical.
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X
                    Call AddLineBP(FArmDepth, SideTop)
                    Call AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case Else
                    'Added this if statement for Fit Straight
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    ' Style 11 shifts the side waist 3 units toward negative X. The back routines
                    ' shift theirs by +3.
                    If udtStyle.FDarts = 11 Then FSideWaist.X = FSideWaist.X - 3
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                    Call AddLineBP(FArmDepth, FSideWaist)
            End Select

            ' The side waist is published before EmpireFrontWaistline, which takes no arguments.
            ' The back routines also read this value.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            Call EmpireFrontWaistline()

            'Front Markings
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = ("Front")
            Call DrawStyleText(dpP0, lyUFront)

            'Seams
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)

            'Peplum/belt
            If udtStyle.ULength = 2 Then Call BeltFront()

        Catch ex As Exception
            ' The method name is read by reflection, so the error report names the routine that
            ' failed.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the standard back on the back layer. There is no Try block here, so an error goes to
    ''' the caller. The side seam is made as long as the front's gdFSideseamLength. At the end the
    ''' back layer is moved apart from the front, and the offset is kept in gdSloperXOffset and
    ''' gdBackXOffset.
    ''' </summary>
    Friend Sub DressBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        'Calculations
        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        ' GetBackSideWaist gives the starting side waist from the back chest, waist and hip
        ' figures. The dart step and the Locate calls below then move it.
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        ' Centre back lies at X = -gdBodyWidth, and the arm depth is BChest to its right. For
        ' example, a body width of 10 and BChest 9 give X = -(10 - 9) = -1.
        BArmDepth.X = (-(gdBodyWidth - BChest))
        BArmDepth.Y = Depth
        HemAllowance = udtSetting.SeamAll
        Depth = udtMeas.Cb / 2

        'Back Darts
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        'support for shoe length
        BSideWaist.Y = 0 - udtSetting.Blousing

        ' For ULength 3 or 2, the side waist is moved with Locate using BackFinLength, which
        ' extends the side line.
        If udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
            Call Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
        End If

        ' The arm depth is set again by measuring the front's side-seam length from the side waist
        ' toward it. This gives equal front and back side seams. For example, a front seam of 7
        ' puts BArmDepth 7 from BSideWaist.
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        'support for shoe length
        Call GetEmpireFinLength(FrontFinLength, BackFinLength)
        ' Back waist style 1 overrides the side waist height with BackFinLength itself.
        If udtStyle.BWaistStyle = 1 Then BSideWaist.Y = BackFinLength

        'Neckline
        Call DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)

        ' Layer and colour are set again after the neckline call, so the lines that follow land on
        ' the back layer whatever the call left active.
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        'Shoulder Line
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' A newly created Point2d fills the neck-point slot of both the shoulder-line and armhole
        ' calls.
        Dim emptyPoint As New Point2d ' Create an empty Point2d object
        Call DrawBackShoulderLine(emptyPoint, ShoulderPt)

        'Shoulder Strap Marking
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75

        'Armscye Markings
        ArmscyeTop.X = (UarmMid.X - 0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        'Backside Waist
        'Added this for Fit Straight
        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X

        'Fringe Straight
        If udtStyle.FDarts = 11 Then BSideWaist.X = BSideWaist.X + 3

        ' The side waist is published before the armhole and waistline are drawn, because
        ' EmpireBackWaistline takes no arguments.
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        Call DrawBackArmhole(emptyPoint, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)
        Call AddLineBP(BArmDepth, BSideWaist)
        Call EmpireBackWaistline()

        'Back Marking
        dpP0.X = (-(gdBodyWidth - 3))
        dpP0.Y = (Depth) + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)

        'Seam Allowances
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)

        'Peplum/belt
        If udtStyle.ULength = 2 Then
            Call BeltBack()
        End If

        ' The offset is computed and the back layer moved by it. The same X is stored as both the
        ' sloper and back offsets, which later placement code reads.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws a one-shoulder front. With giFBodySide 0 it draws the shouldered half with shoulder
    ''' line, armhole, darts, side seam and waistline. It then negates the X of the side and armhole
    ''' points and, with giFBodySide 1, draws the bare half. That half has an arc from the neck
    ''' point to the mirrored arm depth instead of a shoulder. NeckPt and ShoulderPt are not
    ''' negated, so the bare-side arc starts from the original neck point.
    ''' </summary>
    Friend Sub DressOneShoulderFront()

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Depth = udtMeas.Cb / 2

            'Bust Lines
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            'Front Darts
            Depth = udtMeas.Cb / 2
            Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing


            Call GetEmpireFinLength(FrontFinLength, BackFinLength)

            ' No neckline is drawn. CalcNeckline and CalcNeckShoulderPoints run before gdpFNeckPt
            ' and gdpFShldPt are read into the working points.
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Armscye Markings
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = (UarmMid.X + 0.25) - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            ' The lower armhole mid mark sits 0.25 below ArmscyeTop. It is set here because the
            ' mirrored half reuses it.
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' Only styles 4 to 6 get upper darts here. Style 7, which DressFront includes, falls
            ' to the case that joins the two armhole points.
            Select Case udtStyle.FDarts
                Case 4, 5, 6
                    'Upper Darts Value 1 included in the function 
                    Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth,
                    SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
                Case Else
                    ArmscyeBottom.X = ArmscyeTop.X
                    ArmscyeBottom.Y = ArmscyeTop.Y
            End Select

            Call DrawBustPt(BustAdj)

            'Draw the shoulder line (no mirror)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            ' Right after the shoulder line is drawn, its handle is fetched as the last entity
            ' into glEHandle0 and tagged with SetDoNotCopyXData. This must come before the armhole
            ' is drawn, or Last would return a different entity.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            Call DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom,
            ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

            ' Cases 1 and 2 run the same steps. Either way, the side seam length is the sum of its
            ' two segments around the dart.
            Select Case udtStyle.FDarts
                Case 1 'German
                    Call AddLineBP(FArmDepth, SideTop)
                    Call AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case 2 'Stole
                    Call AddLineBP(FArmDepth, SideTop)
                    Call AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case Else
                    'Added this if statment for Fit Straight
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    'Fringe Straight
                    If udtStyle.FDarts = 11 Then FSideWaist.X = FSideWaist.X - 3
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

                    Call AddLineBP(FArmDepth, FSideWaist)
            End Select
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            Call EmpireFrontWaistline()

            'Mirror the Other Side
            giFBodySide = 1
            Call DrawBustPt(BustAdj)
            ArmscyeTop.X = -(ArmscyeTop.X)
            ArmscyeBottom.X = -(ArmscyeBottom.X)
            FArmDepth.X = -(FArmDepth.X)
            SideTop.X = -(SideTop.X)
            SideBottom.X = -(SideBottom.X)
            SideDartPt.X = -(SideDartPt.X)
            SideDartCenter.X = -(SideDartCenter.X)
            FSideWaist.X = -(FSideWaist.X)
            FUDartPoint.X = -(FUDartPoint.X)
            UarmMid.X = -(UarmMid.X)
            LArmMid.X = -(LArmMid.X)

            'Back Armhole
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y + 0.05

            Call AddArcBP(NeckPt, dpP0, FArmDepth)

            Select Case udtStyle.FDarts
                Case 1, 2 'German and Stole
                    ' On the mirrored half only German and Stole draw the side dart, and here the
                    ' global neck point is passed in place of NeckPt.
                    Call DrawFrontUpperDarts(gdpFNeckPt, FUDartPoint, SideTop, SideBottom,
                     ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)
                    Call AddLineBP(FArmDepth, SideTop)
                    Call AddLineBP(SideBottom, FSideWaist)
                    gdFSideseamLength = LINELENGTH(SideBottom, FSideWaist) + LINELENGTH(FArmDepth, SideTop)
                Case Else
                    Call AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select

            ' The waistline is drawn again with the body-side flag at 1, which gives the mirrored
            ' half its own waist.
            Call EmpireFrontWaistline()

            'Front Marking
            dpP0.X = -(3)
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

            'Seams
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)

            'Peplum/belt
            If udtStyle.ULength = 2 Then Call BeltFront()

            'Switch the dart points back
            gdpEmpireFRDart.X = -(gdpEmpireFRDart.X)
            gdpEmpireFLDart.X = -(gdpEmpireFLDart.X)

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the one-shoulder back. The shouldered half is drawn first: side waist set from the
    ''' front seam length, darts, a shortened shoulder line, armhole, side seam and waistline. Then
    ''' a mirrored half is reflected about centre back, X = -gdBodyWidth, with an arc from the neck
    ''' point to the reflected arm depth. No Try block is used.
    ''' </summary>
    Friend Sub DressOneShoulderBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        giBBodySide = 0

        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2

        BArmDepth.X = (-(gdBodyWidth - BChest))
        BArmDepth.Y = Depth

        ' The side waist is placed the front's seam length from the arm depth before the darts, so
        ' the dart step starts from a matching side length.
        Call Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideWaist)

        'Back Darts
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing

        'Neckline Points
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' The arm depth is reset and measured back up from the side waist, which blousing has just
        ' moved. This keeps the seam at the front's length.
        BArmDepth.X = (-(gdBodyWidth - BChest))
        BArmDepth.Y = Depth

        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' The neck point is moved to the front shoulder length from the shoulder, then lowered
        ' 0.25, so the back shoulder matches the front.
        Call Locate(ShoulderPt, NeckPt, gdFShLth, NeckPt)
        NeckPt.Y = NeckPt.Y - 0.25

        Call AddLineBP(NeckPt, ShoulderPt)

        'Shoulder Strap Marking
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75

        'Armscye Markings
        ArmscyeTop.X = (UarmMid.X - 0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        'Back Armhole
        Call DrawBackArmhole(BNeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)

        'Added this for Fit Straight
        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X

        'BackSide Waist
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y

        Call AddLineBP(BSideWaist, BArmDepth)

        ' The side seam, the last entity drawn, is tagged the same way as the front's shoulder
        ' line. The call comes directly after AddLineBP for that reason.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)

        Call EmpireBackWaistline()

        'Mirror the other side
        giBBodySide = 1
        ' This reflects BArmDepth about X = -gdBodyWidth. With width 10 and BChest 9, BArmDepth.X
        ' is -1 and LBArmDepth.X is -19, each 9 from centre back.
        LBArmDepth.X = (-(gdBodyWidth + BChest))
        LBArmDepth.Y = BArmDepth.Y

        ' This reflects the published side waist about centre back: -(2W - |x|). With W 10 and x
        ' -1.5 the result is -18.5, so both points are 8.5 from -10.
        LBSideWaist.X = (-(gdBodyWidth - (Math.Abs(gdpBSideWaist.X)) + gdBodyWidth))
        LBSideWaist.Y = BSideWaist.Y

        dpP0.X = (LBArmDepth.X) + 0.25
        dpP0.Y = (LBArmDepth.Y) + 0.05

        ' The reflected half has no shoulder. An arc goes from the neck point to the reflected arm
        ' depth through a point 0.25 inward and 0.05 up.
        Call AddArcBP(NeckPt, dpP0, LBArmDepth)

        'Back Side Waist
        Call AddLineBP(LBArmDepth, LBSideWaist)

        Call EmpireBackWaistline()

        'Back Marking
        dpP0.X = (-(gdBodyWidth - 3))
        dpP0.Y = (Depth) + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)

        'Seam Allowances
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)

        If udtStyle.ULength = 2 Then Call BeltBack()

        ' The back darts are computed once more after the pieces are separated.
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws a cowl front. The first half gets a neckline, standard shoulder, armhole, cowl upper
    ''' darts, side seam and waistline. The second half is built from X-negated points, with a neck
    ''' point picked by neckline code. It is followed by two facing outlines, a 45° grainline and
    ''' seams. Errors go to GeneralError.
    ''' </summary>
    Friend Sub DressCowlFront()

        Dim BSide As Point2d
        Dim pt3 As Point2d

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Depth = udtMeas.Cb / 2

            'Bust Lines
            'Side Bust Dart
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            'Front Darts
            Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            'support for shoe length
            Call GetEmpireFinLength(FrontFinLength, BackFinLength)

            'Neckline
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Armscye Markings
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = (UarmMid.X + 0.25) - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y

            ' The shoulder length is stored globally here. It is also the leg length of both
            ' facing outlines drawn below.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'Upper Front Darts
            Call CalcCowlUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint,
                    UarmMid, LArmMid, FArmDepth, SideDartAngle, ArmscyeTop, ArmscyeBottom)

            ' Depth is assigned again with the same Cb/2 value.
            Depth = udtMeas.Cb / 2

            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            Call AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Call EmpireFrontWaistline()


            'Front Marking
            dpP0.X = FArmDepth.X + 6
            dpP0.Y = ArmscyeTop.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

            'Mirror the Other Side
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 1
            Call DrawBustPt(BustAdj)

            'Shoulder and Neckline
            '****************************
            '            NECKLINE SWITCH    
            '****************************
            Select Case udtStyle.FNeckline
                ' Neckline 20 mirrors the neck point at the same height, and 33 mirrors it 3 units
                ' lower, which gives the two sides different neck depths.
                Case 20
                    BSide.X = -(NeckPt.X)
                    BSide.Y = NeckPt.Y
                Case 33
                    BSide.X = -(NeckPt.X)
                    BSide.Y = NeckPt.Y - 3

            End Select

            pt3.X = -(ShoulderPt.X)
            pt3.Y = ShoulderPt.Y
            ArmscyeBottom.X = -(ArmscyeBottom.X)

            'Front Points 

            FArmDepth.X = -(FArmDepth.X)
            FSideWaist.X = -(FSideWaist.X)
            WaistRightDart.X = -(WaistRightDart.X)
            WaistLeftDart.X = -(WaistLeftDart.X)
            WaistDartPt.X = -(WaistDartPt.X)
            WaistDartCenter.X = -(WaistDartCenter.X)
            FUDartPoint.X = -(FUDartPoint.X)
            UarmMid.X = -(UarmMid.X)
            ' After ArmscyeBottom is negated, the lower mid mark takes its X instead of its own
            ' negated X. It keeps the Y it had, 0.25 below ArmscyeTop.
            LArmMid.X = (ArmscyeBottom.X)

            Call DrawFrontShoulderLine(BSide, pt3, ShoulderRight, ShoulderLeft)

            'Front Armhole Lines
            Call AddArcBP(pt3, UarmMid, ArmscyeBottom)
            Call AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            Call FilledRectangleMarking(ArmscyeBottom)

            'Draw the Front Side Waist
            Call AddLineBP(FArmDepth, FSideWaist)
            Call EmpireFrontWaistline()
            Call DrawMarkings(NeckPt, BSide)

            'neckline facing  (with facing width)
            LegLength = gdFShLth
            dpP1.X = NeckPt.X - LegLength
            dpP1.Y = NeckPt.Y
            dAngle = CalcAngle(NeckPt, dpP1, ShoulderPt)
            Call LinePt(NeckPt, dpP1, LegLength, -dAngle, P0)
            Call AddLineBP(P0, NeckPt)
            dpP0.X = -0.25
            dpP0.Y = NeckPt.Y + (udtSetting.FacingWidth * 2)
            dpP1.X = 0
            dpP1.Y = NeckPt.Y + (udtSetting.FacingWidth * 2)
            Call AddArcBP(P0, dpP0, dpP1)
            ' The second facing repeats these steps from BSide with the horizontal leg and the arc
            ' offset to the right, mirroring the first.
            dpP1.X = BSide.X + LegLength
            dpP1.Y = BSide.Y
            dAngle = CalcAngle(BSide, dpP1, pt3)
            Call LinePt(BSide, dpP1, LegLength, -dAngle, P0)
            Call AddLineBP(P0, BSide)
            dpP0.X = 0.25
            dpP0.Y = BSide.Y + (udtSetting.FacingWidth * 2)
            dpP1.X = 0
            dpP1.Y = BSide.Y + (udtSetting.FacingWidth * 2)
            Call AddArcBP(P0, dpP0, dpP1)

            'Grainline
            dpP0.X = -((FChest - 2))
            dpP0.Y = FSideWaist.Y + 1
            dpP1.X = FChest + 2
            dpP1.Y = FSideWaist.Y + 1
            Call LinePt(dpP0, dpP1, -FChest * 2, -DEG2RAD(-45), dpP1)
            dpP0.X = dpP0.X + 1
            dpP1.X = dpP1.X + 1
            Call DrawGrainline(dpP0, dpP1)

            'Seam allowance
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)


            'Switch the dart points back
            gdpEmpireFRDart.X = -(gdpEmpireFRDart.X)
            gdpEmpireFLDart.X = -(gdpEmpireFLDart.X)

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a criss-cross wrap front. The upper bodice is turned about the bust point by the side
    ''' dart angle so the dart closes. The first half is drawn with a straight waist line to centre
    ''' front. The mirrored half is turned by twice the angle, and its side seam opens at its
    ''' midpoint with dot markings. Errors go to GeneralError.
    ''' </summary>
    Friend Sub DressCrissCrossFront()

        ' This local FExtension hides the module field of the same name, so GetExtensions below
        ' fills the local copy.
        Dim FExtension As Double

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            'Bust Lines
            'Side Bust Dart
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            Depth = udtMeas.Cb / 2

            Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            Call GetEmpireFinLength(FrontFinLength, BackFinLength)

            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            'Shoulder Strap
            Call GetExtensions(FExtension, BExtension)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            'CHANGE THE LAYER
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Armscye Markings
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = (UarmMid.X + 0.25) - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25


            'Front Darts
            'rotate the upper points of the box up so
            'the two sides of the box will line up
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            Call LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            Call LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            Call LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            Call LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, NeckPt)
            Call LinePt(FUDartPoint, NeckPt, LegLength, SideDartAngle, NeckPt)

            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y

            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            Call AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Instead of EmpireFrontWaistline, each half gets a straight waist line from centre
            ' front (X 0) to the side waist.
            dpP0.X = 0
            dpP0.Y = FSideWaist.Y
            Call AddLineBP(dpP0, FSideWaist)

            'Mirror the Other Side
            giFBodySide = 1
            Call DrawBustPt(BustAdj)

            ArmscyeTop.X = -(ArmscyeTop.X)
            FArmDepth.X = -(FArmDepth.X)
            SideTop.X = -(SideTop.X)
            SideBottom.X = -(SideBottom.X)

            SideDartPt.X = -(SideDartPt.X)
            SideDartCenter.X = -(SideDartCenter.X)

            FSideWaist.X = -(FSideWaist.X)
            FUDartPoint.X = -(FUDartPoint.X)
            UarmMid.X = -(UarmMid.X)
            LArmMid.X = -(LArmMid.X)

            ' On the mirrored half, P0 is the side seam's midpoint. The arm depth and P0 are
            ' turned by twice the dart angle, and the turned midpoint becomes P1. The upper seam
            ' runs to P1 and the lower seam to P0, joined by a small arc. Filled circles mark P0
            ' and P1 as matching points.
            Call LocateMid(FArmDepth, FSideWaist, P0)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle * 2, FArmDepth)

            LegLength = LINELENGTH(FUDartPoint, P0)
            Call LinePt(FUDartPoint, P0, LegLength, SideDartAngle * 2, P1)

            'Back Armhole
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y

            Call AddArcBP(NeckPt, dpP0, FArmDepth)

            Call AddLineBP(FArmDepth, P1)
            Call AddLineBP(FSideWaist, P0)
            dpP0.X = P0.X + 0.1
            dpP0.Y = P0.Y + 0.25
            Call AddArcBP(P0, dpP0, P1)

            Call FilledCircleMarking(P0)
            Call FilledCircleMarking(P1)

            dpP0.X = 0
            dpP0.Y = FSideWaist.Y
            Call AddLineBP(dpP0, FSideWaist)

            'Seams
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)


            'Front Marking
            dpP0.X = (-3)
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)


        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the criss-cross front without dart rotation. The first half uses its points as
    ''' computed and may add torso waist darts. On the mirrored half the arm depth is pulled down to
    ''' half the side-seam length from the waist, so the wrap edge runs from the neck point to a
    ''' lower side point.
    ''' </summary>
    Friend Sub DressCrissCrossNoDarts()

        Dim FExtension As Double

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            'Bust Lines
            'Side Bust Dart
            Depth = udtMeas.Cb / 2
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            'Front Darts
            Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            Call GetEmpireFinLength(FrontFinLength, BackFinLength)

            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            Call GetExtensions(FExtension, BExtension)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Armscye Markings
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = (UarmMid.X + 0.25) - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y


            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            Call AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = 0
            dpP0.Y = FSideWaist.Y
            Call AddLineBP(dpP0, FSideWaist)

            'Front Marking
            dpP0.X = (-3)
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

            ' Front torso waist darts are drawn only when at least one is requested, and only
            ' once, before the mirror step.
            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If

            'Mirror the Other Side
            giFBodySide = 1
            'CHANGE THE LAYER
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            ArmscyeTop.X = -(ArmscyeTop.X)
            FArmDepth.X = -(FArmDepth.X)
            SideTop.X = -(SideTop.X)
            SideBottom.X = -(SideBottom.X)

            SideDartPt.X = -(SideDartPt.X)
            SideDartCenter.X = -(SideDartCenter.X)

            FSideWaist.X = -(FSideWaist.X)
            FUDartPoint.X = -(FUDartPoint.X)
            UarmMid.X = -(UarmMid.X)
            LArmMid.X = -(LArmMid.X)

            'Back Armhole
            Call Locate(FSideWaist, FArmDepth, gdFSideseamLength / 2, FArmDepth)
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y + 0.05

            Call AddArcBP(NeckPt, dpP0, FArmDepth)

            Call AddLineBP(FArmDepth, FSideWaist)

            dpP0.X = 0
            dpP0.Y = FSideWaist.Y
            Call AddLineBP(dpP0, FSideWaist)

            'Seams
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the tank back. It follows DressBack for measurements, darts and side seam, but draws
    ''' the armhole itself as two arcs. The arc lengths are kept in gdBArmTop, gdBArmBot and their
    ''' sum gdBArmLength for later use. No Try block is used.
    ''' </summary>
    Friend Sub DressTankBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        'Calculations
        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        HemAllowance = udtSetting.SeamAll
        Depth = udtMeas.Cb / 2

        'Back Darts
        BArmDepth.X = (-(gdBodyWidth - BChest))
        BArmDepth.Y = Depth
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        'support for shoe length
        BSideWaist.Y = 0 - udtSetting.Blousing
        ' Here the side waist is always moved using BackFinLength. DressBack does this only for
        ' ULength 2 or 3.
        Call Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        'Neckline
        Call DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        'Shoulder Line
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' With fit straight, the global is updated as well, because it was already published
        ' above.
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If


        Dim emptyPoint As New Point2d ' Create an empty Point2d object
        Call DrawBackShoulderLine(emptyPoint, ShoulderPt)


        'Shoulder Strap Marking
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75

        'Armscye Markings
        ArmscyeTop.X = (UarmMid.X - 0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        'Back Armhole Calculations
        dpP0.X = ShoulderPt.X
        dpP0.Y = BArmDepth.Y
        Call LocateMid(ShoulderPt, dpP0, P0)
        dpP0.X = -(gdBodyWidth)
        dpP0.Y = BArmDepth.Y
        Call LocateMid(dpP0, BArmDepth, P1)
        P0.X = P1.X

        dpP0.X = ShoulderPt.X - 0.5
        dpP0.Y = ShoulderPt.Y - 0.5
        ' The upper armhole arc runs from the shoulder through a point 0.5 left and 0.5 down to
        ' P0. Its length is measured from the same three points, so it matches the drawn arc.
        Call AddArcBP(ShoulderPt, dpP0, P0)
        gdBArmTop = LENGTHOFARC(ShoulderPt, dpP0, P0)

        ' The lower arc runs from P0 through a point 0.25 left of the arm depth. The two arc
        ' lengths are added to give the whole back armhole length.
        dpP0.X = BArmDepth.X - 0.25
        dpP0.Y = BArmDepth.Y
        Call AddArcBP(P0, dpP0, BArmDepth)
        gdBArmBot = LENGTHOFARC(P0, dpP0, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        'Back Side Waist
        Call AddLineBP(BArmDepth, BSideWaist)

        Call EmpireBackWaistline()

        'Back Marking
        dpP0.X = (-(gdBodyWidth - 3))
        dpP0.Y = (Depth) + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)

        'Seam Allowances
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)

        'Peplum/belt
        If udtStyle.ULength = 2 Then
            Call BeltBack()
        End If


        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws a shoulder cut-out front with a separate strap. The neck point moves to the shoulder
    ''' midpoint, so the bodice keeps only the outer half of the shoulder. The mirrored half of the
    ''' bodice has no shoulder. Its shoulder outline is drawn instead on the strap layer as a
    ''' separate piece, which is shifted 3 units in Y. Errors go to GeneralError.
    ''' </summary>
    Friend Sub DressShoulderCutOutFront()

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0


            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            'Bust Lines
            'Side Bust Dart
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cb / 2

            Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            Call GetEmpireFinLength(FrontFinLength, BackFinLength)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            'Neckline Points

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Call Locate(ShoulderPt, NeckPt, (-udtSetting.ShoulderLength), ShoulderPt)

            ' NeckPt becomes the midpoint of the shoulder line. The half-length stored in gdFShLth
            ' is what the back cut-out uses for its shoulder and strap.
            Call LocateMid(ShoulderPt, NeckPt, NeckPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'Armscye Markings
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = (UarmMid.X + 0.25) - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' The R copies are taken before the upper-dart step can move ArmscyeTop and related
            ' points. The mirrored half therefore uses the undarted armhole, with RArmscyeBottom
            ' equal to RArmscyeTop.
            RArmscyeTop.X = -(ArmscyeTop.X)
            RArmscyeTop.Y = ArmscyeTop.Y
            RArmscyeBottom.X = RArmscyeTop.X
            RArmscyeBottom.Y = RArmscyeTop.Y
            RFArmDepth.X = -(FArmDepth.X)
            RFArmDepth.Y = FArmDepth.Y
            RFSideWaist.X = -(FSideWaist.X)
            RFSideWaist.Y = FSideWaist.Y

            RFUDartPoint.X = -(FUDartPoint.X)
            RFUDartPoint.Y = FUDartPoint.Y
            RUArmMid.X = -(UarmMid.X)
            RUArmMid.Y = UarmMid.Y
            RLArmMid.X = -(LArmMid.X)
            RLArmMid.Y = LArmMid.Y


            Select Case udtStyle.FDarts
                Case 4, 5, 6, 7
                    'Upper Darts Value 1 included in the function
                    Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth,
                     SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
                Case Else
                    ArmscyeBottom.X = ArmscyeTop.X
                    ArmscyeBottom.Y = ArmscyeTop.Y
            End Select

            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            Call DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom,
             ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

            Select Case udtStyle.FDarts
                Case 1, 2  'German and Stole

                    If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X
                    Call AddLineBP(FArmDepth, SideTop)
                    Call AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case Else
                    Call AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            Call EmpireFrontWaistline()

            'mirror the other side
            giFBodySide = 1

            RNeckPt.X = -(NeckPt.X)
            RNeckPt.Y = NeckPt.Y

            RShoulderPt.X = -(ShoulderPt.X)
            RShoulderPt.Y = ShoulderPt.Y

            ' Only the side-dart points are negated in place. The mirrored half draws its other
            ' points from the R copies.
            SideTop.X = -(SideTop.X)
            SideBottom.X = -(SideBottom.X)
            SideDartPt.X = -(SideDartPt.X)
            SideDartCenter.X = -(SideDartCenter.X)

            'Back Armhole - 1 way cross neckline bodice
            dpP0.X = RArmscyeTop.X - 0.25
            dpP0.Y = RArmscyeTop.Y
            ' The bare side of the bodice is an arc from the neck point to the mirrored
            ' ArmscyeTop, then a second arc to the mirrored arm depth.
            Call AddArcBP(NeckPt, dpP0, RArmscyeTop)

            Call AddArcBP(RArmscyeTop, RLArmMid, RFArmDepth)

            Call DrawBustPt(BustAdj)

            Select Case udtStyle.FDarts
                Case 1, 2 'German and Stole
                    Call DrawFrontUpperDarts(gdpFNeckPt, RFUDartPoint, SideTop, SideBottom,
                     ShoulderLeft, ShoulderRight, RArmscyeTop, RArmscyeBottom, SideDartCenter, SideDartPt, RFArmDepth)
                    Call AddLineBP(RFArmDepth, SideTop)
                    Call AddLineBP(SideBottom, RFSideWaist)
                Case Else
                    Call AddLineBP(RFArmDepth, RFSideWaist)
            End Select
            Call EmpireFrontWaistline()

            'draw the strap
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)

            ' The strap's front edge reuses the mirrored shoulder, armhole mark and ArmscyeTop. It
            ' is drawn on the strap layer, so it becomes its own piece.
            Call AddArcBP(RShoulderPt, RUArmMid, RArmscyeTop)
            Call AddLineBP(RShoulderPt, RNeckPt)

            'draw the back of the strap
            dpP0.X = RArmscyeTop.X - 0.25
            dpP0.Y = RArmscyeTop.Y
            ' LocatePtArc is given the arc RArmscyeTop–dpP0–NeckPt and the half-shoulder length,
            ' and returns P0. The strap's back edge arcs from P0 to RArmscyeTop and is closed by a
            ' line to RNeckPt.
            Call LocatePtArc(RArmscyeTop, dpP0, NeckPt, gdFShLth, P0)

            Call AddArcBP(P0, dpP0, RArmscyeTop)
            Call AddLineBP(P0, RNeckPt)

            'Seams

            If udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
            ' Each layer gets its own seam allowance, so the strap is outlined as a separate
            ' piece.
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyUSFront, colUSFront, True)

            If udtStyle.ULength = 2 Then
                Call BeltFront()
            End If

            'Front Marking
            dpP0.X = (FArmDepth.X) + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

            'Strap Marking

            dpP0.X = (RNeckPt.X) + 0.25
            dpP0.Y = (RNeckPt.Y) - 1
            gsPieceName = "Front Strap"
            Call DrawText(dpP0, lyUSFront)

            dpP0.X = 0
            dpP0.Y = 3
            ' The strap layer is moved by (0, 3) so it sits clear of the bodice.
            Call SeparatePieces(lyUSFront, dpP0)

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the shoulder cut-out back. The right half is drawn with a shoulder shortened to the
    ''' front's half length. Then a reflected left half is drawn about X = -gdBodyWidth, with a bare
    ''' armhole arc from the neck point. A second strap piece is drawn on the back strap layer. The
    ''' layer is set only after the dart step, and no Try block is used.
    ''' </summary>
    Friend Sub DressShoulderCutOutBack()

        'ShoulderCutOut Variables
        Dim ShoulderCut As Double
        ' This local BNeckPt hides the module field of the same name.
        Dim BNeckPt As Point2d

        giBBodySide = 0

        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2

        BArmDepth.X = (-(gdBodyWidth - BChest))
        BArmDepth.Y = Depth

        ' As in the one-shoulder back, the side waist is placed the front's seam length from the
        ' arm depth. After blousing, the arm depth is measured back from it.
        Call Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideWaist)

        'Back Darts
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        'Back Waist Support for the shoe length
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing

        ShoulderCut = udtMeas.Cb
        'CHANGE THE LAYER
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        'be sure the body side waist has the same Y Value as the front
        BArmDepth.X = (-(gdBodyWidth - BChest))
        BArmDepth.Y = Depth

        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' The back neck point is moved to the front's half-shoulder length from the shoulder, so
        ' the back shoulder matches the front cut-out.
        Call Locate(ShoulderPt, BNeckPt, gdFShLth, BNeckPt)
        Call AddLineBP(BNeckPt, ShoulderPt)

        'Shoulder Strap Marking
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75

        'Armscye Markings
        ArmscyeTop.X = (UarmMid.X - 0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        Call DrawBackArmhole(BNeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)

        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X

        Call AddLineBP(BArmDepth, BSideWaist)

        'Back Waist
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y

        Call EmpireBackWaistline()

        'Mirror the other side
        giBBodySide = 1

        'Left Side
        LBArmDepth.X = (-(gdBodyWidth + BChest))
        LBArmDepth.Y = BArmDepth.Y

        ' Side waist, neck and shoulder are all reflected about X = -W with -(2W - |x|). For
        ' example, W 10 and a shoulder at -6 give -14.
        LBSideWaist.X = (-(gdBodyWidth - (Math.Abs(gdpBSideWaist.X)) + gdBodyWidth))
        LBSideWaist.Y = BSideWaist.Y

        LNeckPt.X = (-(gdBodyWidth + (gdBodyWidth - (Math.Abs(BNeckPt.X)))))
        LNeckPt.Y = BNeckPt.Y
        LShoulderPt.X = (-(gdBodyWidth + (gdBodyWidth - (Math.Abs(ShoulderPt.X)))))
        LShoulderPt.Y = ShoulderPt.Y

        ' The left markings use the front's offsets, +0.125 and minus the chest width, because
        ' they are reflected left of centre back. Their height is copied from the right half.
        LUArmMid.X = LShoulderPt.X + 0.125
        LUArmMid.Y = LShoulderPt.Y - 0.75
        LArmscyeTop.X = (LUArmMid.X + 0.25) - udtSetting.BChestWidth
        LArmscyeTop.Y = ArmscyeTop.Y
        LLArmMid.X = LArmscyeTop.X
        LLArmMid.Y = LArmscyeTop.Y - 0.25

        dpP0.X = (LArmscyeTop.X) + 0.25
        dpP0.Y = LArmscyeTop.Y

        ' The left half has no shoulder. One arc goes from the neck point to the left ArmscyeTop
        ' and another to the left arm depth.
        Call AddArcBP(BNeckPt, dpP0, LArmscyeTop)

        Call AddArcBP(LArmscyeTop, LLArmMid, LBArmDepth)

        'Side Waist
        Call AddLineBP(LBArmDepth, LBSideWaist)

        Call EmpireBackWaistline()

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)

        'Second Strap
        Call AddLineBP(LNeckPt, LShoulderPt)
        Call AddArcBP(LShoulderPt, LUArmMid, LArmscyeTop)

        dpP0.X = (LArmscyeTop.X) + 0.25
        dpP0.Y = LArmscyeTop.Y

        ' The strap's back edge is found the same way as the front strap's: a point at
        ' half-shoulder length on the arc toward BNeckPt, closed by a line to the left neck point.
        Call LocatePtArc(LArmscyeTop, dpP0, BNeckPt, gdFShLth, P0)

        Call AddArcBP(LArmscyeTop, dpP0, P0)

        Call AddLineBP(P0, LNeckPt)

        'Back Marking
        dpP0.X = (-(gdBodyWidth - 3))
        dpP0.Y = (Depth) + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)

        'back strap marking
        dpP0.X = (LShoulderPt.X + 0.25)
        dpP0.Y = LShoulderPt.Y - 1
        gsPieceName = "Back Strap"
        Call DrawText(dpP0, lyUSBack)


        'Seam Allowance
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyUSBack, colUSBack, True)

        'Peplum/belt
        If udtStyle.ULength = 2 Then
            Call BeltBack()
        End If

        'Piece Spacing
        Call GetSeparatePiecesBackOffset(dpP0)

        'The first back pattern
        Call SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X

        'the second back pattern (strap)
        dpP0.Y = 3
        Call SeparatePieces(lyUSBack, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a strapless bandeau front. The top edge is a horizontal line one unit above the arm
    ''' depth, running from centre front to the arm depth's X and then down to the arm depth. A
    ''' separate centre-front line starts at that same top point. Darts, side seam, waistline,
    ''' label, seams and belt follow as in DressFront. Errors go to GeneralError.
    ''' </summary>
    Friend Sub DressBandeauFront()

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            Call GetExtensions(FExtension, BExtension)

            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' The arm depth moves 0.5 outward and 0.5 up on top of the bust adjustment. For
            ' example, BustAdj 0.25 raises it by 1 in total.
            FArmDepth.X = FArmDepth.X + 0.5
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2) + 0.5

            Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            Call GetEmpireFinLength(FrontFinLength, BackFinLength)
            'support for shoe length
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            Dim bandeauFdp As Point2d
            bandeauFdp.X = 0
            bandeauFdp.Y = FArmDepth.Y + 1
            ' The centre front starts at (0, FArmDepth.Y + 1), the same point where the top edge
            ' begins, so the two lines meet.
            Call DrawAlternateCenterFront(bandeauFdp, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)

            Call DrawBustPt(BustAdj)

            'Front armhole
            dpP0.X = 0
            dpP0.Y = FArmDepth.Y + 1
            dpP1.X = FArmDepth.X
            dpP1.Y = FArmDepth.Y + 1
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = FArmDepth.X
            dpP0.Y = FArmDepth.Y + 1
            Call AddLineBP(dpP0, FArmDepth)

            dpP0.X = 0
            dpP0.Y = FArmDepth.Y
            ' The markings span from centre front to the arm depth at arm-depth height.
            Call DrawMarkings(dpP0, FArmDepth)

            Call DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom,
             ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

            ' German and Stole keep the side dart open, as in DressFront. Here, though, fit
            ' straight is applied after the upper seam segment is drawn.
            Select Case udtStyle.FDarts
                Case 1, 2  'German and Stole
                    Call AddLineBP(FArmDepth, SideTop)
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X
                    Call AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case Else
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    'Fringe Straight
                    If udtStyle.FDarts = 11 Then FSideWaist.X = FSideWaist.X - 3
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                    Call AddLineBP(FArmDepth, FSideWaist)
            End Select
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            Call EmpireFrontWaistline()

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

            If udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)

            dpP0.X = FArmDepth.X + 4

            If udtStyle.ULength = 2 Then
                Call BeltFront()
            End If


        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the bandeau back to match the front. The side seam takes the front's length, and the
    ''' top edge runs level from centre back (X = -gdBodyWidth) at one unit above the arm depth.
    ''' Then come the side seam, waistline, seams, belt, label and piece offset. The layer is set
    ''' only after the centre-back call, and no Try block is used.
    ''' </summary>
    Friend Sub DressBandeauBack()

        giBBodySide = 0

        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        BArmDepth.X = (-(gdBodyWidth - BChest))
        BArmDepth.Y = Depth

        HemAllowance = udtSetting.SeamAll
        Depth = udtMeas.Cb / 2

        'Back Darts
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        ' As in the tank back, the side waist is set to 0 minus blousing and moved using
        ' BackFinLength. The arm depth is then measured back up by the front's seam length.
        BSideWaist.Y = 0 - udtSetting.Blousing
        Call Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)


        'To make the front waist and back waist line up
        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y

        'Back Waist Line Calculated
        Dim bandeauBdp As Point2d
        ' The centre back starts at the same point as the top edge, so the two meet at
        ' (-gdBodyWidth, BArmDepth.Y + 1).
        bandeauBdp.X = -(gdBodyWidth)
        bandeauBdp.Y = BArmDepth.Y + 1
        Call DrawAlternateCenterBack(bandeauBdp, BackFinLength, HemAllowance, False, 104, colUBack)

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        'Back Armhole
        dpP1.X = BArmDepth.X
        dpP1.Y = BArmDepth.Y + 1
        Call AddLineBP(bandeauBdp, dpP1)

        dpP1.X = BArmDepth.X
        dpP1.Y = BArmDepth.Y + 1
        Call AddLineBP(BArmDepth, dpP1)

        'Back Armhole Markings
        dpP0.X = -(gdBodyWidth)
        dpP0.Y = BArmDepth.Y
        Call DrawMarkings(dpP0, BArmDepth)

        Call AddLineBP(BArmDepth, BSideWaist)

        Call EmpireBackWaistline()

        'Seam Allowances
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)

        If udtStyle.ULength = 2 Then
            Call BeltBack()
        End If

        'Back Marker
        dpP0.X = (-(gdBodyWidth - 3))
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)

        'Piece Spacing
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

End Module
