''' <summary>
''' Draws the lower-body pattern pieces for a set of pant, short and legging styles onto layers of
''' the active CAD drawing. Each routine builds its outline from shared module points and lengths,
''' which it takes from GetPantDimensions or computes from the measurement and setting records. The
''' front usually lies left of x = 0 at center front, and the back sits further left, anchored at
''' -gdBodyWidth. Both pieces pass through AddLineBP and AddArcBP while their measured crotch and
''' waist lengths go into globals. The layer and color are set before drawing, and seams, labels and
''' piece separation are added only after an outline is complete.
''' </summary>
Module modPantStyles
    'Variables
    Private FMidCrotch, BMidCrotch, FMidSideHip, BMidSideHip, FMidHip, BMidHip As Point2d
    Private CfWaistPt, BSideWaist, FSideHip, BSideHip, BCrotchPt As Point2d
    Private gdpFHipAtSide, gdpFInseamAtHem, gdpFSsAtHem, gdpFInseam As Point2d
    Private NewSideWaist As Point2d
    Private SideAtHip, CbWaist, SideHip As Point2d
    Private FHip, BHip, FWaist, BWaist As Double
    Private Sideseam, CFront, CBack As Double
    Private Crotch, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt As Double
    Private CbWaistPt, FSideWaist As Point2d
    Private LDart1, DartPt1, RDart1 As Point2d
    Private RDart2, LDart2, DartPt2 As Point2d
    Private dpP0, dpP1, dpP2 As Point2d
    Private SideLength As Double
    Private Ss, Inseam As Point2d
    ''' <summary>
    ''' Reused as a running length: in most routines it holds an arc length that is added to a
    ''' straight center line to give a crotch length, but the tap pants routines also load straight
    ''' segment lengths into it.
    ''' </summary>
    Private LegLength As Double  'length of curves
    Private CrotchInt, FCrotchPt As Point2d
    'locating points
    Private P0, P1, P2, P3, Int1, MidCrotch, MidHip As Point2d
    'local variables
    Private ShortsSS, ShortsInseam As Point2d
    Private DartPoint As Point2d

    ''' <summary>
    ''' Builds a full-length front and back with straight side seams and an unshaped leg, then draws
    ''' the extra pieces. Everything is computed here from the measurements rather than taken from
    ''' GetPantDimensions, so y = 0 is the hem and the waist sits at the top of the piece.
    ''' </summary>
    Friend Sub DojoPants()
        Dim FBackLocation, BBackLocation, FSideHem, BSideHem As Point2d
        Try 'DojoPants
            'Description: Dojo Pants
            'Inputs: udtMeas.Hips,Waist,Inseam,Sideseam
            'Outputs: Graphic
            'Called from: DrawStyle
            'Calls: DrawPantsFrontCasing,DrawPantsBackCasing,AddLineBP
            '	LINELENGTH,AddArcBP,LENGTHOFARC
            'Param: none
            'Returns: nothing
            Dim HipArea As Double
            ' A quarter of the eased hip sets both the front and back widths; for example, HipCir
            ' 38 with HipEase 2 gives 10.
            HipArea = (udtMeas.HipCir + udtSetting.HipEase) / 4
            'get basic locations
            CfWaistPt.X = 0 : CfWaistPt.Y = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + udtSetting.WaistbandWidth * 2
            ' Center front is at x = 0 and the side is HipArea to the left. The waist height
            ' stacks finished length, crotch depth, crotch ease and two waistband widths, which
            ' puts the hem at y = 0.
            FSideWaist.X = -HipArea : FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = FSideWaist.X : FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth
            ' Front extension is a quarter of HipArea plus the setting, so HipArea 10 with a 0.5
            ' setting gives 3.
            FCrotchExt = HipArea / 4 + udtSetting.FCrotchExt
            ' Crotch point lies right of center front at crotch depth plus ease below the waist.
            FCrotchPt.X = FCrotchExt : FCrotchPt.Y = CfWaistPt.Y - (gdCrotchDepth + udtSetting.CrotchEase)
            FMidCrotch.X = CfWaistPt.X   'these points guide the curve
            ' The curve's upper end sits on center front as far above crotch level as the
            ' extension reaches sideways, which gives a symmetric corner.
            FMidCrotch.Y = FCrotchPt.Y + FCrotchExt
            ' The side stays at the same x down to the hem, so the side seam is a single vertical
            ' line.
            FSideHem.X = FSideWaist.X : FSideHem.Y = 0 'base at hem
            'Set inseam point at hem
            FBackLocation.X = FCrotchExt : FBackLocation.Y = 0
            'set location of back pants
            CbWaistPt.X = -gdBodyWidth : CbWaistPt.Y = CfWaistPt.Y
            ' The back is laid out mirrored around center back at -gdBodyWidth, with its side
            ' HipArea to the right, so the two side seams face each other.
            BSideWaist.X = CbWaistPt.X + HipArea : BSideWaist.Y = CbWaistPt.Y
            BSideHip.X = BSideWaist.X : BSideHip.Y = CbWaistPt.Y - udtSetting.HipDepth
            ' Back extension uses half of HipArea, twice the front fraction; HipArea 10 with a 1
            ' setting gives 6.
            BCrotchExt = HipArea / 2 + udtSetting.BCrotchExt
            ' The back crotch point extends left of center back, the opposite direction to the
            ' front.
            BCrotchPt.X = -(gdBodyWidth + BCrotchExt) : BCrotchPt.Y = CbWaistPt.Y - (gdCrotchDepth + udtSetting.CrotchEase)
            BMidCrotch.X = CbWaistPt.X   'these points guide the curve
            BMidCrotch.Y = BCrotchPt.Y + BCrotchExt
            BSideHem.X = BSideWaist.X : BSideHem.Y = 0
            ' The back inseam drops straight from the crotch point to the hem at the same x.
            BBackLocation.X = CbWaistPt.X - BCrotchExt : BBackLocation.Y = 0

            ' The layer is set before any entity is added, because later seam and separation calls
            ' work per layer.
            gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)
            'front centerline grain
            DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
            AddLineBP(FSideWaist, FSideHem)
            ' The side hip level is marked on the side line that was just drawn.
            FilledRectangleMarking(FSideHip)
            'front leg
            AddLineBP(FBackLocation, FSideHem)
            AddLineBP(FCrotchPt, FBackLocation)
            ' The arc control point sits a quarter of the extension right of center front and
            ' above crotch level; with FCrotchExt 3 it is 0.75 in and 0.75 up.
            dpP1.X = FCrotchExt / 4 : dpP1.Y = FCrotchPt.Y + (FCrotchExt / 4)
            AddArcBP(FMidCrotch, dpP1, FCrotchPt)
            LegLength = LENGTHOFARC(FMidCrotch, dpP1, FCrotchPt)
            AddLineBP(CfWaistPt, FMidCrotch)
            ' Front crotch length combines the straight center front from waist to curve start
            ' with the arc length just measured.
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidCrotch) + LegLength

            'Draw the grainline
            dpP0.X = FSideWaist.X + 3 : dpP0.Y = FSideWaist.Y - 2
            dpP1.X = dpP0.X : dpP1.Y = 2 'waistband fold
            DrawGrainline(dpP0, dpP1)

            'back centerline grain
            gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)
            DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            AddLineBP(BSideWaist, BSideHem)
            FilledRectangleMarking(BSideHip)
            'back leg
            AddLineBP(BBackLocation, BSideHem)
            AddLineBP(BCrotchPt, BBackLocation)
            ' The control point mirrors the front one: a quarter of the back extension left of
            ' center back and the same fraction above crotch level.
            dpP1.X = CbWaistPt.X - (BCrotchExt / 4) : dpP1.Y = BCrotchPt.Y + (BCrotchExt / 4)
            AddArcBP(BMidCrotch, dpP1, BCrotchPt)
            LegLength = LENGTHOFARC(BMidCrotch, dpP1, BCrotchPt)
            AddLineBP(CbWaistPt, BMidCrotch)
            ' The back crotch length is assembled in the same way as the front one.
            gdBCrotchLength = LINELENGTH(CbWaistPt, BMidCrotch) + LegLength

            'Draw the grainline
            dpP0.X = BSideWaist.X - 3 : dpP0.Y = BSideWaist.Y - 2
            dpP1.X = dpP0.X : dpP1.Y = (BBackLocation.Y) + 2
            DrawGrainline(dpP0, dpP1)

            'add seams 
            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)

            'add labels
            dpP0.X = CfWaistPt.X - 4 : dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyLFront)
            dpP0.X = CbWaistPt.X + 2 : dpP0.Y = CbWaistPt.Y - 2
            gsPieceName = "Back"
            DrawText(dpP0, lyLBack)

            ' SeparatePieces receives +8 in x for the front layer and -8 for the back layer,
            ' pushing the pieces apart in opposite directions.
            dpP0.X = 8 : dpP0.Y = 0
            SeparatePieces(lyLFront, dpP0)
            dpP0.X = -8 : dpP0.Y = 0
            SeparatePieces(lyLBack, dpP0)

            ' The three additional pieces are drawn only after both main pieces have been placed.
            CrotchGusset()
            PantLegGusset()
            BiasPlacket()
        Catch ex As Exception
            ' An exception reports this method's name to GeneralError and abandons the remaining
            ' steps, so anything already drawn stays in the drawing.
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a straight-legged front and back whose hip and waist widths are equal, with an extra
    ''' strip above the waist. All sizes are computed here, and y = 0 is the hem.
    ''' </summary>
    Friend Sub SweatPants()
        Try 'sweats
            'Description: Draw Full Length Pants
            'Inputs: udtMeas.Hips,Waist,Inseam,Sideseam
            'Outputs: Graphic
            'Called from: BasePants
            'Param: none
            'Returns: nothing
            SideLength = (udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase) + (udtSetting.WaistbandWidth * 2)
            CFront = SideLength : CBack = SideLength : Sideseam = SideLength
            ' The front takes a quarter inch more than the back: a 10 in quarter gives FHip 10.25
            ' and BHip 9.75. The waist equals the hip, so there is no waist shaping.
            FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) + 0.25
            BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) - 0.25
            FWaist = FHip : BWaist = BHip
            ' Extensions follow the front and back hip widths: FHip/4 and BHip/2 plus the
            ' settings, so FHip 10.25 gives 2.5625 before the setting is added.
            FCrotchExt = ((udtMeas.HipCir + udtSetting.HipEase) / 4 + 0.25) / 4 + udtSetting.FCrotchExt
            BCrotchExt = ((udtMeas.HipCir + udtSetting.HipEase) / 4 - 0.25) / 2 + udtSetting.BCrotchExt
            Crotch = gdCrotchDepth + udtSetting.CrotchEase
            Dim SideseamWaist As Double
            ' The height of the strip above the waist is SeamAll for a jumpsuit and two waistband
            ' widths for anything else.
            Select Case giGarmentType
                Case gtJumpsuit
                    SideseamWaist = udtSetting.SeamAll
                Case Else
                    SideseamWaist = udtSetting.WaistbandWidth * 2
            End Select

            'front
            gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)
            'waist (diagonal so maybe add an arc for the seam)
            dpP0.X = 0 : dpP0.Y = CFront + SideseamWaist
            dpP1.X = -FWaist : dpP1.Y = SideLength + SideseamWaist
            AddLineBP(dpP0, dpP1)
            'sideseam
            dpP0.X = 0 : dpP0.Y = CFront + SideseamWaist
            dpP1.X = 0 : dpP1.Y = CFront
            AddLineBP(dpP0, dpP1)
            dpP0.X = -FWaist : dpP0.Y = CFront + SideseamWaist
            dpP1.X = -FWaist : dpP1.Y = CFront
            AddLineBP(dpP0, dpP1)
            'add new side waist marks and sideseam mark
            dpP0.X = 0 : dpP0.Y = CFront
            dpP1.X = -FWaist : dpP1.Y = SideLength
            DrawMarkings(dpP0, dpP1)    'waist at side
            'leg shape
            dpP0.X = -FWaist : dpP0.Y = SideLength
            dpP1.X = -FHip : dpP1.Y = 0
            AddLineBP(dpP0, dpP1)
            'grainline
            dpP0.X = -FHip + (FHip / 2) : dpP0.Y = SideLength - 2
            dpP1.X = -FHip + (FHip / 2) : dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)
            'front leg
            dpP0.X = -FHip : dpP0.Y = 0
            dpP1.X = FCrotchExt : dpP1.Y = 0
            AddLineBP(dpP0, dpP1)
            dpP0.X = FCrotchExt : dpP0.Y = 0
            dpP1.X = FCrotchExt : dpP1.Y = Sideseam - Crotch
            AddLineBP(dpP0, dpP1)
            ' The front crotch curve uses the same construction as in the full-length routine: the
            ' start is FCrotchExt above crotch level on center front, and the control point lies a
            ' quarter of the extension in and up.
            dpP0.X = 0 : dpP0.Y = Sideseam - Crotch + FCrotchExt
            dpP1.X = FCrotchExt / 4 : dpP1.Y = (Sideseam - Crotch) + FCrotchExt / 4
            dpP2.X = FCrotchExt : dpP2.Y = Sideseam - Crotch
            AddArcBP(dpP0, dpP1, dpP2)
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
            dpP0.X = 0 : dpP0.Y = Sideseam - Crotch + FCrotchExt
            dpP1.X = 0 : dpP1.Y = CFront
            AddLineBP(dpP0, dpP1)
            ' Front crotch length equals the center front line plus the arc.
            gdFCrotchLength = LINELENGTH(dpP0, dpP1) + LegLength
            'label the piece
            dpP0.X = -4 : dpP0.Y = CFront - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyLFront)

            'back
            gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)
            'backside
            dpP0.X = -(gdBodyWidth - BHip) : dpP0.Y = SideLength + SideseamWaist
            dpP1.X = -gdBodyWidth : dpP1.Y = SideLength + SideseamWaist
            AddLineBP(dpP0, dpP1)
            dpP0.X = -(gdBodyWidth - BHip) : dpP0.Y = SideLength + SideseamWaist
            dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = SideLength
            AddLineBP(dpP0, dpP1)
            dpP0.X = -gdBodyWidth : dpP0.Y = SideLength + SideseamWaist
            dpP1.X = -gdBodyWidth : dpP1.Y = SideLength
            AddLineBP(dpP0, dpP1)
            'back leg shape
            dpP0.X = -(gdBodyWidth + BCrotchExt) : dpP0.Y = 0
            dpP1.X = -(gdBodyWidth + BCrotchExt) : dpP1.Y = Sideseam - Crotch
            AddLineBP(dpP0, dpP1)
            ' Unlike the front, the back curve ends on center back at hip depth below the waist,
            ' and its control point sits only 0.25 in from the crotch point at crotch level.
            dpP0.X = -(gdBodyWidth + BCrotchExt) : dpP0.Y = Sideseam - Crotch
            dpP1.X = -(gdBodyWidth + BCrotchExt) + 0.25 : dpP1.Y = (Sideseam - Crotch)
            dpP2.X = -gdBodyWidth : dpP2.Y = CBack - udtSetting.HipDepth
            AddArcBP(dpP0, dpP1, dpP2)
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
            'center back
            dpP0.X = -gdBodyWidth : dpP0.Y = CBack - udtSetting.HipDepth
            dpP1.X = -gdBodyWidth : dpP1.Y = CBack
            AddLineBP(dpP0, dpP1)
            ' Back crotch length equals the center back segment from hip depth to the waist plus
            ' the arc.
            gdBCrotchLength = LINELENGTH(dpP0, dpP1) + LegLength
            'add new side waist marks and sideseam mark
            dpP0.X = -gdBodyWidth : dpP0.Y = CBack
            dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = SideLength
            DrawMarkings(dpP0, dpP1)    'waist-hip at sideseam to the left of the pants back
            'grainline
            dpP0.X = -(gdBodyWidth - BHip) - 7 : dpP0.Y = SideLength - 5
            dpP1.X = -(gdBodyWidth - BHip) - 7 : dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)
            'back leg
            dpP0.X = -(gdBodyWidth - BHip) : dpP0.Y = 0
            dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = SideLength
            AddLineBP(dpP0, dpP1)   'sideseam
            dpP0.X = -(gdBodyWidth - BHip) : dpP0.Y = 0
            dpP1.X = -(gdBodyWidth + BCrotchExt) : dpP1.Y = 0
            AddLineBP(dpP0, dpP1)   'crotch line

            'add seams 
            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)

            'add labels
            dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = CFront - 2
            gsPieceName = "Back"
            DrawText(dpP0, lyLBack)

            dpP0.X = -8 : dpP0.Y = 0
            SeparatePieces(lyLBack, dpP0)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a brief front from GetPantDimensions points: a side edge from waist to hip, a two-arc
    ''' leg opening ending at crotch level, and a crotch curve. Jumpsuits get different closures and
    ''' layer handling.
    ''' </summary>
    Friend Sub BriefsFront()
        'Description: Draw Briefs Front
        'Inputs: udtMeas.Hips,Waist,Inseam,Sideseam
        'Outputs: Graphic
        'Called from: BasePants
        'Param: none
        'Returns: nothing
        Try 'briefs
            ' All of the shared points and lengths below are read as GetPantDimensions leaves
            ' them, so this call must come before any of them is used.
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            ' A point a quarter inch above side hip guides the gentle arc used for the
            ' waist-to-hip side.
            FMidSideHip.X = FSideHip.X : FMidSideHip.Y = FSideHip.Y + 0.25
            ' The leg opening meets the inseam 2 in toward center and 3 in below the crotch point.
            Inseam.X = FCrotchPt.X - 2 : Inseam.Y = FCrotchPt.Y - 3
            ' The side end of the leg opening sits 0.5 in inside the side line at crotch level;
            ' with the "Side Placket" text style it stays on the side line. The comparison is an
            ' exact string match.
            Ss.X = FSideHip.X + 0.5 : Ss.Y = FCrotchPt.Y
            If udtStyleText.LStyle = "Side Placket" Then Ss.X = FSideHip.X
            'front
            gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)
            'waist and sideseam
            Select Case udtStyle.LWaist 'waistband or casing
                Case 1, 3 'waistband,cuff
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case Else    'No band
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            End Select
            ' WaistFit 3 keeps the side straight, drawn only as markings for closure 15 and as a
            ' cut line otherwise; every other fit gets an arc through the point a quarter inch
            ' above the side hip.
            Select Case udtStyle.WaistFit
                Case 3
                    If udtStyle.LClosure = 15 Then 'button closure
                        DrawMarkings(FSideWaist, FSideHip)
                    Else    'Zippers
                        AddLineBP(FSideWaist, FSideHip)
                    End If
                Case Else
                    AddArcBP(FSideWaist, FMidSideHip, FSideHip)

            End Select
            'Drop location for crotchcurve
            dpP0.X = FSideHip.X : dpP0.Y = FSideHip.Y - 1

            'hip to sideseam
            AddLineBP(FSideHip, Ss)
            'grainline
            dpP0.X = FSideHip.X + 3 : dpP0.Y = FSideWaist.Y - 2
            dpP1.X = FSideHip.X + 3 : dpP1.Y = Ss.Y + 1
            DrawGrainline(dpP0, dpP1)

            'crotch curve
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            ' A jumpsuit replaces the center front line with its closure drawing, but the crotch
            ' length below still counts the straight center front distance.
            Select Case giGarmentType
                Case gtJumpsuit   ' jumpsuit
                    DrawJumpsuitFrontClosures()
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            'trim
            dpP1.X = FCrotchPt.X - 0.5 : dpP1.Y = FCrotchPt.Y - 0.25
            AddArcBP(Inseam, dpP1, FCrotchPt)
            dpP1.X = Ss.X + 0.25 : dpP1.Y = Ss.Y
            AddArcBP(Ss, dpP1, Inseam)

            ' A seated figure gets a hip dart on every front, but a crotch tuck only on
            ' non-jumpsuit fronts.
            If udtMeas.SeatedFigure And giGarmentType <> gtJumpsuit Then DrawPantsCrotchTuck(FMidHip, FSideHip)
            If udtMeas.SeatedFigure Then DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            If udtStyle.LClosure = 15 Then FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            ' For jumpsuits, ULength 1 or 3 adds seams and shifts down by the waist height plus 3,
            ' and ULength 2 shifts by the waist height plus 7. Any other length shifts by exactly
            ' the waist height, moves the entities to the upper front layer, and seams that layer.
            ' The sloper offset is then set to the waist height in every jumpsuit case.
            Select Case giGarmentType
                Case gtJumpsuit   ' jumpsuit
                    Select Case udtStyle.ULength
                        Case 1, 3  'Jumpsuit Capri Length
                            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
                            'add the separate view line
                            dpP0.X = 0 : dpP0.Y = -(CfWaistPt.Y + 3)
                            SeparatePieces(lyLFront, dpP0)
                        Case 2 'Jumpsuit Shorts
                            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
                            'add the separate view line
                            dpP0.X = 0 : dpP0.Y = -(CfWaistPt.Y + 7)
                            SeparatePieces(lyLFront, dpP0)
                        Case Else 'Jumpsuit Full Length
                            dpP0.X = 0 : dpP0.Y = -(CfWaistPt.Y)
                            SeparatePieces(lyLFront, dpP0)
                            ChangeJumpsuitLayers(lyLFront, lyUFront)
                            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
                    End Select
                    gdSloperYOffset = CfWaistPt.Y ' resets the offset for the upper layer pattern
                ' A non-jumpsuit front is labelled and seamed but not separated here.
                Case Else
                    dpP0.X = -4 : dpP0.Y = CfWaistPt.Y - 2
                    gsPieceName = "Front"
                    DrawStyleText(dpP0, lyLFront)
                    If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

            End Select

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Back counterpart of the brief front, mirrored so that offsets point toward center back at
    ''' -gdBodyWidth. It has no exception handler, so errors reach the caller.
    ''' </summary>
    Friend Sub BriefsBack()
        'Description: Draw Briefs Back
        'Inputs: udtMeas.Hips,Waist,Inseam,Sideseam
        'Outputs: Graphic
        'Called from: BasePants
        'Param: none
        'Returns: nothing
        'back
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        ' The inseam end is 2 in right of the back crotch point (toward center back) and 3 in
        ' below it.
        Inseam.X = BCrotchPt.X + 2 : Inseam.Y = BCrotchPt.Y - 3
        ' The side end uses the front crotch point's height, so the front and back leg openings
        ' finish at the same level.
        Ss.X = BSideHip.X - 0.5 : Ss.Y = FCrotchPt.Y
        BMidSideHip.X = BSideHip.X : BMidSideHip.Y = BSideHip.Y + 0.25
        If udtStyleText.LStyle = "Side Placket" Then Ss.X = BSideHip.X
        gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)
        Select Case udtStyle.LWaist 'waistband or casing
            Case 1, 3 'waistband,cuff
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case Else    'No casing or band
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

        End Select
        ' WildCut overrides WaistFit and always gives a straight side, drawn as markings for
        ' closure 15.
        If udtStyle.WildCut Then
            If udtStyle.LClosure = 15 Then 'button closure
                DrawMarkings(BSideWaist, BSideHip)
            Else
                AddLineBP(BSideWaist, BSideHip)
            End If
        Else
            Select Case udtStyle.WaistFit
                Case 3    'no waist corrections try pucker removal
                    If udtStyle.LClosure = 15 Then 'button closure
                        DrawMarkings(BSideWaist, BSideHip)
                    Else
                        AddLineBP(BSideWaist, BSideHip)
                    End If

                Case Else
                    AddArcBP(BSideWaist, BMidSideHip, BSideHip)

            End Select

        End If
        ' The seated-figure back dart passes 112 and the back color, mirroring the front call that
        ' passes 108.
        If udtMeas.SeatedFigure Then DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
        AddLineBP(BSideHip, Ss)
        dpP0.X = BSideHip.X - 3 : dpP0.Y = BSideWaist.Y - 1
        dpP1.X = BSideHip.X - 3 : dpP1.Y = Ss.Y + 1
        DrawGrainline(dpP0, dpP1)

        'Adjusted crotchdrop
        ' and adjust crotch curve the same
        dpP1.X = BCrotchPt.X + 0.25 : dpP1.Y = BCrotchPt.Y - 0.25
        AddArcBP(BCrotchPt, dpP1, Inseam)
        dpP1.X = Ss.X - 0.5 : dpP1.Y = Ss.Y
        AddArcBP(Inseam, dpP1, Ss)

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        ' A jumpsuit with ULength 0 skips the center back line, but the back crotch length is
        ' still computed from it.
        If giGarmentType = gtJumpsuit Then
            If udtStyle.ULength <> 0 Then AddLineBP(BMidHip, CbWaistPt)
        Else
            AddLineBP(BMidHip, CbWaistPt)
        End If

        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        If udtStyle.LClosure = 15 Then BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)

        ' Jumpsuit separation follows the front's offsets but uses gdBackXOffset for x. A
        ' non-jumpsuit back is labelled, seamed and shifted by the front side hip x.
        Select Case giGarmentType
            Case gtJumpsuit   ' jumpsuit
                Select Case udtStyle.ULength
                    Case 1, 3  'Jumpsuit Capri Length
                        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
                        'add the separate view line for the back pieces
                        dpP0.X = gdBackXOffset : dpP0.Y = -(CfWaistPt.Y + 3)
                        SeparatePieces(lyLBack, dpP0)
                    Case 2 'Jumpsuit Shorts
                        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
                        'add the separate view line for the back pieces
                        dpP0.X = gdBackXOffset : dpP0.Y = -(CfWaistPt.Y + 7)
                        SeparatePieces(lyLBack, dpP0)
                    Case Else 'Jumpsuit Full Length
                        dpP0.Y = -(CfWaistPt.Y) : dpP0.X = gdBackXOffset
                        SeparatePieces(lyLBack, dpP0)
                        ChangeJumpsuitLayers(lyLBack, lyUBack)
                        If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)  'Jumpsuit Upper Layer
                End Select

            Case Else
                dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = CfWaistPt.Y - 2
                gsPieceName = "Back"
                DrawText(dpP0, lyLBack)
                If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
                dpP0.X = FSideHip.X : dpP0.Y = 0
                SeparatePieces(lyLBack, dpP0)

        End Select


    End Sub

    ''' <summary>
    ''' Short-leg front built on GetPantDimensions points, with a level leg opening 2 in below the
    ''' crotch point and a short straight inseam. Jumpsuits get the same layer handling as the brief
    ''' front.
    ''' </summary>
    Friend Sub BootyShortsFront()
        'Description: Draw Booty Shorts Front
        'Inputs: udtMeas.Hips,Waist,Inseam,Sideseam
        'Outputs: Graphic
        'Called from: BasePants
        'Param: none
        'Returns: nothing
        Try 'bootyshorts
            'Draw Booty Shorts without side tuck
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            FMidSideHip.X = FSideHip.X : FMidSideHip.Y = FSideHip.Y + 0.25
            ' The inseam end is only 0.5 in in from the crotch point, and the side end shares its
            ' height, so the opening is level from side to inseam.
            Inseam.X = FCrotchPt.X - 0.5 : Inseam.Y = FCrotchPt.Y - 2
            Ss.X = FSideHip.X + 0.5 : Ss.Y = Inseam.Y

            'front
            gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)
            'waist and sideseam
            Select Case udtStyle.LWaist 'waistband or casing
                ' Waist values 1, 3, 5 and 7 use the casing and 2, 4 and 6 draw a plain line; any
                ' other value draws no waist edge and leaves gdFWaistLength unchanged.
                Case 1, 3, 5, 7 'waistband,cuff
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4, 6    'No casing or band - no elastic
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            End Select
            Select Case udtStyle.WaistFit
                Case 3  'Straight
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    AddArcBP(FSideWaist, FMidSideHip, FSideHip)
            End Select
            AddLineBP(FSideHip, Ss)
            'grainline
            dpP0.X = FSideHip.X + 3 : dpP0.Y = FSideWaist.Y - 2
            dpP1.X = FSideHip.X + 3 : dpP1.Y = Ss.Y + 1
            DrawGrainline(dpP0, dpP1)

            'crotch curve
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            Select Case giGarmentType
                Case gtJumpsuit   ' jumpsuit
                    DrawJumpsuitFrontClosures()
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            'trim
            AddLineBP(Inseam, FCrotchPt)
            LocateMid(Inseam, Ss, P0)
            dpP1.X = P0.X : dpP1.Y = Ss.Y + 0.5
            AddArcBP(Ss, dpP1, Inseam)
            Select Case giGarmentType
                Case gtJumpsuit   ' jumpsuit
                    Select Case udtStyle.ULength
                        Case 1, 3  'Jumpsuit Capri Length
                            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
                            'add the separate view line
                            dpP0.X = 0 : dpP0.Y = -(CfWaistPt.Y + 3)
                            SeparatePieces(lyLFront, dpP0)
                        Case 2 'Jumpsuit Shorts
                            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
                            'add the separate view line
                            dpP0.X = 0 : dpP0.Y = -(CfWaistPt.Y + 7)
                            SeparatePieces(lyLFront, dpP0)
                        Case Else 'Jumpsuit Full Length
                            dpP0.X = 0 : dpP0.Y = -(CfWaistPt.Y)
                            SeparatePieces(lyLFront, dpP0)
                            ChangeJumpsuitLayers(lyLFront, lyUFront)
                            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
                    End Select
                    gdSloperYOffset = CfWaistPt.Y ' resets the offset for the upper layer pattern
                Case Else
                    dpP0.X = -4 : dpP0.Y = CfWaistPt.Y - 2
                    gsPieceName = "Front"
                    DrawStyleText(dpP0, lyLFront)
                    If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
            End Select
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back counterpart of the short-leg front, with the opening curve dipping downward instead of
    ''' lifting. It has no exception handler.
    ''' </summary>
    Friend Sub BootyShortsBack()
        'Description: Draw Booty Shorts Back
        'Inputs: udtMeas.Hips,Waist,Inseam,Sideseam
        'Outputs: Graphic
        'Called from: BasePants
        'Param: none
        'Returns: nothing
        'back
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        ' Mirrored leg ends: 0.5 in right of the back crotch point and 2 in below it, with the
        ' side end 0.5 in inside the side line at the same height.
        Inseam.X = BCrotchPt.X + 0.5 : Inseam.Y = BCrotchPt.Y - 2
        Ss.X = BSideHip.X - 0.5 : Ss.Y = Inseam.Y
        BMidSideHip.X = BSideHip.X : BMidSideHip.Y = BSideHip.Y + 0.25
        'back
        gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)
        Select Case udtStyle.LWaist 'waistband or casing
            Case 1, 3, 5, 7 'waistband,cuff
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6   'No band
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

        End Select
        ' WildCut always gives a straight side here, with no closure-based markings.
        If udtStyle.WildCut Then
            AddLineBP(BSideWaist, BSideHip)
        Else
            Select Case udtStyle.WaistFit
                Case 3  'Straight
                    AddLineBP(BSideWaist, BSideHip)
                Case Else
                    AddArcBP(BSideWaist, BMidSideHip, BSideHip)
            End Select

        End If
        AddLineBP(BSideHip, Ss)
        dpP0.X = BSideHip.X - 3 : dpP0.Y = BSideWaist.Y - 1
        dpP1.X = BSideHip.X - 3 : dpP1.Y = Ss.Y + 1
        DrawGrainline(dpP0, dpP1)

        'Adjust crotchdrop
        ' and adjust crotch curve the same
        AddLineBP(BCrotchPt, Inseam)
        ' The control point sits 1.5 in below the opening's midpoint, so the back opening sags,
        ' unlike the front's 0.5 in lift.
        LocateMid(Inseam, Ss, P0)
        dpP1.X = P0.X : dpP1.Y = P0.Y - 1.5
        AddArcBP(Inseam, dpP1, Ss)
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        ' As in the brief back, a jumpsuit with ULength 0 omits the center back line.
        If giGarmentType = gtJumpsuit Then
            If udtStyle.ULength <> 0 Then AddLineBP(BMidHip, CbWaistPt)
        Else
            AddLineBP(BMidHip, CbWaistPt)
        End If
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        Select Case giGarmentType
            Case gtJumpsuit   ' jumpsuit
                Select Case udtStyle.ULength
                    Case 1, 3  'Jumpsuit Capri Length
                        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
                        'add the separate view line for the back pieces
                        dpP0.X = gdBackXOffset : dpP0.Y = -(CfWaistPt.Y + 3)
                        SeparatePieces(lyLBack, dpP0)
                    Case 2 'Jumpsuit Shorts
                        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
                        'add the separate view line for the back pieces
                        dpP0.X = gdBackXOffset : dpP0.Y = -(CfWaistPt.Y + 7)
                        SeparatePieces(lyLBack, dpP0)
                    Case Else 'Jumpsuit Full Length
                        dpP0.X = gdBackXOffset : dpP0.Y = -(CfWaistPt.Y)
                        SeparatePieces(lyLBack, dpP0)
                        ChangeJumpsuitLayers(lyLBack, lyUBack)
                        If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
                End Select

            Case Else
                dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = CfWaistPt.Y - 2
                gsPieceName = "Back"
                DrawText(dpP0, lyLBack)
                If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
                dpP0.X = FSideHip.X : dpP0.Y = 0
                SeparatePieces(lyLBack, dpP0)

        End Select

    End Sub

    ''' <summary>
    ''' Short-leg front widened by 1 in at the side, with the original side positions marked. Seams
    ''' are also added to the lyLSFront layer, which is then shifted separately.
    ''' </summary>
    Friend Sub WrapShortsFront()
        'Description: Draw Wrap Shorts Front
        'Inputs: udtMeas.Hips,Waist,Inseam,Sideseam
        'Outputs: Graphic
        'Called from: BasePants
        'Param: none
        'Returns: nothing
        Try 'wrapshorts
            'Draw Booty Shorts with Side Tucks
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            FMidSideHip.X = FSideHip.X : FMidSideHip.Y = FSideHip.Y + 0.25
            Inseam.X = FCrotchPt.X - 0.5 : Inseam.Y = FCrotchPt.Y - 2
            Ss.X = FSideHip.X + 0.5 : Ss.Y = Inseam.Y
            ' The waist length is measured before the side is widened, so it records the original
            ' center-to-side distance.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            'front
            gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)
            ' Markings go on the unshifted side waist and side hip; a casing waist adds a second
            ' circle at the same side waist point.
            CircleMarking(FSideWaist)
            RectangleMarking(FSideHip)
            Select Case udtStyle.LWaist 'waistband or casing
                Case 1, 3, 5, 7 'waistband,cuff
                    CircleMarking(FSideWaist)
            End Select
            ' The side waist, side hip and side end of the leg opening all move 1 in further from
            ' center front, and the arc guide point is realigned to the new side.
            FSideWaist.X = FSideWaist.X - 1 : FSideHip.X = FSideHip.X - 1
            FMidSideHip.X = FSideHip.X
            Ss.X = Ss.X - 1
            gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)
            ' The waist here is always a plain line to the widened side; no casing is drawn
            ' whatever LWaist is.
            AddLineBP(CfWaistPt, FSideWaist)
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHip)

                Case Else
                    AddArcBP(FSideWaist, FMidSideHip, FSideHip)

            End Select
            AddLineBP(FSideHip, Ss)
            dpP0.X = FSideHip.X + 3 : dpP0.Y = FSideWaist.Y - 2
            dpP1.X = FSideHip.X + 3 : dpP1.Y = Ss.Y + 1
            DrawGrainline(dpP0, dpP1)

            'draw the crotch curve
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            AddLineBP(CfWaistPt, FMidHip)
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            AddLineBP(Inseam, FCrotchPt)
            LocateMid(Inseam, Ss, P0)
            dpP1.X = P0.X : dpP1.Y = Ss.Y + 0.5
            AddArcBP(Ss, dpP1, Inseam)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
            ' lyLSFront is seamed as well, then shifted 4 up while the front layer stays in place.
            If udtSetting.SeamAll > 0 Then AddSeams(lyLSFront, colLSFront, True)
            dpP0.X = -4 : dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyLFront)

            'Drawn the leg in two pieces for Wrap Shorts
            dpP0.X = 0 : dpP0.Y = 4
            SeparatePieces(lyLSFront, dpP0)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back counterpart of the widened-side short, moving the side 1 in to the right (away from
    ''' center back) and separating both back layers. It has no exception handler.
    ''' </summary>
    Friend Sub WrapShortsBack()
        'Description: Draw Wrap Shorts Back
        'Inputs: udtMeas.Hips,Waist,Inseam,Sideseam
        'Outputs: Graphic
        'Called from: BasePants
        'Param: none
        'Returns: nothing
        'back
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        Inseam.X = BCrotchPt.X + 0.5 : Inseam.Y = BCrotchPt.Y - 2
        Ss.X = BSideHip.X - 0.5 : Ss.Y = Inseam.Y
        BMidSideHip.X = BSideHip.X : BMidSideHip.Y = BSideHip.Y + 0.25
        ' As on the front, this back waist length is measured before the side moves.
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        'back
        gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)
        CircleMarking(BSideWaist)
        RectangleMarking(BSideHip)
        Select Case udtStyle.LWaist 'waistband or casing
            Case 1, 3, 5, 7 'waistband,cuff
                CircleMarking(BSideWaist)

        End Select
        gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)
        ' Adding 1 in moves the side away from center back, because the back side lies right of
        ' -gdBodyWidth.
        BSideWaist.X = BSideWaist.X + 1 : BSideHip.X = BSideHip.X + 1
        BMidSideHip.X = BSideHip.X
        Ss.X = Ss.X + 1
        AddLineBP(CbWaistPt, BSideWaist)
        If udtStyle.WildCut Then
            AddLineBP(BSideWaist, BSideHip)
        Else
            Select Case udtStyle.WaistFit
                Case 3

                    AddLineBP(BSideWaist, BSideHip)

                Case Else
                    AddArcBP(BSideWaist, BMidSideHip, BSideHip)

            End Select

        End If

        AddLineBP(BSideHip, Ss)
        dpP0.X = BSideHip.X - 3 : dpP0.Y = BSideWaist.Y - 1
        dpP1.X = BSideHip.X - 3 : dpP1.Y = Ss.Y + 1
        DrawGrainline(dpP0, dpP1)

        AddLineBP(BCrotchPt, Inseam)
        LocateMid(Inseam, Ss, P0)
        dpP1.X = P0.X : dpP1.Y = P0.Y - 1.5
        AddArcBP(Inseam, dpP1, Ss)

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        'add seams to back panels
        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(lyLSBack, colLSBack, True)
        dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, lyLBack)

        ' Both back layers shift 7 left; lyLSBack also moves 4 up.
        dpP0.X = -7 : dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

        dpP0.X = -7 : dpP0.Y = 4
        SeparatePieces(lyLSBack, dpP0)

    End Sub

    ''' <summary>
    ''' Draws one legging piece with no side seam: the front and back meet at a shared side line at
    ''' -FHip. Widths are scaled by the stretch reduction, and leg length comes from
    ''' BodysuitFrontPantLength. Here y = 0 lies Crotch above the crotch level, and the waist points
    ''' sit at their drop values.
    ''' </summary>
    Friend Sub NoSideseamTightsFront()
        'Description: Draw Full Length Pants
        'Inputs: udtMeas.Hips,Waist,Inseam,Sideseam
        'Outputs: Graphic
        'Called from: BasePants, BaseDance
        'Param: none
        'Returns: nothing
        Try 'LeggingsFront
            'have removed global points so must recalculate
            gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)

            ' Waist widths start at a quarter of the eased low waist, while hip widths use a
            ' quarter of HipCir without ease.
            FWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
            BWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
            FHip = udtMeas.HipCir / 4
            BHip = udtMeas.HipCir / 4
            ' WaistFit 2 moves the waist halfway toward the hip, so waist 7 with hip 9 becomes 8.
            ' WaistFit 3 makes the waist equal the hip, and any other value keeps the low-waist
            ' quarter.
            Select Case udtStyle.WaistFit
                Case 2
                    FWaist = FWaist + ((FHip - FWaist) / 2)
                    BWaist = BWaist + ((BHip - BWaist) / 2)
                Case 3
                    FWaist = FHip
                    BWaist = BHip
                Case Else
                    FWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
                    BWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4

            End Select
            'Adjust measurements for Stretch
            FWaist = FWaist * udtSetting.StretchReduction
            BWaist = BWaist * udtSetting.StretchReduction
            FHip = FHip * udtSetting.StretchReduction
            ' FHip is already reduced at this point, so the extension is a third of the reduced
            ' hip plus the reduced setting; FHip 9 with reduction 0.9 gives 8.1, then 2.7 plus 0.9
            ' times the setting.
            FCrotchExt = FHip / 3 + udtSetting.FCrotchExt * udtSetting.StretchReduction
            FGrain = ((FHip + FCrotchExt) / 2) * udtSetting.StretchReduction

            Crotch = gdCrotchDepth + udtSetting.CrotchEase
            'Leggings stay the same
            FHem = udtSetting.PantHemCir / 2 * udtSetting.StretchReduction
            BHip = BHip * udtSetting.StretchReduction
            'Leggings stay the same
            BCrotchExt = BHip / 3 + udtSetting.BCrotchExt * udtSetting.StretchReduction
            BGrain = (((gdBodyWidth + BHip / 3) - (gdBodyWidth - BHip)) / 2) * udtSetting.StretchReduction
            'Leggings stay the same
            BHem = udtSetting.PantHemCir / 2 * udtSetting.StretchReduction

            'Locate points
            CfWaistPt.X = -(FHip - FWaist) : CfWaistPt.Y = udtSetting.CfDrop
            CbWaistPt.X = -(FHip + BWaist) : CbWaistPt.Y = 2 + udtSetting.CbDrop
            FSideWaist.X = -FHip : FSideWaist.Y = udtSetting.SsDrop
            'determine pant length

            BodysuitFrontPantLength(Ss, Inseam)
            Inseam.X = FSideWaist.X + FHem : Ss.X = FSideWaist.X - BHem
            dpP1.X = -FHip : dpP1.Y = Inseam.Y
            ' Marks the side line from the side waist down to hem level, standing in for the
            ' missing side seam.
            DrawMarkings(FSideWaist, dpP1)
            'waist-hip seams
            AddLineBP(CfWaistPt, FSideWaist)
            AddLineBP(FSideWaist, CbWaistPt)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            ' Front and back waist lengths are both measured to the shared side waist point.
            gdBWaistLength = LINELENGTH(CbWaistPt, FSideWaist)
            'front
            'front grainline extended to waist
            dpP1.X = 0
            ' Center front runs straight from the waist to where the crotch curve starts,
            ' FCrotchExt above crotch level at x = 0.
            dpP1.Y = -Crotch + FCrotchExt
            AddLineBP(CfWaistPt, dpP1)
            'front crotch curve
            dpP0.X = 0
            dpP0.Y = -Crotch + FCrotchExt
            ' The control point hugs the corner (0.1 in over and 0.25 in below the start), which
            ' gives a tighter crotch curve than the pant routines.
            dpP1.X = 0.1
            dpP1.Y = -Crotch + (FCrotchExt - 0.25)
            dpP2.X = FCrotchExt
            dpP2.Y = -Crotch
            AddArcBP(dpP0, dpP1, dpP2)

            'back crotch line
            dpP1.X = -gdBodyWidth
            dpP1.Y = (-Crotch + BCrotchExt)
            AddLineBP(CbWaistPt, dpP1)
            'back crotch curve
            dpP0.X = -gdBodyWidth
            dpP0.Y = (-Crotch + BCrotchExt)
            dpP1.X = -(gdBodyWidth + (BCrotchExt - 0.25))
            dpP1.Y = (-(Crotch - 0.1))
            dpP2.X = -(gdBodyWidth + BCrotchExt)
            dpP2.Y = -Crotch
            AddArcBP(dpP0, dpP1, dpP2)

            'front inseam
            dpP0.X = FCrotchExt
            dpP0.Y = -Crotch
            dpP1.X = Inseam.X
            dpP1.Y = (Inseam.Y + (0.25))
            AddArcBP(dpP0, dpP1, Inseam)
            ' A knee line is drawn only when the finished length reaches past KneeDepth less
            ' crotch depth; it is 8 in wide, centered on the side line, at -KneeDepth.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                dpP0.X = -(FHip + 4)
                dpP0.Y = -udtSetting.KneeDepth
                dpP1.X = -(FHip - 4)
                dpP1.Y = -udtSetting.KneeDepth
                DrawKneeline(dpP0, dpP1)
            End If
            'back inseam
            dpP0.X = -(gdBodyWidth + BCrotchExt)
            dpP0.Y = -Crotch
            dpP1.X = Ss.X
            dpP1.Y = (Ss.Y + (0.25))
            AddArcBP(dpP0, dpP1, Ss)
            'hem
            AddLineBP(Ss, Inseam)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

            ' Seams are added before these markings. The DrawDOGS pair runs from the hem
            ' midpoint's x at y = -3 up to the midpoint raised by 1 plus GodetHeight.
            LocateMid(Ss, Inseam, P0)
            dpP0.X = P0.X : dpP0.Y = -3
            P0.Y = P0.Y + 1 + udtSetting.GodetHeight
            DrawDOGS(P0, dpP0)
            dpP0.X = -4 : dpP0.Y = -4
            gsPieceName = "Leggings"
            DrawStyleText(dpP0, lyLFront)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Short front drawn with the hip line at y = 0 and the waist at HipDepth. It uses a fixed 3.5
    ''' in crotch extension in place of the extension setting, and its side seam arcs out to a
    ''' crotch extension point.
    ''' </summary>
    Friend Sub TapPantsFront()
        Try 'tappants
            'Draw Tap Pants
            'basic locations
            CfWaistPt.X = 0 : CfWaistPt.Y = udtSetting.HipDepth
            Dim HipArea As Double
            HipArea = (udtMeas.HipCir + udtSetting.HipEase) / 4
            ' This fixed extension ignores udtSetting.FCrotchExt.
            FCrotchExt = 3.5
            FSideWaist.X = -HipArea : FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = FSideWaist.X : FSideHip.Y = 0

            'waistline
            gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)
            Select Case udtStyle.LWaist 'waistband or casing
                Case 1, 3, 5, 7 'waistband,cuff
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4, 6    'No band
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select
            'drop from center mark and side waist mark
            dpP0.X = 0 : dpP0.Y = 0.5
            AddLineBP(dpP0, CfWaistPt)
            LegLength = LINELENGTH(dpP0, CfWaistPt)

            'side hip
            AddLineBP(FSideWaist, FSideHip)

            'FrontCrotchCurve
            dpP0.X = 0 : dpP0.Y = 0

            ' The crotch point is 3.5 in right of center front and crotch depth plus 0.75 below
            ' the waist. P2, lowered 0.15, guides the arc from the center front start down to it.
            dpP1.X = FCrotchExt : dpP1.Y = CfWaistPt.Y - (gdCrotchDepth + 0.75)
            Locate(dpP1, dpP0, 0.25, P2) 'UPPER CURVE POINT
            P2.Y = P2.Y - 0.15

            dpP0.X = 0 : dpP0.Y = 0.5

            AddArcBP(dpP0, P2, dpP1)
            gdFCrotchLength = LENGTHOFARC(dpP0, P2, dpP1) + LegLength
            'Crotch Extension
            Locate(dpP1, dpP0, 1.5, P0)
            LinePt(dpP1, P0, 1.5, gdRAngle, P0)

            dpP1.X = FCrotchExt : dpP1.Y = CfWaistPt.Y - (gdCrotchDepth + 0.75)
            AddLineBP(dpP1, P0)

            'sideseam
            dpP0.X = -HipArea : dpP0.Y = 0
            LegLength = LINELENGTH(dpP0, P0)
            Locate(dpP0, P0, LegLength / 2, dpP1)
            dpP1.Y = dpP1.Y + 0.25
            AddArcBP(dpP0, dpP1, P0)

            'add ZERO line with notchbands
            dpP0.X = -1 : dpP0.Y = 0
            dpP1.X = -1 : dpP1.Y = CfWaistPt.Y - 2
            DrawGrainline(dpP0, dpP1)

            'label the piece
            dpP0.X = -4 : dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyLFront)

            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Back counterpart of the tap pants front, mirrored around center back at -gdBodyWidth with a
    ''' fixed 3.5 in extension. It has no exception handler.
    ''' </summary>
    Friend Sub TapPantsBack()
        'back
        gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)

        CbWaistPt.X = -gdBodyWidth : CbWaistPt.Y = udtSetting.HipDepth
        Dim HipArea As Double
        HipArea = (udtMeas.HipCir + udtSetting.HipEase) / 4
        BCrotchExt = 3.5
        ' The side is HipArea right of center back at the waist, dropping straight to the hip
        ' line.
        BSideWaist.X = -(gdBodyWidth - HipArea) : BSideWaist.Y = udtSetting.HipDepth

        BSideHip.X = BSideWaist.X : BSideHip.Y = 0
        Select Case udtStyle.LWaist 'waistband or casing
            Case 1, 3, 5, 7 'waistband,cuff
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6    'No band
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        'add drop from center mark and side waist mark
        dpP0.X = -(gdBodyWidth + 0.5) : dpP0.Y = 0.5
        AddLineBP(dpP0, CbWaistPt)
        LegLength = LINELENGTH(dpP0, CbWaistPt)

        'side hip
        dpP1.X = -(gdBodyWidth - HipArea) : dpP1.Y = 0
        AddLineBP(BSideWaist, dpP1)

        'back crotch curve
        dpP0.X = -(gdBodyWidth + 0.5) : dpP0.Y = 0
        ' The back crotch point sits 2 in below crotch depth, lower than the front's 0.75. The arc
        ' ends at P1, found 0.5 along from the hip-line start, and a straight segment then
        ' completes the run to the crotch point.
        dpP1.X = -(gdBodyWidth + BCrotchExt) : dpP1.Y = CbWaistPt.Y - (gdCrotchDepth + 2)
        Locate(dpP0, dpP1, 0.25, P0)
        Locate(dpP0, dpP1, 0.5, P1)
        dpP0.X = -(gdBodyWidth + 0.5) : dpP0.Y = 0.5
        AddArcBP(dpP0, P0, P1)
        gdBCrotchLength = LENGTHOFARC(dpP0, P0, P1) + LegLength
        'back crotch extension
        dpP1.X = -(gdBodyWidth + BCrotchExt) : dpP1.Y = CbWaistPt.Y - (gdCrotchDepth + 2)
        AddLineBP(P1, dpP1)
        ' The straight segment's length is added so the back crotch length covers the whole center
        ' back seam.
        gdBCrotchLength = gdBCrotchLength + LINELENGTH(P1, dpP1)
        dpP0.X = -(gdBodyWidth + 0.5) : dpP0.Y = 0
        dpP1.X = -(gdBodyWidth + BCrotchExt) : dpP1.Y = CbWaistPt.Y - (gdCrotchDepth + 2)
        Locate(dpP1, dpP0, 1.5, P0)
        ' Same extension construction as the front, but with -gdRAngle, so it turns the opposite
        ' way.
        LinePt(dpP1, P0, 1.5, -gdRAngle, P0)
        AddLineBP(dpP1, P0)
        'sideseam
        dpP0.X = -(gdBodyWidth - HipArea) : dpP0.Y = 0
        LegLength = LINELENGTH(dpP0, P0)
        Locate(dpP0, P0, LegLength / 2, dpP1)
        dpP1.Y = dpP1.Y + 0.25
        AddArcBP(dpP0, dpP1, P0)


        'add ZERO line with notchbands
        dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = CbWaistPt.Y - 2
        dpP1.X = -(gdBodyWidth - 1) : dpP1.Y = 0
        DrawGrainline(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        DrawText(dpP0, lyLBack)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)

        ' The back shifts 3 left, and the sloper y offset is then set to the waist height for
        ' later views.
        dpP0.X = -3 : dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

        'record the sloper offset for future views
        gdSloperYOffset = CbWaistPt.Y

    End Sub

End Module
