''' <summary>
''' Draws flared skirt pattern pieces into the active CAD drawing, each as a front and back pair: a
''' plain flared skirt, a yoke skirt, a stretch-yoke skirt, a gored skirt and a ten-gored skirt.
''' Every sub first calls GetKnitSkirtDimensions and the front or back hemline calculation, then
''' draws the waist treatment chosen by udtStyle.LWaist or WaistFit. It then builds the side and
''' gore seams by comparing FlareDepth with HipDepth and the dart length, turning each seam below
''' its flare start by an angle derived from HemFlare. Results go out through globals such as
''' gdFWaistLength, gdBWaistLength, gdFHemline and gdBHemline; seam allowances are added only when
''' SeamAll is positive, and back layers and extra gore layers are passed to SeparatePieces. All
''' points are module-level fields shared by every sub, and DartAngle from each yoke front is read
''' unchanged by the matching back, so a front must run before its back.
''' </summary>
Module modSkirtsFlared
    ''' <summary>
    ''' Scratch points that every sub reuses for reference lines, arc middle points, grainline ends
    ''' and label positions. Their values are overwritten freely between steps, so read one only
    ''' after setting it in the same block.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    ''' <summary>
    ''' LeftBot receives the point WaistbandWidth down the side hip arc. It is then passed to the
    ''' faced-waist drawing when udtStyle.LWaist is 15.
    ''' </summary>
    Dim LeftBot As Point2d
    Dim RightBot As Point2d
    Dim RDart3 As Point2d
    Dim LDart3 As Point2d
    ''' <summary>
    ''' Hem lengths of the outer side gore and the middle panel in the ten-gored subs. They are kept
    ''' at module level so the final center-piece total can add them after the other blocks have
    ''' drawn their hems.
    ''' </summary>
    Dim dSideHemLength As Double
    Dim dCenterHemLength As Double
    Dim SideFrontHem As Point2d
    Dim SideBackHem As Point2d
    Dim FCenterHem As Point2d
    Dim FPanelHem As Point2d
    Dim BCenterHem As Point2d
    Dim BPanelHem As Point2d
    Dim CfHem As Point2d
    Dim CbHem As Point2d
    Dim FSideHem As Point2d
    Dim BSideHem As Point2d
    Dim FSideWaist As Point2d
    Dim BSideWaist As Point2d
    Dim FSideHip As Point2d
    Dim BSideHip As Point2d
    ''' <summary>
    ''' Waist and hip landmarks that GetKnitSkirtDimensions fills at the start of every sub. The
    ''' subs then move some of them (yoke drop, flare rotation, hip notch), and because they are
    ''' module fields, a moved value stays in place until the next sub calls GetKnitSkirtDimensions
    ''' again.
    ''' </summary>
    Dim CfWaistPt As Point2d
    Dim CbWaistPt As Point2d
    Dim FMidHip As Point2d
    Dim BMidHip As Point2d
    Dim FWaist As Double
    Dim BWaist As Double
    ''' <summary>
    ''' DartAngle is set only by the yoke and stretch-yoke fronts and read unchanged by the matching
    ''' backs. If no front has run, it still holds the Double default of 0, and the back rotates
    ''' nothing.
    ''' </summary>
    Dim DartAngle As Double
    ''' <summary>
    ''' LegLength holds whatever distance the next LinePt or Locate call needs and is reassigned
    ''' before each use. The flare branches also use it to hold the length of the side above the
    ''' flare start, so it can be subtracted from the finished length.
    ''' </summary>
    Dim LegLength As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    ''' <summary>
    ''' Dart top points on the waist and their tips. In the gored subs each left point is set equal
    ''' to its right point, so a dart has zero width and acts as the seam line between two gores.
    ''' DartPt1 and DartPt2 sit one dart length below them.
    ''' </summary>
    Dim RDart1 As Point2d
    Dim RDart2 As Point2d
    Dim LDart1 As Point2d
    Dim LDart2 As Point2d
    Dim DartPt1 As Point2d
    Dim DartPt2 As Point2d
    ''' <summary>
    ''' dAngle carries the hem flare angle from one drawing block to the next within a sub. The
    ''' gored subs compute it while drawing the outer gore and reuse it for the inner gores, so
    ''' those blocks must stay in their current order.
    ''' </summary>
    Dim dAngle As Double

    ''' <summary>
    ''' Draws the single front piece of a flared skirt on the front layer. The side seam is straight
    ''' or follows the hip curve down to FlareDepth and is then swung out by the HemFlare angle. Any
    ''' exception is reported through GeneralError under this sub's name.
    ''' </summary>
    Friend Sub FlaredSkirtFront()
        Dim dpP3 As Point2d
        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            ' All eight waist and hip values are passed in, and everything below starts from what
            ' this call leaves in them, not from positions a previous sub may have moved.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            ' CfHem comes from the hemline calculation and fixes the hem level. FSideHem is
            ' replaced below by the point straight under the hip at that level.
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            ' Casing styles hand the whole waist to DrawSkirtFrontCasing. Elastic and full facing
            ' draw the plain waist line and record its length. The yoke-type styles lower the
            ' waist by LYokeDepth before drawing it.
            Select Case udtStyle.LWaist
                Case LayeredPantsWB, Straight, KnitYokeStyle, LayeredYoke
                    Call DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case Elastic, FullFacingWB
                    Call AddLineBP(CfWaistPt, FSideWaist)
                    ' gdFWaistLength is the straight distance from the center-front waist to the
                    ' side waist.
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                Case KnitGatheredYokeCz, ElasticYokeStyle, FacedCasing
                    ' The length is taken before the side waist is lowered, so it records the full
                    ' waist and not the lowered yoke line.
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    ' For KnitGatheredYokeFz the side waist drops straight down by LYokeDepth.
                    ' Every other fit falls through to LocatePtArc, which takes LYokeDepth along
                    ' the arc through FMidHip toward FSideHip.
                    Select Case udtStyle.WaistFit
                        Case KnitGatheredYokeFz
                            FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth
                            ' GoTo knit skips the arc placement, so the straight drop stays as
                            ' set.
                            GoTo knit
                    End Select
                    Call LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, FSideWaist)
knit:
                    ' The center-front waist is brought to the same Y as the new side waist, so
                    ' the waist line drawn next is horizontal.
                    CfWaistPt.Y = FSideWaist.Y
                    Call AddLineBP(CfWaistPt, FSideWaist)

            End Select
            ' This call must follow the waist step: it receives CfWaistPt after any yoke lowering,
            ' so the center-front seam starts at the lowered waist.
            Call SkirtFrontSeams(CfWaistPt, CfHem)
            Dim dFSeamLength As Double = LINELENGTH(CfWaistPt, CfHem)
            ' The side hem starts directly below the hip at hem level. Each flare branch then
            ' turns it and sets its distance from the waist.
            FSideHem.X = FSideHip.X
            FSideHem.Y = CfHem.Y
            DartPt1.Y = CfWaistPt.Y - udtSetting.HipDepth
            ' The default flare reference is a vertical line at X = -BustPoint, running from waist
            ' level to hem level. INCHtoRAD derives dAngle from HemFlare and these two points;
            ' only the FlareDepth = 0 branch uses this value, and the other branches recompute it
            ' from their own flare start.
            dpP0.X = -udtMeas.BustPoint
            dpP0.Y = CfWaistPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y
            dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)
            ' FlareDepth chooses where the flare begins. At 0 the whole side is one angled line
            ' from the waist. Below HipDepth the flare starts partway down the hip curve. At
            ' HipDepth it starts at the hip. Above HipDepth it starts after a straight stretch
            ' below the hip.
            If udtSetting.FlareDepth = 0 Then
                ' The hip-to-hem direction is turned by -dAngle. Locate then slides the hem along
                ' the line from FSideWaist so the side measures FinLength - SsDrop: FinLength 24
                ' and SsDrop 0.5 put FSideHem 23.5 from FSideWaist.
                Call LinePt(FSideHip, FSideHem, udtSetting.HipDepth, -dAngle, FSideHem)
                Call Locate(FSideWaist, FSideHem, udtSetting.FinLength - udtSetting.SsDrop, FSideHem)
                ' With a FlyZipper closure, the waist-to-hip part becomes markings and only
                ' hip-to-hem is a solid line. Otherwise the side is one solid line from waist to
                ' hem.
                Select Case udtStyle.LClosure
                    Case FlyZipper
                        Call DrawMarkings(FSideWaist, FSideHip)
                        Call AddLineBP(FSideHip, FSideHem)
                    Case Else
                        Call AddLineBP(FSideWaist, FSideHem)
                End Select
                ' FSideHip is moved onto the new angled seam, HipDepth from the waist. The notch,
                ' the button closure and the crotch tuck below all use this moved position.
                Call Locate(FSideWaist, FSideHem, udtSetting.HipDepth, FSideHip)
                Call FilledRectangleMarking(FSideHip)
                If udtStyle.LClosure = FlyZipper Then
                    Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
                End If
                ' The crotch tuck for a seated figure takes the relocated hip point, so it has to
                ' come after the Locate above.
                If udtMeas.SeatedFigure Then
                    Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
                End If

            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                ' The flare starts FlareDepth down the hip curve. dpP1, 0.25 above the hip, is the
                ' middle point given to LocatePtArc along with the waist and hip points.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, dpP3)
                ' Above the flare start, the side is a straight line from the waist to dpP3 rather
                ' than the arc itself.
                Call AddLineBP(FSideWaist, dpP3)
                dpP1.X = dpP3.X
                dpP1.Y = FSideHem.Y
                ' dAngle is recomputed from a vertical line below dpP3, replacing the default
                ' taken from the BustPoint reference.
                dAngle = INCHtoRAD(dpP3, dpP1, udtSetting.HemFlare)
                LegLength = LINELENGTH(dpP3, dpP1)
                Call LinePt(dpP3, dpP1, LegLength, -dAngle, FSideHem)
                ' LegLength is now the waist-to-flare-start distance, subtracted so that waist to
                ' hem totals FinLength - SsDrop. With 24, 0.5 and a 3-inch upper part, the hem
                ' lands 20.5 below dpP3.
                LegLength = LINELENGTH(FSideWaist, dpP3)
                Call Locate(dpP3, FSideHem, udtSetting.FinLength - udtSetting.SsDrop - LegLength, FSideHem)
                Call AddLineBP(dpP3, FSideHem)
                ' The hip notch goes HipDepth - LegLength past dpP3 on the flared line, so it
                ' stays HipDepth from the waist along the seam. With HipDepth 8 and 3 above the
                ' flare start, it lands 5 below dpP3.
                Call Locate(dpP3, FSideHem, udtSetting.HipDepth - LegLength, FSideHip)
                Call FilledRectangleMarking(FSideHip)
                If udtMeas.SeatedFigure Then
                    Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
                End If

            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                ' The flare starts exactly at the hip, so dpP3 is the hip point itself. The upper
                ' side is the waist-to-hip line, or markings for FlyZipper.
                dpP3.X = FSideHip.X
                dpP3.Y = FSideHip.Y
                Select Case udtStyle.LClosure
                    Case FlyZipper
                        Call DrawMarkings(FSideWaist, FSideHip)
                    Case Else
                        Call AddLineBP(FSideWaist, FSideHip)
                End Select

                dpP1.X = dpP3.X
                dpP1.Y = FSideHem.Y
                dAngle = INCHtoRAD(dpP3, dpP1, udtSetting.HemFlare)
                LegLength = LINELENGTH(dpP3, dpP1)
                Call LinePt(dpP3, dpP1, LegLength, -dAngle, FSideHem)
                ' Subtracting the straight waist-to-hip distance keeps the whole side at FinLength
                ' - SsDrop.
                LegLength = LINELENGTH(FSideWaist, FSideHip)
                Call Locate(dpP3, FSideHem, udtSetting.FinLength - udtSetting.SsDrop - LegLength, FSideHem)
                Call AddLineBP(dpP3, FSideHem)
                Call FilledRectangleMarking(FSideHip)
                If udtMeas.SeatedFigure Then
                    Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
                End If

            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                ' The flare starts below the hip. The upper side is the hip arc, then a straight
                ' stretch of FlareDepth - HipDepth along the unrotated hip-to-hem line; FlareDepth
                ' 10 and HipDepth 8 give 2 before the flare.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, dpP3)
                Call AddLineBP(FSideHip, dpP3)
                dpP1.X = dpP3.X
                dpP1.Y = FSideHem.Y
                dAngle = INCHtoRAD(dpP3, dpP1, udtSetting.HemFlare)
                LegLength = LINELENGTH(dpP3, dpP1)
                Call LinePt(dpP3, dpP1, LegLength, -dAngle, FSideHem)
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                ' The upper length is the arc length to the hip plus the straight stretch, so the
                ' remaining leg keeps the side at FinLength - SsDrop. dpP1 is rebuilt first
                ' because it was just reused for the hem reference.
                LegLength = LENGTHOFARC(FSideWaist, dpP1, FSideHip) + LINELENGTH(FSideHip, dpP3)
                Call Locate(dpP3, FSideHem, udtSetting.FinLength - udtSetting.SsDrop - LegLength, FSideHem)
                Call AddLineBP(dpP3, FSideHem)
                Call FilledRectangleMarking(FSideHip)
                If udtMeas.SeatedFigure Then
                    Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
                End If
            End If
            ' A straight grainline at half the hip X, from 2 below the waist down to Y = 2.
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideHip.X / 2
            dpP1.Y = 2
            Call DrawGrainline(dpP0, dpP1)
            ' An 8-unit vertical segment around hip level (from 3 above to 5 below FSideHip) is
            ' turned -45 degrees about its top and shifted 3 along X, giving a diagonal grainline.
            dpP0.X = FSideHip.X / 2
            dpP0.Y = FSideHip.Y + 3
            dpP1.X = FSideHip.X / 2
            dpP1.Y = FSideHip.Y - 5
            LegLength = LINELENGTH(dpP0, dpP1)
            Call LinePt(dpP0, dpP1, LegLength, DEG2RAD(-45), dpP1)
            dpP0.X = dpP0.X + 3
            dpP1.X = dpP1.X + 3
            Call DrawGrainline(dpP0, dpP1)
            ' The hem passes through a point 0.25 off CfHem in X. A SkirtWrapShape value other
            ' than the five listed draws no hem here, but gdFHemline is still measured through the
            ' same three points.
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            Select Case udtStyleText.SkirtWrapShape
                Case "Straight"
                    Call DrawHemlineCurve(FSideHem, dpP1, CfHem)
                Case "Diagonal", "Rounded", "Curved", "Scalloped"
                    Call AddArcBP(FSideHem, dpP1, CfHem)
            End Select
            ' gdFHemline is the arc length between the two hem points plus gdFHemlineExt.
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt
            ' For LWaist 15, the faced waist ends at LeftBot, WaistbandWidth down the side hip
            ' arc. The dart points are passed as the module fields currently hold them, since this
            ' sub does not set them.
            If udtStyle.LWaist = 15 Then
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)
                Call DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CfWaistPt, FSideWaist, LeftBot)
            End If
            ' Allowances are added only when SeamAll is positive. The Straight wrap shape first
            ' gets its own hemline drawn from the hip, the side hem and the hem level.
            If udtSetting.SeamAll > 0 Then
                Select Case udtStyleText.SkirtWrapShape
                    Case "Straight"
                        Call DrawSheathFlaredFrontHemline(FSideHip, FSideHem, CfHem.Y)
                End Select
                Call AddSeams(lyLFront, colLFront, True)
            End If
            ' The label sits 4 left of X = 0 and 4 below the waist. gsPieceName is set immediately
            ' before the call that draws it.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, lyLFront)
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Draws the back piece as the mirror of FlaredSkirtFront on the back layer, turning side seams
    ''' by +dAngle where the front uses -dAngle. There is no Try block, so an exception here reaches
    ''' the caller instead of GeneralError.
    ''' </summary>
    Friend Sub FlaredSkirtBack()
        Dim dpP3 As Point2d
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        ' The same dimension call as the front refreshes all eight waist and hip values, including
        ' any the front sub moved.
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        Select Case udtStyle.LWaist
            Case LayeredPantsWB, Straight, KnitYokeStyle, LayeredYoke
                Call DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case Elastic, FullFacingWB
                Call AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            Case KnitGatheredYokeCz, ElasticYokeStyle, FacedCasing
                ' As on the front, the back waist length is recorded before any yoke lowering.
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                Select Case udtStyle.WaistFit
                    Case KnitGatheredYokeFz
                        BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth
                        GoTo knit
                End Select
                Call LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, BSideWaist)
knit:
                CbWaistPt.Y = BSideWaist.Y
                Call AddLineBP(CbWaistPt, BSideWaist)
        End Select
        ' This call follows the waist step, so it sees the lowered CbWaistPt.
        Call SkirtBackSeams(CbWaistPt, CbHem)

        BSideHem.X = BSideHip.X
        BSideHem.Y = CbHem.Y
        DartPt1.Y = CbWaistPt.Y - udtSetting.HipDepth
        ' The default angle reference is a vertical line at X = -(gdBodyWidth - 3), between waist
        ' level and hem level.
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = CbWaistPt.Y
        dpP1.X = dpP0.X
        dpP1.Y = BSideHem.Y
        dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)
        If udtSetting.FlareDepth = 0 Then
            dpP3.X = BSideWaist.X
            dpP3.Y = BSideWaist.Y
            Call LinePt(BSideHip, BSideHem, udtSetting.HipDepth, dAngle, BSideHem)
            Call Locate(BSideWaist, BSideHem, udtSetting.FinLength - udtSetting.SsDrop, BSideHem)
            ' With FlyZipper, the whole waist-to-hem side becomes markings, not just the part
            ' above the hip as on the front.
            Select Case udtStyle.LClosure
                Case FlyZipper
                    Call DrawMarkings(BSideWaist, BSideHem)
                Case Else
                    Call AddLineBP(BSideWaist, BSideHem)
            End Select
            ' The hip notch is placed in dpP0, not BSideHip. BSideHip therefore keeps its
            ' GetKnitSkirtDimensions position for the grainline, faced waist, button closure, hip
            ' dart and hemline calls later in this sub.
            Call Locate(BSideWaist, BSideHem, udtSetting.HipDepth, dpP0)
            Call FilledRectangleMarking(dpP0)


        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, dpP3)
            Call AddLineBP(BSideWaist, dpP3)
            dpP1.X = dpP3.X
            dpP1.Y = BSideHem.Y
            dAngle = INCHtoRAD(dpP3, dpP1, udtSetting.HemFlare)
            LegLength = LINELENGTH(dpP3, dpP1)
            ' This matches the front branch with +dAngle; the hem is placed so that the
            ' waist-to-dpP3 part plus the leg equals FinLength - SsDrop.
            Call LinePt(dpP3, dpP1, LegLength, dAngle, BSideHem)
            LegLength = LINELENGTH(BSideWaist, dpP3)
            Call Locate(dpP3, BSideHem, udtSetting.FinLength - udtSetting.SsDrop - LegLength, BSideHem)
            Call AddLineBP(dpP3, BSideHem)
            ' The notch again goes into dpP0, HipDepth - LegLength past dpP3, leaving BSideHip
            ' unchanged.
            Call Locate(dpP3, BSideHem, udtSetting.HipDepth - LegLength, dpP0)
            Call FilledRectangleMarking(dpP0)

        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            ' At FlareDepth = HipDepth the side is drawn from waist to hip and the flared leg
            ' starts at BSideHip. dpP3 from LocatePtArc is the base the hem is measured from.
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, dpP3)
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Select Case udtStyle.LClosure
                Case FlyZipper
                    Call DrawMarkings(BSideWaist, BSideHip)
                Case Else
                    Call AddLineBP(BSideWaist, BSideHip)
            End Select
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHem.Y
            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare)
            LegLength = LINELENGTH(BSideHip, dpP1)
            Call LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
            ' LegLength is the straight waist-to-hip distance, removed from FinLength - SsDrop
            ' before placing the hem.
            LegLength = LINELENGTH(BSideWaist, BSideHip)
            Call Locate(dpP3, BSideHem, udtSetting.FinLength - udtSetting.SsDrop - LegLength, BSideHem)
            Call AddLineBP(BSideHip, BSideHem)
            Call FilledRectangleMarking(BSideHip)

        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            ' The flare starts FlareDepth - HipDepth below the hip: the hip arc is followed by a
            ' straight stretch, then the flared leg.
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, BSideHip)
            Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, dpP3)
            Call AddLineBP(BSideHip, dpP3)
            dpP1.X = dpP3.X
            dpP1.Y = BSideHem.Y
            dAngle = INCHtoRAD(dpP3, dpP1, udtSetting.HemFlare)
            LegLength = LINELENGTH(dpP3, dpP1)
            Call LinePt(dpP3, dpP1, LegLength, dAngle, BSideHem)
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            ' The upper length is the arc to the hip plus the straight stretch, and the hem is
            ' placed the remainder of FinLength - SsDrop beyond dpP3.
            LegLength = LENGTHOFARC(BSideWaist, dpP1, BSideHip) + LINELENGTH(BSideHip, dpP3)
            Call Locate(dpP3, BSideHem, udtSetting.FinLength - udtSetting.SsDrop - LegLength, BSideHem)
            Call AddLineBP(dpP3, BSideHem)
            Call FilledRectangleMarking(BSideHip)
        End If
        ' A straight grainline 3 along X from the center-back waist, from 2 below the waist to Y =
        ' 2.
        dpP0.X = CbWaistPt.X + 3
        dpP0.Y = CbWaistPt.Y - 2
        dpP1.X = CbWaistPt.X + 3
        dpP1.Y = 2
        Call DrawGrainline(dpP0, dpP1)
        ' A diagonal grainline: the 8-unit segment at hip level is turned +45 degrees and shifted
        ' 2 back along X, mirroring the front's -45 degrees and +3 shift.
        dpP0.X = CbWaistPt.X + 3
        dpP0.Y = BSideHip.Y + 3
        dpP1.X = CbWaistPt.X + 3
        dpP1.Y = BSideHip.Y - 5
        LegLength = LINELENGTH(dpP0, dpP1)
        Call LinePt(dpP0, dpP1, LegLength, DEG2RAD(45), dpP1)
        dpP0.X = dpP0.X - 2
        dpP1.X = dpP1.X - 2
        Call DrawGrainline(dpP0, dpP1)
        ' The hem curve passes through a point 0.25 from CbWaistPt.X at hem level. gdBHemline is
        ' its length plus gdBHemlineExt.
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbHem.Y
        Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt
        ' For LWaist 15, the faced waist ends WaistbandWidth down the back hip arc.
        If udtStyle.LWaist = 15 Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, LeftBot)
            Call DrawSkirtBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CbWaistPt, BSideWaist, LeftBot)
        End If
        ' The button closure and hip dart come after the side seam, using BSideWaist and the
        ' unmoved BSideHip.
        If udtStyle.LClosure = FlyZipper Then
            Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If
        If udtMeas.SeatedFigure Then
            Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
        End If
        ' The back hemline allowance is always drawn here when seams are on, unlike the front,
        ' which draws it only for the Straight wrap shape.
        If udtSetting.SeamAll > 0 Then
            Call DrawSheathFlaredBackHemline(BSideHip, BSideHem, CbHem.Y)
            Call AddSeams(lyLBack, colLBack, True)
        End If
        ' The label is drawn with DrawText, 2 inside -gdBodyWidth and 4 below the waist.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, lyLBack)

        ' The back layer is passed to SeparatePieces with the point (-25, 0).
        dpP0.X = -25
        dpP0.Y = 0
        Call SeparatePieces(lyLBack, dpP0)

    End Sub
    ''' <summary>
    ''' Front of a flared yoke skirt. The waist is lowered by the yoke depth, then every point below
    ''' the side waist pivots about FSideWaist by DartAngle, so the side flares from the yoke seam.
    ''' DartAngle is kept in the module for FlaredYokeSkirtBack.
    ''' </summary>
    Friend Sub FlaredYokeSkirtFront()
        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            ' FMidHip sits 0.25 above the hip and is the middle point of the hip arc. FSideHem
            ' starts straight below the hip at Y = 0, the hem level this sub works to.
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            FSideHem.X = FSideHip.X
            FSideHem.Y = 0
            ' KnitGatheredYokeFz drops the side waist straight down by LYokeDepth. Other fits move
            ' it LYokeDepth along the hip arc, as in FlaredSkirtFront.
            Select Case udtStyle.WaistFit
                Case KnitGatheredYokeFz
                    FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth
                    GoTo knit
            End Select
            Call LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, FSideWaist)
knit:
            CfWaistPt.Y = FSideWaist.Y
            ' The center seam is drawn after the yoke drop, so it starts at the lowered
            ' center-front waist.
            Call SkirtFrontSeams(CfWaistPt, CfHem)
            ' DartAngle comes from HemFlare and the vertical line from the new side waist down to
            ' Y = 0.
            dpP1.X = FSideWaist.X
            dpP1.Y = 0
            DartAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare)
            ' FMidHip, FSideHip and FSideHem are each turned about FSideWaist by -DartAngle at
            ' their own distance from it. The hip arc therefore keeps its shape and pivots with
            ' the hem line as one unit.
            LegLength = LINELENGTH(FSideWaist, FMidHip)
            Call LinePt(FSideWaist, FMidHip, LegLength, -DartAngle, FMidHip)
            LegLength = LINELENGTH(FSideWaist, FSideHip)
            Call LinePt(FSideWaist, FSideHip, LegLength, -DartAngle, FSideHip)
            LegLength = LINELENGTH(FSideWaist, FSideHem)
            Call LinePt(FSideWaist, FSideHem, LegLength, -DartAngle, FSideHem)
            ' The waist length is taken after the yoke drop, unlike FlaredSkirtFront, so it
            ' measures the lowered waist line.
            Call AddLineBP(CfWaistPt, FSideWaist)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            ' KnitGatheredYokeFz joins the side waist and the rotated hip with a straight line.
            ' Other fits keep the arc through the rotated FMidHip.
            Select Case udtStyle.WaistFit
                Case KnitGatheredYokeFz
                    Call AddLineBP(FSideWaist, FSideHip)
                Case Else
                    Call AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select
            Call FilledRectangleMarking(FSideHip)
            ' Only the exact style text "Side Placket" turns the hip-to-hem side into markings;
            ' any other text draws a solid line.
            If udtStyleText.LStyle = "Side Placket" Then
                Call DrawMarkings(FSideHip, FSideHem)
            Else
                Call AddLineBP(FSideHip, FSideHem)
            End If
            ' The hem curve runs from the rotated side hem through (-0.25, hem level) to CfHem.
            dpP1.X = -0.25
            dpP1.Y = CfHem.Y
            Call DrawHemlineCurve(FSideHem, dpP1, CfHem)
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt
            If udtSetting.SeamAll > 0 Then
                Call DrawSheathFlaredFrontHemline(FSideHip, FSideHem, CfHem.Y)
                Call AddSeams(lyLFront, colLFront, True)
            End If
            ' The label sits 6 left of X = 0 and 2 below the unrotated... hip level as it now
            ' stands after rotation.
            dpP0.X = -6
            dpP0.Y = FSideHip.Y - 2
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, lyLFront)
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Back of the flared yoke skirt, mirroring the front with +DartAngle. DartAngle is not
    ''' computed here, so the flare comes entirely from the value FlaredYokeSkirtFront last stored.
    ''' No Try block, so exceptions reach the caller.
    ''' </summary>
    Friend Sub FlaredYokeSkirtBack()
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        ' BMidHip, 0.25 above the hip, is the arc's middle point, and BSideHem starts below the
        ' hip at Y = 0.
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        BSideHem.X = BSideHip.X
        BSideHem.Y = 0
        ' The same yoke drop as the front: straight for KnitGatheredYokeFz, along the hip arc
        ' otherwise.
        Select Case udtStyle.WaistFit
            Case KnitGatheredYokeFz
                BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth
                GoTo knit
        End Select
        Call LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, BSideWaist)
knit:
        CbWaistPt.Y = BSideWaist.Y
        Call SkirtBackSeams(CbWaistPt, CbHem)
        ' Each lower point is turned about BSideWaist by +DartAngle at its own distance, so the
        ' back side pivots the opposite way to the front's -DartAngle.
        LegLength = LINELENGTH(BSideHip, BSideWaist)
        Call LinePt(BSideWaist, BSideHip, LegLength, DartAngle, BSideHip)
        LegLength = LINELENGTH(BMidHip, BSideWaist)
        Call LinePt(BSideWaist, BMidHip, LegLength, DartAngle, BMidHip)
        LegLength = LINELENGTH(BSideWaist, BSideHem)
        Call LinePt(BSideWaist, BSideHem, LegLength, DartAngle, BSideHem)
        Call AddLineBP(CbWaistPt, BSideWaist)
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        ' With KnitGatheredYokeFz, the waist-to-hip side is straight, drawn as markings when the
        ' closure is FlyZipper. Other fits keep the arc.
        Select Case udtStyle.WaistFit
            Case KnitGatheredYokeFz
                Select Case udtStyle.LClosure
                    Case FlyZipper
                        Call DrawMarkings(BSideWaist, BSideHip)
                    Case Else
                        Call AddLineBP(BSideWaist, BSideHip)
                End Select
            Case Else
                Call AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select

        Call AddLineBP(BSideHip, BSideHem)
        Call FilledRectangleMarking(BSideHip)
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = BSideHem.Y
        Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt
        If udtSetting.SeamAll > 0 Then
            Call DrawSheathFlaredBackHemline(BSideHip, BSideHem, CbHem.Y)
            Call AddSeams(lyLBack, colLBack, True)
        End If
        ' The label's Y uses FSideHip.Y, the front hip level from GetKnitSkirtDimensions in this
        ' call, not the rotated BSideHip.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = FSideHip.Y - 2
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, lyLBack)

        ' The X passed to SeparatePieces is FSideHip.X from the same call.
        dpP0.X = FSideHip.X
        dpP0.Y = 0
        Call SeparatePieces(lyLBack, dpP0)

    End Sub
    ''' <summary>
    ''' Stretch-yoke front. The side waist is moved straight above the hip and down by LYokeDepth,
    ''' so the upper side is vertical before the lower side pivots by DartAngle. All side lines are
    ''' straight; no arc is drawn. Any exception goes to GeneralError.
    ''' </summary>
    Friend Sub StretchYokeFlaredSkirtFront()
        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            FSideHem.X = FSideHip.X
            FSideHem.Y = 0
            ' The waist length is recorded before FSideWaist moves, so it reflects the original
            ' waist line.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            ' Giving FSideWaist the hip's X makes the waist-to-hip segment vertical before
            ' rotation; with LYokeDepth 3, the side waist also drops by 3.
            FSideWaist.X = FSideHip.X
            FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth
            CfWaistPt.Y = FSideWaist.Y
            Call SkirtFrontSeams(CfWaistPt, CfHem)
            dpP1.X = FSideWaist.X
            dpP1.Y = 0
            ' DartAngle is stored for StretchYokeFlaredSkirtBack, which reads it without
            ' recomputing it.
            DartAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare)
            LegLength = LINELENGTH(FSideWaist, FMidHip)
            ' The mid-hip, hip and hem points are each turned about the new side waist by
            ' -DartAngle, keeping their distances from it.
            Call LinePt(FSideWaist, FMidHip, LegLength, -DartAngle, FMidHip)
            LegLength = LINELENGTH(FSideWaist, FSideHip)
            Call LinePt(FSideWaist, FSideHip, LegLength, -DartAngle, FSideHip)
            LegLength = LINELENGTH(FSideWaist, FSideHem)
            Call LinePt(FSideWaist, FSideHem, LegLength, -DartAngle, FSideHem)
            Call AddLineBP(CfWaistPt, FSideWaist)
            Call AddLineBP(FSideWaist, FSideHip)
            Call AddLineBP(FSideHip, FSideHem)
            ' The hem curve runs through (-0.25, hem level), and gdFHemline is its length plus the
            ' extension.
            dpP1.X = -0.25
            dpP1.Y = CfHem.Y
            Call DrawHemlineCurve(FSideHem, dpP1, CfHem)
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt
            If udtSetting.SeamAll > 0 Then
                Call DrawSheathFlaredFrontHemline(FSideHip, FSideHem, CfHem.Y)
                Call AddSeams(lyLFront, colLFront, True)
            End If
            dpP0.X = -6
            dpP0.Y = FSideHip.Y - 2
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, lyLFront)
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Mirror of the stretch-yoke front using +DartAngle, as the front left it in the module. No
    ''' Try block, so exceptions reach the caller.
    ''' </summary>
    Friend Sub StretchYokeFlaredSkirtBack()
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        BSideHem.X = BSideHip.X
        BSideHem.Y = 0
        ' The back waist length is measured before BSideWaist moves.
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        ' The side waist moves straight above the hip and down by LYokeDepth, making the upper
        ' side vertical before rotation.
        BSideWaist.X = BSideHip.X
        BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth
        CbWaistPt.Y = BSideWaist.Y
        Call SkirtBackSeams(CbWaistPt, CbHem)
        LegLength = LINELENGTH(BSideHip, BSideWaist)
        ' The hip, mid-hip and hem points pivot about BSideWaist by +DartAngle, the opposite
        ' direction to the front.
        Call LinePt(BSideWaist, BSideHip, LegLength, DartAngle, BSideHip)
        LegLength = LINELENGTH(BMidHip, BSideWaist)
        Call LinePt(BSideWaist, BMidHip, LegLength, DartAngle, BMidHip)
        LegLength = LINELENGTH(BSideWaist, BSideHem)
        Call LinePt(BSideWaist, BSideHem, LegLength, DartAngle, BSideHem)
        Call AddLineBP(CbWaistPt, BSideWaist)
        Call AddLineBP(BSideWaist, BSideHip)
        Call AddLineBP(BSideHip, BSideHem)
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbHem.Y
        Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt
        If udtSetting.SeamAll > 0 Then
            Call DrawSheathFlaredBackHemline(BSideHip, BSideHem, CbHem.Y)
            Call AddSeams(lyLBack, colLBack, True)
        End If
        ' The label uses the front hip's Y, taken from this call's GetKnitSkirtDimensions.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = FSideHip.Y - 2
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, lyLBack)
        ' SeparatePieces receives a point 2 short of FSideHip.X.
        dpP0.X = FSideHip.X - 2
        dpP0.Y = 0
        Call SeparatePieces(lyLBack, dpP0)

    End Sub
    ''' <summary>
    ''' Splits the front into a center piece on the front layer and a side-front gore on lyLSFront,
    ''' along a zero-width dart line at FDartPosition. Each seam flares by an angle derived from
    ''' HemFlare / 3. The side gore is drawn first because it sets dAngle and FlarePt1, which the
    ''' center piece then reuses.
    ''' </summary>
    Friend Sub FlaredGoredSkirtFront()
        Dim FlarePt1 As New Point2d
        Dim LeftRightFWaist As New Point2d
        Dim CfDartHem As New Point2d
        Try
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            CalcFrontSkirtHemline(CfDartHem, FSideHip, FSideHem)
            ' RDart1 lies FDartPosition along the waist from center front, and LDart1 copies it so
            ' both gores share one waist point. DartPt1 sits LFDartLength below, and both gore
            ' hems start straight under the dart.
            Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
            LDart1.X = RDart1.X
            LDart1.Y = RDart1.Y
            DartPt1.X = RDart1.X
            DartPt1.Y = RDart1.Y - udtSetting.LFDartLength
            FCenterHem.X = DartPt1.X
            FCenterHem.Y = CfDartHem.Y
            SideFrontHem.X = DartPt1.X
            SideFrontHem.Y = CfDartHem.Y
            ' The dart's X is published in both gdpEmpireFRDart and gdpEmpireFLDart.
            gdpEmpireFRDart.X = RDart1.X
            gdpEmpireFLDart.X = LDart1.X
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            ' The casing or plain waist is drawn on the front layer. For elastic and full facing,
            ' only the center piece's part up to RDart1 is drawn, while the recorded length spans
            ' to the side waist.
            Select Case udtStyle.LWaist
                Case LayeredPantsWB, Straight, KnitYokeStyle, LayeredYoke
                    Call DrawSkirtGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, FSideHip)
                Case Elastic, FullFacingWB
                    Call AddLineBP(CfWaistPt, RDart1)
                    ' This value is later replaced by the dart-based total computed after the side
                    ' gore.
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select
            Call SkirtFrontSeams(CfWaistPt, CfDartHem)
            'Left Side of Skirt
            gActiveCAD.SetLayer(-1, lyLSFront)
            ' For yoke-type waists, only the side gore's waist segment, from the side waist to the
            ' dart, is drawn on this layer.
            gActiveCAD.SetColor(-1, colLSFront)
            Select Case udtStyle.LWaist
                Case KnitGatheredYokeCz, ElasticYokeStyle, FacedCasing
                    Call AddLineBP(FSideWaist, LDart1)
            End Select

            ' Both gore hem points are reset to Y = 0, the level the flare lines are aimed at.
            FCenterHem.X = DartPt1.X
            FCenterHem.Y = 0
            SideFrontHem.X = DartPt1.X
            SideFrontHem.Y = 0
            ' These are the same four FlareDepth cases as FlaredSkirtFront. In each, the side seam
            ' turns by -dAngle and the gore's dart edge by +dAngle, so the side-front gore widens
            ' toward the hem on both edges.
            If udtSetting.FlareDepth = 0 Then
                FlarePt1.X = DartPt1.X
                FlarePt1.Y = DartPt1.Y
                LeftRightFWaist.X = FSideWaist.X
                LeftRightFWaist.Y = FSideWaist.Y
                dpP1.X = FSideWaist.X
                dpP1.Y = SideFrontHem.Y
                ' Each gore seam gets a third of HemFlare: with HemFlare 6, INCHtoRAD receives 2.
                ' The reference here is the vertical line from FSideWaist to the hem level.
                dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3)
                Call AddLineBP(LDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                LegLength = LINELENGTH(FSideHem, FSideWaist)
                Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
                Call AddLineBP(FSideWaist, FSideHem)
                LegLength = LINELENGTH(FlarePt1, SideFrontHem)
                Call LinePt(FlarePt1, SideFrontHem, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(FlarePt1, SideFrontHem)

            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                ' The flare starts FlareDepth down the hip arc. The side is drawn as an arc to
                ' that point, through a middle point 0.25 above it, rather than as the straight
                ' line the single-piece skirt uses.
                FlarePt1.X = DartPt1.X
                FlarePt1.Y = DartPt1.Y
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, LeftRightFWaist)
                dpP1.X = LeftRightFWaist.X
                dpP1.Y = LeftRightFWaist.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, LeftRightFWaist)
                dpP1.X = LeftRightFWaist.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(LeftRightFWaist, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(LeftRightFWaist, dpP1)
                Call LinePt(LeftRightFWaist, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(LeftRightFWaist, FSideHem)
                ' In either case the gore's dart edge flares from the dart tip itself, because
                ' FlarePt1 is set to DartPt1.
                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    FlarePt1.X = DartPt1.X
                    FlarePt1.Y = DartPt1.Y
                    LegLength = LINELENGTH(FlarePt1, SideFrontHem)
                    Call LinePt(FlarePt1, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    Call AddLineBP(LDart1, DartPt1)
                    Call AddLineBP(FlarePt1, SideFrontHem)
                    Call FilledRectangleMarking(DartPt1)
                Else
                    FlarePt1.X = DartPt1.X
                    FlarePt1.Y = DartPt1.Y
                    LegLength = LINELENGTH(FlarePt1, SideFrontHem)
                    Call LinePt(FlarePt1, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    Call AddLineBP(LDart1, DartPt1)
                    Call AddLineBP(FlarePt1, SideFrontHem)
                    Call FilledRectangleMarking(DartPt1)
                End If

            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                ' The flare starts at the hip. FlarePt1.Y is given a provisional value here and
                ' replaced in both sub-branches below.
                FlarePt1.X = DartPt1.X
                FlarePt1.Y = -udtSetting.LFDartLength
                LeftRightFWaist.X = FSideHip.X
                LeftRightFWaist.Y = FSideHip.Y
                'Note:This LeftRightFWaist is at the hip
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                'the yoke waist knit
                Select Case udtStyle.WaistFit
                    Case KnitGatheredYokeFz
                        Select Case udtStyle.LClosure
                            Case FlyZipper
                                Call DrawMarkings(FSideWaist, FSideHip)
                            Case Else
                                Call AddLineBP(FSideWaist, FSideHip)
                        End Select
                    Case Else
                        Call AddArcBP(FSideWaist, dpP1, FSideHip)
                End Select
                dpP1.X = LeftRightFWaist.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(LeftRightFWaist, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(LeftRightFWaist, dpP1)
                Call LinePt(LeftRightFWaist, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(LeftRightFWaist, FSideHem)

                ' When FlareDepth reaches the dart length, the gore edge drops straight from the
                ' dart tip to hip level and flares from there. Otherwise it flares straight from
                ' the dart tip.
                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    FlarePt1.Y = FSideHip.Y
                    LegLength = LINELENGTH(FlarePt1, SideFrontHem)
                    Call LinePt(FlarePt1, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    Call AddLineBP(LDart1, DartPt1)
                    Call AddLineBP(DartPt1, FlarePt1)
                    Call AddLineBP(FlarePt1, SideFrontHem)
                    Call FilledRectangleMarking(DartPt1)
                Else
                    FlarePt1.Y = DartPt1.Y
                    LegLength = LINELENGTH(FlarePt1, SideFrontHem)
                    Call LinePt(FlarePt1, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    Call AddLineBP(LDart1, DartPt1)
                    Call AddLineBP(FlarePt1, SideFrontHem)
                    Call FilledRectangleMarking(DartPt1)
                End If

            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                ' The flare starts below the hip. The side follows the hip arc, then a straight
                ' stretch of FlareDepth - HipDepth. The gore edge drops straight from the dart tip
                ' to that same level before flaring, so both edges begin to widen together.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Select Case udtStyle.WaistFit
                    Case KnitGatheredYokeFz
                        Select Case udtStyle.LClosure
                            Case FlyZipper
                                Call DrawMarkings(FSideWaist, FSideHip)
                            Case Else
                                Call AddLineBP(FSideWaist, FSideHip)
                        End Select
                    Case Else
                        Call AddArcBP(FSideWaist, dpP1, FSideHip)
                End Select
                Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, LeftRightFWaist)
                Call AddLineBP(FSideHip, LeftRightFWaist)
                dpP1.X = LeftRightFWaist.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(LeftRightFWaist, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(LeftRightFWaist, dpP1)
                Call LinePt(LeftRightFWaist, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(LeftRightFWaist, FSideHem)
                Call AddLineBP(LDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                FlarePt1.X = DartPt1.X
                FlarePt1.Y = LeftRightFWaist.Y
                Call AddLineBP(DartPt1, FlarePt1)
                LegLength = LINELENGTH(FlarePt1, SideFrontHem)
                Call LinePt(FlarePt1, SideFrontHem, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(FlarePt1, SideFrontHem)
            End If
            ' The waist length is the dart's distance from X = 0 plus the dart-to-side distance. A
            ' dart 3.5 from center and 5 from the side gives 8.5. This replaces any value set in
            ' the waist step.
            gdFWaistLength = Math.Abs(RDart1.X) + LINELENGTH(LDart1, FSideWaist)
            ' The side gore's grainline runs 2 off the dart in X, from 2 below the waist to 2
            ' below the side hem.
            dpP0.X = LDart1.X - 2
            dpP0.Y = LDart1.Y - 2
            dpP1.X = LDart1.X - 2
            dpP1.Y = FSideHem.Y + 2
            Call DrawGrainline(dpP0, dpP1)
            dpP1.X = SideFrontHem.X - 3
            dpP1.Y = SideFrontHem.Y - 0.25
            ' The side gore hem is drawn straight between its two hem points.
            Call DrawHemline(FSideHem, SideFrontHem)
            ' The total starts with the side-front gore and the front extension; the center hem is
            ' added below when it is drawn. The measuring arc runs through
            ' dpP1, which sits 3 toward center and 0.25 below SideFrontHem, even though the line
            ' itself is drawn straight.
            gdFHemline = LENGTHOFARC(SideFrontHem, dpP1, FSideHem) + gdFHemlineExt
            ' Back on the front layer for the center piece. dAngle and FlarePt1 still hold what
            ' the side-gore block left in them.
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            'right side
            If udtSetting.FlareDepth = 0 Then
                ' With FlareDepth = 0, the center piece's dart edge flares from the dart tip by
                ' -dAngle, mirroring the side gore's +dAngle on the same seam.
                Call AddLineBP(RDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                FCenterHem.X = DartPt1.X
                FCenterHem.Y = FCenterHem.Y
                LegLength = LINELENGTH(DartPt1, FCenterHem)
                Call LinePt(DartPt1, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(DartPt1, FCenterHem)
                If udtStyle.NumGores = TwoGores Then
                    LegLength = LINELENGTH(CfWaistPt, CfDartHem)
                    Call LinePt(CfWaistPt, CfDartHem, LegLength, dAngle, CfDartHem)
                    Call AddLineBP(CfWaistPt, CfDartHem)
                End If

            ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
                ' When the flare begins no lower than the dart tip, the center edge flares from
                ' DartPt1. With TwoGores, the center front also flares by +dAngle from the waist.
                Call AddLineBP(RDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                FCenterHem.X = DartPt1.X
                FCenterHem.Y = FCenterHem.Y
                LegLength = LINELENGTH(DartPt1, FCenterHem)
                Call LinePt(DartPt1, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(DartPt1, FCenterHem)
                If udtStyle.NumGores = TwoGores Then
                    LegLength = LINELENGTH(CfWaistPt, CfDartHem)
                    Call LinePt(CfWaistPt, CfDartHem, LegLength, dAngle, CfDartHem)
                    Call AddLineBP(CfWaistPt, CfDartHem)
                End If
            Else
                ' For deeper flares, the center edge runs straight from the dart tip to FlarePt1,
                ' the level the side gore used, so the two sides of the seam match before both
                ' flare.
                Call AddLineBP(RDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                Call AddLineBP(DartPt1, FlarePt1)
                FCenterHem.X = FlarePt1.X
                FCenterHem.Y = FCenterHem.Y
                LegLength = LINELENGTH(FlarePt1, FCenterHem)
                Call LinePt(FlarePt1, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(FlarePt1, FCenterHem)
                ' With TwoGores, the center front is split the same way: straight from CfWaistPt
                ' down to (0, FlarePt1.Y), then flared by +dAngle.
                If udtStyle.NumGores = TwoGores Then
                    dpP1.X = 0
                    dpP1.Y = FlarePt1.Y
                    Call AddLineBP(CfWaistPt, dpP1)
                    LegLength = LINELENGTH(dpP1, CfDartHem)
                    Call LinePt(dpP1, CfDartHem, LegLength, dAngle, CfDartHem)
                    Call AddLineBP(dpP1, CfDartHem)
                End If
            End If

            ' The Straight wrap shape draws the center hem as markings; other shapes draw a solid
            ' line.
            Select Case udtStyleText.SkirtWrapShape
                Case "Straight"
                    Call DrawMarkings(CfDartHem, FCenterHem)
                Case Else
                    Call AddLineBP(CfDartHem, FCenterHem)
            End Select
            ' The center piece's hem is added to the total as a straight length, after the
            ' side-gore arc and extension.
            gdFHemline = gdFHemline + LINELENGTH(CfDartHem, FCenterHem)
            If udtSetting.SeamAll > 0 Then
                ' Hemline allowances for both gores are drawn in one call before AddSeams runs on
                ' each of the two layers.
                Call DrawFlaredGoredFrontHemline(CfDartHem, DartPt1, DartPt1, FSideHip, FCenterHem, SideFrontHem, FSideHem, 0)
            End If
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(lyLFront, colLFront, True)
                Call AddSeams(lyLSFront, colLSFront, True)
            End If
            dpP0.X = -2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, lyLFront)

            ' The side-front label sits 3 beyond the hip's X.
            dpP0.X = FSideHip.X + 3
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"
            Call DrawText(dpP0, lyLSFront)

            ' Only the side-front layer is passed to SeparatePieces; the center piece stays where
            ' it was drawn.
            dpP0.X = -10
            dpP0.Y = 0
            Call SeparatePieces(lyLSFront, dpP0)
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Back counterpart of the gored front: a center-back piece on the back layer and a side-back
    ''' gore on lyLSBack, split at BDartPosition with LBDartLength. Rotation signs are the opposite
    ''' of the front's. There is no Try block, so exceptions reach the caller.
    ''' </summary>
    Friend Sub FlaredGoredSkirtBack()
        Dim FlarePt2 As New Point2d
        Dim LeftRightBWaist As New Point2d
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        ' LDart1 lies BDartPosition along the back waist from center back; RDart1 copies it, and
        ' DartPt1 sits LBDartLength below.
        Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)

        RDart1.X = LDart1.X
        RDart1.Y = LDart1.Y
        DartPt1.X = RDart1.X
        DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
        BCenterHem.X = DartPt1.X
        BCenterHem.Y = CbHem.Y
        SideBackHem.X = DartPt1.X
        SideBackHem.Y = CbHem.Y
        ' The waist is drawn on the back layer, while the recorded length spans the full
        ' center-back-to-side distance. That value is replaced later by the dart-based total.
        Select Case udtStyle.LWaist
            Case LayeredPantsWB, Straight, KnitYokeStyle, LayeredYoke
                Call DrawSkirtGoredBackCasing(CbWaistPt, BSideWaist, LDart1, BSideHip)
            Case Elastic, FullFacingWB
                Call AddLineBP(CbWaistPt, RDart1)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select
        Call SkirtBackSeams(CbWaistPt, CbHem)

        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)
        ' For yoke-type waists, the side-back gore's waist segment is drawn on its own layer.
        Select Case udtStyle.LWaist
            Case KnitGatheredYokeCz, ElasticYokeStyle, FacedCasing
                Call AddLineBP(BSideWaist, LDart1)
        End Select
        BCenterHem.X = DartPt1.X
        BCenterHem.Y = 0
        SideBackHem.X = DartPt1.X
        SideBackHem.Y = 0

        ' The side-gore block sets dAngle, FlarePt2 and LeftRightBWaist, which the center-back
        ' block reuses.
        If udtSetting.FlareDepth = 0 Then
            LeftRightBWaist.X = DartPt1.X
            LeftRightBWaist.Y = DartPt1.Y
            FlarePt2.X = BSideWaist.X
            FlarePt2.Y = BSideWaist.Y
            dpP1.X = BSideWaist.X
            dpP1.Y = SideBackHem.Y
            dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 3)

            Call AddLineBP(RDart1, DartPt1)
            ' Back dart tips get circle markings, where the front gored piece uses rectangles.
            Call FilledCircleMarking(DartPt1)
            LegLength = LINELENGTH(BSideHem, BSideWaist)
            ' The back side seam turns by +dAngle and the gore's dart edge by -dAngle, the reverse
            ' of the front.
            Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSideWaist, BSideHem)

            LegLength = LINELENGTH(LeftRightBWaist, SideBackHem)
            Call LinePt(LeftRightBWaist, SideBackHem, LegLength, -dAngle, SideBackHem)
            Call AddLineBP(LeftRightBWaist, SideBackHem)

        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            ' The flare starts FlareDepth down the back hip arc at FlarePt2, and the side is drawn
            ' as an arc to it.
            LeftRightBWaist.X = DartPt1.X
            LeftRightBWaist.Y = DartPt1.Y
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, FlarePt2)
            dpP1.X = FlarePt2.X
            dpP1.Y = FlarePt2.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, FlarePt2)
            dpP1.X = FlarePt2.X
            dpP1.Y = SideBackHem.Y
            dAngle = INCHtoRAD(FlarePt2, dpP1, udtSetting.HemFlare / 3)
            LegLength = LINELENGTH(FlarePt2, dpP1)
            Call LinePt(FlarePt2, dpP1, LegLength, dAngle, BSideHem)

            Call AddLineBP(FlarePt2, BSideHem)
            Call AddLineBP(RDart1, DartPt1)
            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                LeftRightBWaist.X = DartPt1.X
                LeftRightBWaist.Y = DartPt1.Y
                LegLength = LINELENGTH(LeftRightBWaist, SideBackHem)
                Call LinePt(LeftRightBWaist, SideBackHem, LegLength, -dAngle, SideBackHem)
                Call AddLineBP(LeftRightBWaist, SideBackHem)
                Call FilledCircleMarking(DartPt1)

            Else
                LeftRightBWaist.X = DartPt1.X
                LeftRightBWaist.Y = DartPt1.Y
                LegLength = LINELENGTH(LeftRightBWaist, SideBackHem)
                Call LinePt(LeftRightBWaist, SideBackHem, LegLength, -dAngle, SideBackHem)
                Call AddLineBP(LeftRightBWaist, SideBackHem)
            End If

        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            ' The flare starts at the hip, so the side is drawn to BSideHip and the flared leg
            ' starts there.
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, FlarePt2)
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Select Case udtStyle.WaistFit
                Case KnitGatheredYokeFz
                    Select Case udtStyle.LClosure
                        Case FlyZipper
                            Call DrawMarkings(BSideWaist, BSideHip)
                        Case Else
                            Call AddLineBP(BSideWaist, BSideHip)
                    End Select
                Case Else
                    Call AddArcBP(BSideWaist, dpP1, BSideHip)
            End Select

            dpP1.X = BSideHip.X
            dpP1.Y = SideBackHem.Y
            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 3)
            LegLength = LINELENGTH(BSideHip, dpP1)
            Call LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSideHip, BSideHem)

            ' When FlareDepth reaches the back dart length, the gore edge drops from the dart tip
            ' to hip level before flaring. Otherwise it flares from the dart tip.
            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                LeftRightBWaist.X = DartPt1.X
                LeftRightBWaist.Y = BSideHip.Y
                LegLength = LINELENGTH(LeftRightBWaist, SideBackHem)
                Call LinePt(LeftRightBWaist, SideBackHem, LegLength, -dAngle, SideBackHem)
                Call AddLineBP(RDart1, DartPt1)
                Call AddLineBP(DartPt1, LeftRightBWaist)
                Call AddLineBP(LeftRightBWaist, SideBackHem)
                Call FilledCircleMarking(DartPt1)

            Else
                LeftRightBWaist.Y = DartPt1.Y
                LegLength = LINELENGTH(LeftRightBWaist, SideBackHem)
                Call LinePt(LeftRightBWaist, SideBackHem, LegLength, -dAngle, SideBackHem)
                Call AddLineBP(RDart1, DartPt1)
                Call AddLineBP(LeftRightBWaist, SideBackHem)
                Call FilledCircleMarking(DartPt1)
            End If


        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            ' The flare starts FlareDepth - HipDepth below the hip, and the gore edge drops
            ' straight from the dart tip to that level.
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Select Case udtStyle.WaistFit
                Case KnitGatheredYokeFz
                    Select Case udtStyle.LClosure
                        Case FlyZipper
                            Call DrawMarkings(BSideWaist, BSideHip)
                        Case Else
                            Call AddLineBP(BSideWaist, BSideHip)
                    End Select
                Case Else
                    Call AddArcBP(BSideWaist, dpP1, BSideHip)
            End Select
            Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FlarePt2)
            Call AddLineBP(BSideHip, FlarePt2)
            dpP1.X = FlarePt2.X
            dpP1.Y = SideBackHem.Y
            dAngle = INCHtoRAD(FlarePt2, dpP1, udtSetting.HemFlare / 3)
            LegLength = LINELENGTH(FlarePt2, dpP1)
            Call LinePt(FlarePt2, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(FlarePt2, BSideHem)
            Call AddLineBP(RDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            LeftRightBWaist.X = DartPt1.X
            LeftRightBWaist.Y = FlarePt2.Y
            Call AddLineBP(DartPt1, LeftRightBWaist)
            LegLength = LINELENGTH(LeftRightBWaist, SideBackHem)
            Call LinePt(LeftRightBWaist, SideBackHem, LegLength, -dAngle, SideBackHem)
            Call AddLineBP(LeftRightBWaist, SideBackHem)
        End If

        ' The side-back hem is drawn straight, but its length is measured as an arc through a
        ' point 3 along X and 0.25 below SideBackHem.
        dpP1.X = SideBackHem.X + 3
        dpP1.Y = SideBackHem.Y - 0.25
        Call DrawHemline(BSideHem, SideBackHem)
        gdBHemline = LENGTHOFARC(SideBackHem, dpP1, BSideHem) + gdBHemlineExt
        ' The back waist length is gdBodyWidth minus the dart's distance from X = 0, plus the
        ' dart-to-side distance. gdBodyWidth 9, a dart 4 from X = 0 and 5 to the side give 10.
        gdBWaistLength = gdBodyWidth - Math.Abs(LDart1.X) + LINELENGTH(RDart1, BSideWaist)
        dpP0.X = LDart1.X + 2
        dpP0.Y = LDart1.Y - 2
        dpP1.X = LDart1.X + 2
        dpP1.Y = BSideHem.Y + 2
        Call DrawGrainline(dpP0, dpP1)
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        ' This is the center-back piece. With FlareDepth = 0, its dart edge flares by +dAngle from
        ' the dart tip.
        If udtSetting.FlareDepth = 0 Then
            Call AddLineBP(LDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            BCenterHem.X = DartPt1.X
            BCenterHem.Y = BCenterHem.Y
            LegLength = LINELENGTH(DartPt1, BCenterHem)
            Call LinePt(DartPt1, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(DartPt1, BCenterHem)
            If udtStyle.NumGores = TwoGores Then
                LegLength = LINELENGTH(CbWaistPt, CbHem)
                Call LinePt(CbWaistPt, CbHem, LegLength, -dAngle, CbHem)
                Call AddLineBP(CbWaistPt, CbHem)
            End If

        ElseIf udtSetting.FlareDepth <= udtSetting.LBDartLength Then
            ' For flares no deeper than the dart, the center edge flares from the tip. With
            ' TwoGores, the center back also flares by -dAngle from the waist.
            Call AddLineBP(LDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            BCenterHem.X = DartPt1.X
            BCenterHem.Y = BCenterHem.Y
            LegLength = LINELENGTH(DartPt1, BCenterHem)
            Call LinePt(DartPt1, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(DartPt1, BCenterHem)
            If udtStyle.NumGores = TwoGores Then
                LegLength = LINELENGTH(CbWaistPt, CbHem)
                Call LinePt(CbWaistPt, CbHem, LegLength, -dAngle, CbHem)
                Call AddLineBP(CbWaistPt, CbHem)
            End If
        Else
            ' For deeper flares, LeftRightBWaist keeps the Y the side block gave it, with X moved
            ' under the dart. The edge drops straight to it and then flares.
            Call AddLineBP(LDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            LeftRightBWaist.X = DartPt1.X
            Call AddLineBP(DartPt1, LeftRightBWaist)
            BCenterHem.X = LeftRightBWaist.X
            BCenterHem.Y = BCenterHem.Y
            LegLength = LINELENGTH(LeftRightBWaist, BCenterHem)
            Call LinePt(LeftRightBWaist, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(LeftRightBWaist, BCenterHem)
            ' With TwoGores, the center back is split too: straight down to the flare level, then
            ' flared by -dAngle.
            If udtStyle.NumGores = TwoGores Then
                dpP1.X = CbWaistPt.X
                dpP1.Y = LeftRightBWaist.Y
                Call AddLineBP(CbWaistPt, dpP1)
                LegLength = LINELENGTH(dpP1, CbHem)
                Call LinePt(dpP1, CbHem, LegLength, -dAngle, CbHem)
                Call AddLineBP(dpP1, CbHem)
            End If
        End If
        ' gdHemLength holds just the center-back hem's straight length before it is added to
        ' gdBHemline.
        Call DrawHemline(CbHem, BCenterHem)
        gdHemLength = LINELENGTH(CbHem, BCenterHem)
        gdBHemline = gdBHemline + gdHemLength
        dpP0.X = LDart1.X + 2
        dpP0.Y = LDart1.Y - 2
        dpP1.X = LDart1.X + 2
        dpP1.Y = BSideHem.Y + 2
        If udtSetting.SeamAll > 0 Then
            Call DrawFlaredGoredBackHemline(CbHem, DartPt1, DartPt1, FlarePt2, BCenterHem, SideBackHem, BSideHem, 0)
        End If
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyLBack, colLBack, True)
            Call AddSeams(lyLSBack, colLSBack, True)
        End If
        ' The center-back label sits 1 inside -gdBodyWidth; the side-back label sits 1 past RDart1
        ' in X.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, lyLBack)
        dpP0.X = RDart1.X + 1
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        Call DrawText(dpP0, lyLSBack)
        ' The side-back layer is passed to SeparatePieces with X = -20 and the back layer with X =
        ' -35.
        dpP0.X = -20
        dpP0.Y = 0
        Call SeparatePieces(lyLSBack, dpP0)

        dpP0.X = -35
        dpP0.Y = 0
        Call SeparatePieces(lyLBack, dpP0)
    End Sub
    ''' <summary>
    ''' Builds the ten-gored front in three layers from the outside in: the outer side gore on
    ''' lyLSSFront, the middle panel between the two darts on lyLSFront, and the center front on
    ''' lyLFront. Each seam flares by an angle derived from HemFlare / 5. The outer block sets
    ''' dAngle, FlarePt1 and FlarePt2 for the later blocks, and the three hem lengths are summed
    ''' into gdFHemline at the end. Exceptions go to GeneralError.
    ''' </summary>
    Friend Sub FlaredTenGoredSkirtFront()
        Dim FlarePt1 As New Point2d
        Dim FlarePt2 As New Point2d
        Dim CfDartHem As New Point2d
        Dim LeftDartLeftWaist As New Point2d
        Dim LeftSideLeftWaist As New Point2d
        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            CalcFrontSkirtHemline(CfDartHem, FSideHip, FSideHem)
            ' SkirtFrontSeams receives the CfDartHem returned by the hemline calculation. Right
            ' after, CfDartHem is reset to (0, 0) and serves as the center hem point.
            Call SkirtFrontSeams(CfWaistPt, CfDartHem)
            ' RDart2 sits halfway between RDart1 and the side waist. With FWaist 8 and
            ' FDartPosition 3, it lies 2.5 past RDart1.
            Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
            Locate(RDart1, FSideWaist, (FWaist - udtSetting.FDartPosition) / 2, RDart2)
            CfDartHem.X = 0
            CfDartHem.Y = 0
            LDart1.X = RDart1.X
            LDart1.Y = RDart1.Y
            ' Both dart tips share one depth, LFDartLength below the first dart, so the panel's
            ' edges start widening at the same height.
            DartPt1.X = RDart1.X
            DartPt1.Y = RDart1.Y - udtSetting.LFDartLength
            LDart1.X = RDart1.X
            LDart1.Y = RDart1.Y
            LDart2.X = RDart2.X
            LDart2.Y = RDart2.Y
            DartPt2.X = RDart2.X
            DartPt2.Y = DartPt1.Y
            FCenterHem.X = DartPt2.X
            FCenterHem.Y = 0
            SideFrontHem.X = DartPt2.X
            SideFrontHem.Y = 0
            LeftSideLeftWaist.X = DartPt2.X
            LeftSideLeftWaist.Y = 0

            ' The outer side gore is drawn first on its own layer.
            gActiveCAD.SetLayer(-1, lyLSSFront)
            gActiveCAD.SetColor(-1, colLSSFront)
            Select Case udtStyle.LWaist
                Case KnitGatheredYokeCz, ElasticYokeStyle, FacedCasing
                    Call AddLineBP(FSideWaist, LDart2)
            End Select

            If udtSetting.FlareDepth = 0 Then
                FlarePt1.X = DartPt2.X
                FlarePt1.Y = DartPt2.Y
                FlarePt2.X = FSideWaist.X
                FlarePt2.Y = FSideWaist.Y
                dpP1.X = FSideWaist.X
                dpP1.Y = LeftSideLeftWaist.Y
                ' Each seam gets a fifth of HemFlare: with HemFlare 10, INCHtoRAD receives 2. The
                ' side seam turns by -dAngle and the gore's dart edge by +dAngle.
                dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 5)
                Call AddLineBP(LDart2, DartPt2)
                Call FilledRectangleMarking(DartPt2)
                LegLength = LINELENGTH(FSideHem, FSideWaist)
                Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
                Call AddLineBP(FSideWaist, FSideHem)
                LegLength = LINELENGTH(FlarePt1, LeftSideLeftWaist)
                Call LinePt(FlarePt1, LeftSideLeftWaist, LegLength, dAngle, LeftSideLeftWaist)
                Call AddLineBP(FlarePt1, LeftSideLeftWaist)

            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                ' The flare starts FlareDepth down the hip arc at FlarePt2. The outer gore's edge
                ' flares from the second dart's tip.
                FlarePt1.X = DartPt2.X
                FlarePt1.Y = DartPt2.Y
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, FlarePt2)
                ' KnitGatheredYokeFz joins the side waist to the flare start with a straight line.
                ' Other fits draw an arc through a point 0.25 above FlarePt2.
                Select Case udtStyle.WaistFit
                    Case KnitGatheredYokeFz
                        Call AddLineBP(FSideWaist, FlarePt2)
                    Case Else
                        dpP1.X = FlarePt2.X
                        dpP1.Y = FlarePt2.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FlarePt2)
                End Select

                dpP1.X = FlarePt2.X
                dpP1.Y = LeftSideLeftWaist.Y
                dAngle = INCHtoRAD(FlarePt2, dpP1, udtSetting.HemFlare / 5)
                LegLength = LINELENGTH(FlarePt2, dpP1)
                Call LinePt(FlarePt2, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(FlarePt2, FSideHem)

                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    FlarePt1.X = DartPt2.X
                    FlarePt1.Y = DartPt2.Y
                    LegLength = LINELENGTH(FlarePt1, LeftSideLeftWaist)
                    Call LinePt(FlarePt1, LeftSideLeftWaist, LegLength, dAngle, LeftSideLeftWaist)
                    Call AddLineBP(LDart2, DartPt2)
                    Call AddLineBP(FlarePt1, LeftSideLeftWaist)
                    Call FilledRectangleMarking(DartPt2)

                Else
                    FlarePt1.X = DartPt2.X
                    FlarePt1.Y = DartPt2.Y
                    LegLength = LINELENGTH(FlarePt1, LeftSideLeftWaist)
                    Call LinePt(FlarePt1, LeftSideLeftWaist, LegLength, dAngle, LeftSideLeftWaist)
                    Call AddLineBP(LDart2, DartPt2)
                    Call AddLineBP(FlarePt1, LeftSideLeftWaist)
                    Call FilledRectangleMarking(DartPt2)
                End If

            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                ' The flare starts at the hip. FlarePt1.Y is given a provisional value and
                ' replaced in both sub-branches below.
                FlarePt1.X = DartPt2.X
                FlarePt1.Y = -udtSetting.LFDartLength
                FlarePt2.X = FSideHip.X
                FlarePt2.Y = FSideHip.Y
                Select Case udtStyle.WaistFit
                    Case KnitGatheredYokeFz
                        Select Case udtStyle.LClosure
                            Case FlyZipper
                                Call DrawMarkings(FSideWaist, FSideHip)
                            Case Else
                                Call AddLineBP(FSideWaist, FSideHip)
                        End Select
                    Case Else
                        dpP1.X = FSideHip.X
                        dpP1.Y = FSideHip.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHip)
                End Select

                dpP1.X = FlarePt2.X
                dpP1.Y = LeftSideLeftWaist.Y
                dAngle = INCHtoRAD(FlarePt2, dpP1, udtSetting.HemFlare / 5)
                LegLength = LINELENGTH(FlarePt2, dpP1)
                Call LinePt(FlarePt2, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(FlarePt2, FSideHem)
                ' When FlareDepth reaches the dart length, the gore edge drops straight from the
                ' dart tip to hip level and then flares. Otherwise it flares from the dart tip.
                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    FlarePt1.X = DartPt2.X
                    FlarePt1.Y = FSideHip.Y
                    LegLength = LINELENGTH(FlarePt1, LeftSideLeftWaist)
                    Call LinePt(FlarePt1, LeftSideLeftWaist, LegLength, dAngle, LeftSideLeftWaist)
                    Call AddLineBP(LDart2, DartPt2)
                    Call AddLineBP(DartPt2, FlarePt1)
                    Call AddLineBP(FlarePt1, LeftSideLeftWaist)
                    Call FilledRectangleMarking(DartPt2)
                Else
                    FlarePt1.Y = DartPt2.Y
                    LegLength = LINELENGTH(FlarePt1, LeftSideLeftWaist)
                    Call LinePt(FlarePt1, LeftSideLeftWaist, LegLength, dAngle, LeftSideLeftWaist)
                    Call AddLineBP(LDart2, DartPt2)
                    Call AddLineBP(FlarePt1, LeftSideLeftWaist)
                    Call FilledRectangleMarking(DartPt2)
                End If

            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                ' The flare starts after a straight stretch of FlareDepth - HipDepth below the
                ' hip. The gore edge drops from the dart tip to the same level.
                Select Case udtStyle.WaistFit
                    Case KnitGatheredYokeFz
                        Select Case udtStyle.LClosure
                            Case FlyZipper
                                Call DrawMarkings(FSideWaist, FSideHip)
                            Case Else
                                Call AddLineBP(FSideWaist, FSideHip)
                        End Select
                    Case Else
                        dpP1.X = FSideHip.X
                        dpP1.Y = FSideHip.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHip)
                End Select

                Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FlarePt2)
                Call AddLineBP(FSideHip, FlarePt2)
                dpP1.X = FlarePt2.X
                dpP1.Y = LeftSideLeftWaist.Y
                dAngle = INCHtoRAD(FlarePt2, dpP1, udtSetting.HemFlare / 5)
                LegLength = LINELENGTH(FlarePt2, dpP1)
                Call LinePt(FlarePt2, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(FlarePt2, FSideHem)

                Call AddLineBP(LDart2, DartPt2)
                Call FilledRectangleMarking(DartPt2)
                FlarePt1.X = DartPt2.X
                FlarePt1.Y = FlarePt2.Y
                Call AddLineBP(DartPt2, FlarePt1)
                LegLength = LINELENGTH(FlarePt1, LeftSideLeftWaist)
                Call LinePt(FlarePt1, LeftSideLeftWaist, LegLength, dAngle, LeftSideLeftWaist)
                Call AddLineBP(FlarePt1, LeftSideLeftWaist)
            End If
            ' LeftDartLeftWaist records the gore edge's flare start for the hemline allowance call
            ' at the end.
            LeftDartLeftWaist.X = FlarePt1.X
            LeftDartLeftWaist.Y = FlarePt1.Y
            dpP0.X = LDart2.X - 2
            dpP0.Y = LDart2.Y - 2
            dpP1.X = LDart2.X - 2
            dpP1.Y = FSideHem.Y + 2
            Call DrawGrainline(dpP0, dpP1)
            ' The side gore's hem curve passes through a point 3 less in X and 0.25 below
            ' LeftSideLeftWaist. Its length is kept in dSideHemLength.
            dpP1.X = LeftSideLeftWaist.X - 3
            dpP1.Y = LeftSideLeftWaist.Y - 0.25
            Call DrawHemlineCurve(FSideHem, dpP1, LeftSideLeftWaist)
            dSideHemLength = LENGTHOFARC(FSideHem, dpP1, LeftSideLeftWaist)
            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"
            Call DrawText(dpP0, lyLSSFront)
            'this is the second lower panel
            gActiveCAD.SetLayer(-1, lyLSFront)
            ' The middle panel: SideFrontHem starts under the first dart and FPanelHem under the
            ' second, both at Y = 0.
            gActiveCAD.SetColor(-1, colLSFront)
            SideFrontHem.X = DartPt1.X
            SideFrontHem.Y = 0
            FPanelHem.X = DartPt2.X
            FPanelHem.Y = 0
            ' For yoke-type waists, the panel's waist segment runs from LDart1 to RDart2.
            Select Case udtStyle.LWaist
                Case KnitGatheredYokeCz, ElasticYokeStyle, FacedCasing
                    Call AddLineBP(LDart1, RDart2)
            End Select
            ' With FlareDepth = 0, the panel recomputes dAngle from the vertical under DartPt2.
            ' The other cases keep the angle from the outer block.
            If udtSetting.FlareDepth = 0 Then
                FlarePt1.X = DartPt1.X
                FlarePt1.Y = DartPt1.Y
                FlarePt2.X = DartPt2.X
                FlarePt2.Y = DartPt2.Y
                dpP1.X = DartPt2.X
                dpP1.Y = FPanelHem.Y
                dAngle = INCHtoRAD(DartPt2, dpP1, udtSetting.HemFlare / 5)
                Call AddLineBP(LDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                Call AddLineBP(RDart2, DartPt2)
                Call FilledRectangleMarking(DartPt2)
                LegLength = LINELENGTH(FPanelHem, DartPt2)
                Call LinePt(DartPt2, FPanelHem, LegLength, -dAngle, FPanelHem)
                Call AddLineBP(DartPt2, FPanelHem)
                LegLength = LINELENGTH(FlarePt1, SideFrontHem)
                Call LinePt(FlarePt1, SideFrontHem, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(FlarePt1, SideFrontHem)

            ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
                ' When the flare begins no lower than the dart tips, both panel edges flare from
                ' the tips: +dAngle at the first dart and -dAngle at the second.
                Call AddLineBP(LDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                Call AddLineBP(RDart2, DartPt2)
                Call FilledRectangleMarking(DartPt2)
                LegLength = LINELENGTH(DartPt1, SideFrontHem)
                Call LinePt(DartPt1, SideFrontHem, LegLength, dAngle, SideFrontHem)
                LegLength = LINELENGTH(DartPt2, FPanelHem)
                Call LinePt(DartPt2, FPanelHem, LegLength, -dAngle, FPanelHem)

                Call AddLineBP(DartPt1, SideFrontHem)
                Call AddLineBP(DartPt2, FPanelHem)

            Else
                ' For deeper flares, FlarePt1 and FlarePt2 keep the Y values the outer block left
                ' in them, with X moved under each dart. Each panel edge drops straight from its
                ' tip to that point and then flares.
                FlarePt1.X = DartPt1.X
                FlarePt2.X = DartPt2.X
                FlarePt2.Y = FlarePt2.Y
                FPanelHem.Y = FPanelHem.Y
                Call AddLineBP(LDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                Call AddLineBP(RDart2, DartPt2)
                Call FilledRectangleMarking(DartPt2)
                Call AddLineBP(DartPt1, FlarePt1)
                SideFrontHem.X = FlarePt1.X
                SideFrontHem.Y = SideFrontHem.Y
                LegLength = LINELENGTH(FlarePt1, SideFrontHem)
                Call LinePt(FlarePt1, SideFrontHem, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(FlarePt1, SideFrontHem)
                Call AddLineBP(DartPt2, FlarePt2)
                FPanelHem.X = FlarePt2.X
                LegLength = LINELENGTH(FlarePt2, FPanelHem)
                Call LinePt(FlarePt2, FPanelHem, LegLength, -dAngle, FPanelHem)
                Call AddLineBP(FlarePt2, FPanelHem)
            End If
            dpP0.X = LDart1.X - 1
            dpP0.Y = LDart1.Y - 2
            dpP1.X = LDart1.X - 1
            dpP1.Y = FSideHem.Y + 2
            Call DrawGrainline(dpP0, dpP1)
            ' The panel's hem curve passes through a point 1 past FPanelHem and 0.125 below it.
            ' Its length is kept in dCenterHemLength.
            dpP1.X = FPanelHem.X + 1
            dpP1.Y = FPanelHem.Y - 0.125
            Call DrawHemlineCurve(FPanelHem, dpP1, SideFrontHem)
            dCenterHemLength = LENGTHOFARC(FPanelHem, dpP1, SideFrontHem)
            dpP0.X = RDart2.X + 0.5
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Center Front"
            Call DrawText(dpP0, lyLSFront)
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            ' The center front on the front layer. Casing styles hand the waist to the ten-gored
            ' casing routine with both dart points; the other listed styles draw center front to
            ' the first dart.
            Select Case udtStyle.LWaist
                Case LayeredPantsWB, Straight, KnitYokeStyle, LayeredYoke
                    Call DrawSkirtTenGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, RDart2, FSideHip)
                Case Elastic, FullFacingWB, KnitGatheredYokeCz, ElasticYokeStyle, FacedCasing
                    Call AddLineBP(CfWaistPt, RDart1)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' The center front's dart edge flares by -dAngle, matching the panel's +dAngle on the
            ' same seam. In the deeper case it first drops straight to FlarePt1.
            If udtSetting.FlareDepth = 0 Then
                Call AddLineBP(RDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                FCenterHem.X = DartPt1.X
                FCenterHem.Y = FCenterHem.Y
                LegLength = LINELENGTH(DartPt1, FCenterHem)
                Call LinePt(DartPt1, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(DartPt1, FCenterHem)
            ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
                Call AddLineBP(RDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                FCenterHem.X = DartPt1.X
                FCenterHem.Y = FCenterHem.Y
                LegLength = LINELENGTH(DartPt1, FCenterHem)
                Call LinePt(DartPt1, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(DartPt1, FCenterHem)
            Else
                Call AddLineBP(RDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                Call AddLineBP(DartPt1, FlarePt1)
                FCenterHem.X = FlarePt1.X
                FCenterHem.Y = FCenterHem.Y
                LegLength = LINELENGTH(FlarePt1, FCenterHem)
                Call LinePt(FlarePt1, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(FlarePt1, FCenterHem)
            End If
            ' The center hem curve passes through a point 3 less and 0.1 below CfDartHem.
            ' gdFHemline totals this arc, the side gore, the panel and the extension.
            dpP1.X = CfDartHem.X - 3
            dpP1.Y = CfDartHem.Y - 0.1
            Call DrawHemlineCurve(CfDartHem, dpP1, FCenterHem)
            gdFHemline = LENGTHOFARC(CfDartHem, dpP1, FCenterHem) + dSideHemLength + dCenterHemLength + gdFHemlineExt
            dpP0.X = -3
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, lyLFront)
            ' The allowance call gets CfDartHem.Y as the hem level, which is 0 after the reset
            ' near the top.
            If udtSetting.SeamAll > 0 Then
                Call DrawFlaredPrincessPanelFrontHemline(CfDartHem, DartPt1, DartPt1, FlarePt2, LeftDartLeftWaist, FCenterHem, SideFrontHem, FSideHem, FPanelHem, LeftSideLeftWaist, CfDartHem.Y)
            End If
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(lyLFront, colLFront, True)
                Call AddSeams(lyLSFront, colLSFront, True)
                Call AddSeams(lyLSSFront, colLSSFront, True)
            End If

            ' The two gore layers are passed to SeparatePieces at X = -10 and -20; the
            ' center-front layer stays in place.
            dpP0.X = -10
            dpP0.Y = 0
            Call SeparatePieces(lyLSFront, dpP0)

            dpP0.X = -20
            dpP0.Y = 0
            Call SeparatePieces(lyLSSFront, dpP0)
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ProcName, ex)
        End Try


    End Sub
    ''' <summary>
    ''' Ten-gored back in three layers: the outer side-back gore on lyLSSBack, the middle panel on
    ''' lyLSBack and the center back on lyLBack. Each seam flares by an angle from HemFlare / 5 with
    ''' signs opposite the front's. The outer block sets dAngle, FlarePt1 and FlarePt2 for the later
    ''' blocks. There is no Try block, so exceptions reach the caller.
    ''' </summary>
    Friend Sub FlaredTenGoredSkirtBack()
        Dim FlarePt2 As New Point2d
        Dim FlarePt1 As New Point2d
        Dim RightDartLeftWaist As New Point2d
        Dim LeftSideLeftWaist As New Point2d
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        ' SkirtBackSeams receives CbHem from the hemline calculation before it is reset to
        ' (CbWaistPt.X, 0).
        Call SkirtBackSeams(CbWaistPt, CbHem)
        Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
        ' LDart2 sits halfway between LDart1 and the side waist, (BWaist - BDartPosition) / 2 past
        ' LDart1.
        Locate(LDart1, BSideWaist, (BWaist - udtSetting.BDartPosition) / 2, LDart2)
        CbHem.X = CbWaistPt.X
        CbHem.Y = 0
        RDart1.X = LDart1.X
        RDart1.Y = LDart1.Y
        RDart2.X = LDart2.X
        RDart2.Y = LDart2.Y
        DartPt1.X = LDart1.X
        DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
        DartPt2.X = LDart2.X
        DartPt2.Y = DartPt1.Y
        BCenterHem.X = DartPt2.X
        BCenterHem.Y = 0
        SideBackHem.X = DartPt2.X
        SideBackHem.Y = 0
        ' Unlike the front's Y = 0, the outer gore's hem point here starts at the side hem's Y.
        LeftSideLeftWaist.X = DartPt2.X
        LeftSideLeftWaist.Y = BSideHem.Y
        gActiveCAD.SetLayer(-1, lyLSSBack)
        gActiveCAD.SetColor(-1, colLSSBack)
        Select Case udtStyle.LWaist
            Case KnitGatheredYokeCz, ElasticYokeStyle, FacedCasing
                Call AddLineBP(BSideWaist, RDart2)
        End Select

        ' The outer gore flares its side seam by +dAngle and its dart edge by -dAngle, the reverse
        ' of the front.
        If udtSetting.FlareDepth = 0 Then
            FlarePt1.X = DartPt2.X
            FlarePt1.Y = DartPt2.Y
            FlarePt2.X = BSideWaist.X
            FlarePt2.Y = BSideWaist.Y
            dpP1.X = BSideWaist.X
            dpP1.Y = LeftSideLeftWaist.Y
            dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 5)

            Call AddLineBP(RDart2, DartPt2)
            Call FilledCircleMarking(DartPt2)
            LegLength = LINELENGTH(BSideHem, BSideWaist)
            Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSideWaist, BSideHem)

            LegLength = LINELENGTH(FlarePt1, LeftSideLeftWaist)
            Call LinePt(FlarePt1, LeftSideLeftWaist, LegLength, -dAngle, LeftSideLeftWaist)
            Call AddLineBP(FlarePt1, LeftSideLeftWaist)

        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            ' The flare starts FlareDepth down the back hip arc at FlarePt2. The outer gore's edge
            ' flares from the second dart tip.
            FlarePt1.X = DartPt2.X
            FlarePt1.Y = DartPt2.Y
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25

            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, FlarePt2)
            Select Case udtStyle.WaistFit
                Case KnitGatheredYokeFz
                    Call AddLineBP(BSideWaist, FlarePt2)
                Case Else
                    dpP1.X = FlarePt2.X
                    dpP1.Y = FlarePt2.Y + 0.25
                    Call AddArcBP(BSideWaist, dpP1, FlarePt2)
            End Select
            dpP1.X = FlarePt2.X
            dpP1.Y = LeftSideLeftWaist.Y
            dAngle = INCHtoRAD(FlarePt2, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(FlarePt2, dpP1)
            Call LinePt(FlarePt2, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(FlarePt2, BSideHem)

            Call AddLineBP(RDart2, DartPt2)
            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                FlarePt1.X = DartPt2.X
                FlarePt1.Y = DartPt2.Y
                LegLength = LINELENGTH(FlarePt1, LeftSideLeftWaist)
                Call LinePt(FlarePt1, LeftSideLeftWaist, LegLength, -dAngle, LeftSideLeftWaist)
                Call AddLineBP(RDart2, DartPt2)
                Call AddLineBP(FlarePt1, LeftSideLeftWaist)
                Call FilledCircleMarking(DartPt2)

            Else
                FlarePt1.X = DartPt2.X
                FlarePt1.Y = DartPt2.Y
                LegLength = LINELENGTH(FlarePt1, LeftSideLeftWaist)
                Call LinePt(FlarePt1, LeftSideLeftWaist, LegLength, -dAngle, LeftSideLeftWaist)
                Call AddLineBP(RDart2, DartPt2)
                Call AddLineBP(FlarePt1, LeftSideLeftWaist)
                Call FilledCircleMarking(DartPt2)

            End If

        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            ' The flare starts at the hip. FlarePt1.Y is given a provisional value and replaced in
            ' both sub-branches below.
            FlarePt1.X = DartPt2.X
            FlarePt1.Y = -udtSetting.LFDartLength
            FlarePt2.X = BSideHip.X
            FlarePt2.Y = BSideHip.Y
            Select Case udtStyle.WaistFit
                Case KnitGatheredYokeFz
                    Select Case udtStyle.LClosure
                        Case FlyZipper
                            Call DrawMarkings(BSideWaist, BSideHip)
                        Case Else
                            Call AddLineBP(BSideWaist, BSideHip)
                    End Select
                Case Else
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    Call AddArcBP(BSideWaist, dpP1, BSideHip)
            End Select

            dpP1.X = BSideHip.X
            dpP1.Y = LeftSideLeftWaist.Y
            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(BSideHip, dpP1)
            Call LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSideHip, BSideHem)
            ' When FlareDepth reaches the back dart length, the gore edge drops straight from the
            ' tip to hip level before flaring.
            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                FlarePt1.X = DartPt2.X
                FlarePt1.Y = BSideHip.Y
                LegLength = LINELENGTH(FlarePt1, LeftSideLeftWaist)
                Call LinePt(FlarePt1, LeftSideLeftWaist, LegLength, -dAngle, LeftSideLeftWaist)
                Call AddLineBP(RDart2, DartPt2)
                Call AddLineBP(DartPt2, FlarePt1)
                Call AddLineBP(FlarePt1, LeftSideLeftWaist)
                Call FilledCircleMarking(DartPt2)
            Else
                FlarePt1.Y = DartPt2.Y
                LegLength = LINELENGTH(FlarePt1, LeftSideLeftWaist)
                Call LinePt(FlarePt1, LeftSideLeftWaist, LegLength, -dAngle, LeftSideLeftWaist)
                Call AddLineBP(RDart2, DartPt2)
                Call AddLineBP(FlarePt1, LeftSideLeftWaist)
                Call FilledCircleMarking(DartPt2)
            End If


        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            ' The flare starts FlareDepth - HipDepth below the back hip, and the gore edge drops
            ' from the tip to the same level.
            Select Case udtStyle.WaistFit
                Case KnitGatheredYokeFz
                    Select Case udtStyle.LClosure
                        Case FlyZipper
                            Call DrawMarkings(BSideWaist, BSideHip)
                        Case Else
                            Call AddLineBP(BSideWaist, BSideHip)
                    End Select
                Case Else
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    Call AddArcBP(BSideWaist, dpP1, BSideHip)
            End Select
            Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FlarePt2)
            Call AddLineBP(BSideHip, FlarePt2)
            dpP1.X = FlarePt2.X
            dpP1.Y = LeftSideLeftWaist.Y
            dAngle = INCHtoRAD(FlarePt2, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(FlarePt2, dpP1)
            Call LinePt(FlarePt2, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(FlarePt2, BSideHem)
            Call AddLineBP(RDart2, DartPt2)
            Call FilledCircleMarking(DartPt2)
            FlarePt1.X = DartPt2.X
            FlarePt1.Y = FlarePt2.Y
            Call AddLineBP(DartPt2, FlarePt1)
            LegLength = LINELENGTH(FlarePt1, LeftSideLeftWaist)
            Call LinePt(FlarePt1, LeftSideLeftWaist, LegLength, -dAngle, LeftSideLeftWaist)
            Call AddLineBP(FlarePt1, LeftSideLeftWaist)
        End If
        ' RightDartLeftWaist records the gore edge's flare start for the hemline allowance call.
        RightDartLeftWaist.X = FlarePt1.X
        RightDartLeftWaist.Y = FlarePt1.Y
        ' The outer gore's hem curve passes through a point 3 greater in X at the same Y. Its
        ' length is kept in dSideHemLength.
        dpP1.X = LeftSideLeftWaist.X + 3
        dpP1.Y = LeftSideLeftWaist.Y
        Call DrawHemlineCurve(BSideHem, dpP1, LeftSideLeftWaist)
        dSideHemLength = LENGTHOFARC(BSideHem, dpP1, LeftSideLeftWaist)
        dpP0.X = RDart2.X + 1
        dpP0.Y = RDart1.Y - 2
        dpP1.X = RDart2.X + 1
        dpP1.Y = BSideHem.Y + 2
        Call DrawGrainline(dpP0, dpP1)
        dpP0.X = RDart2.X + 0.5
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        Call DrawText(dpP0, lyLSSBack)
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)
        ' The middle panel starts its hem points under each dart tip at Y = 0.
        SideBackHem.X = DartPt1.X
        SideBackHem.Y = 0
        BPanelHem.X = DartPt2.X
        BPanelHem.Y = 0
        Select Case udtStyle.LWaist
            Case KnitGatheredYokeCz, ElasticYokeStyle, FacedCasing
                Call AddLineBP(RDart2, LDart1)
        End Select
        ' With FlareDepth = 0, the panel recomputes dAngle from the vertical under DartPt2. The
        ' other cases reuse the outer block's angle.
        If udtSetting.FlareDepth = 0 Then
            FlarePt1.X = DartPt1.X
            FlarePt1.Y = DartPt1.Y
            FlarePt2.X = BSideWaist.X
            FlarePt2.Y = BSideWaist.Y
            dpP1.X = DartPt2.X
            dpP1.Y = BPanelHem.Y
            dAngle = INCHtoRAD(DartPt2, dpP1, udtSetting.HemFlare / 5)
            Call AddLineBP(RDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            Call AddLineBP(LDart2, DartPt2)
            Call FilledCircleMarking(DartPt2)
            LegLength = LINELENGTH(BPanelHem, DartPt2)
            Call LinePt(DartPt2, BPanelHem, LegLength, dAngle, BPanelHem)
            Call AddLineBP(DartPt2, BPanelHem)
            LegLength = LINELENGTH(FlarePt1, SideBackHem)
            Call LinePt(FlarePt1, SideBackHem, LegLength, -dAngle, SideBackHem)
            Call AddLineBP(FlarePt1, SideBackHem)
        ElseIf udtSetting.FlareDepth <= udtSetting.LBDartLength Then
            Call AddLineBP(RDart1, DartPt1)
            Call FilledRectangleMarking(DartPt1)
            Call AddLineBP(LDart2, DartPt2)
            Call FilledRectangleMarking(DartPt2)
            LegLength = LINELENGTH(DartPt1, SideBackHem)
            Call LinePt(DartPt1, SideBackHem, LegLength, -dAngle, SideBackHem)
            LegLength = LINELENGTH(DartPt2, BPanelHem)
            Call LinePt(DartPt2, BPanelHem, LegLength, dAngle, BPanelHem)
            Call AddLineBP(DartPt1, SideBackHem)
            Call AddLineBP(DartPt2, BPanelHem)
        Else
            ' For deeper flares, FlarePt1 and FlarePt2 keep the Y values the outer block left,
            ' with X moved under each dart, and each panel edge drops straight before flaring.
            FlarePt1.X = DartPt1.X
            FlarePt2.X = DartPt2.X
            FlarePt2.Y = FlarePt2.Y
            Call AddLineBP(RDart1, DartPt1)
            Call FilledRectangleMarking(DartPt1)
            Call AddLineBP(LDart2, DartPt2)
            Call FilledRectangleMarking(DartPt2)
            Call AddLineBP(DartPt1, FlarePt1)
            SideBackHem.X = FlarePt1.X
            SideBackHem.Y = SideBackHem.Y
            LegLength = LINELENGTH(FlarePt1, SideBackHem)
            Call LinePt(FlarePt1, SideBackHem, LegLength, -dAngle, SideBackHem)
            Call AddLineBP(FlarePt1, SideBackHem)
            Call AddLineBP(DartPt2, FlarePt2)
            BPanelHem.X = FlarePt2.X
            LegLength = LINELENGTH(FlarePt2, BPanelHem)
            Call LinePt(FlarePt2, BPanelHem, LegLength, dAngle, BPanelHem)
            Call AddLineBP(FlarePt2, BPanelHem)
        End If
        ' The panel's hem curve passes through a point 3 past SideBackHem in X. Its length is kept
        ' in dCenterHemLength.
        dpP1.X = SideBackHem.X + 3
        dpP1.Y = SideBackHem.Y

        Call DrawHemlineCurve(BPanelHem, dpP1, SideBackHem)
        dCenterHemLength = LENGTHOFARC(BPanelHem, dpP1, SideBackHem)

        dpP0.X = LDart2.X - 1
        dpP0.Y = LDart2.Y - 2
        dpP1.X = LDart2.X - 1
        dpP1.Y = BSideHem.Y + 2
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = LDart2.X - 0.5
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Center Back"
        Call DrawText(dpP0, lyLSBack)

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        ' The center back on the back layer. Casing styles pass both dart points to the ten-gored
        ' casing routine; the other listed styles draw center back to the first dart.
        Select Case udtStyle.LWaist
            Case LayeredPantsWB, Straight, KnitYokeStyle, LayeredYoke
                Call DrawSkirtTenGoredBackCasing(CbWaistPt, BSideWaist, LDart1, LDart2, BSideHip)
            Case Elastic, FullFacingWB, KnitGatheredYokeCz, ElasticYokeStyle, FacedCasing
                Call AddLineBP(CbWaistPt, LDart1)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        If udtSetting.FlareDepth = 0 Then
            Call AddLineBP(LDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            BCenterHem.X = DartPt1.X
            BCenterHem.Y = BCenterHem.Y
            LegLength = LINELENGTH(DartPt1, BCenterHem)
            Call LinePt(DartPt1, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(DartPt1, BCenterHem)

        ElseIf udtSetting.FlareDepth <= udtSetting.LBDartLength Then
            Call AddLineBP(LDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            BCenterHem.X = DartPt1.X
            BCenterHem.Y = BCenterHem.Y
            LegLength = LINELENGTH(DartPt1, BCenterHem)
            Call LinePt(DartPt1, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(DartPt1, BCenterHem)
        Else
            Call AddLineBP(LDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            ' FlarePt1 keeps the Y the panel block left, with X under the first dart, so the
            ' center-back edge drops to the same level as the panel edge before flaring.
            FlarePt1.X = DartPt1.X
            FlarePt1.Y = FlarePt1.Y
            Call AddLineBP(DartPt1, FlarePt1)
            BCenterHem.X = FlarePt1.X
            BCenterHem.Y = BCenterHem.Y
            LegLength = LINELENGTH(FlarePt1, BCenterHem)
            Call LinePt(FlarePt1, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(FlarePt1, BCenterHem)
        End If
        ' The center-back hem curve passes through a point 0.25 from CbHem in X. gdBHemline totals
        ' this arc, the outer gore, the panel and the extension.
        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        Call DrawHemlineCurve(CbHem, dpP1, BCenterHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BCenterHem) + dSideHemLength + dCenterHemLength + gdBHemlineExt
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, lyLBack)
        ' The allowance call receives 0 as the hem level.
        If udtSetting.SeamAll > 0 Then
            Call DrawFlaredPrincessPanelBackHemline(CbHem, DartPt1, DartPt1, FlarePt2, RightDartLeftWaist, BCenterHem, SideBackHem, BSideHem, BPanelHem, LeftSideLeftWaist, 0)
        End If
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyLBack, colLBack, True)
            Call AddSeams(lyLSBack, colLSBack, True)
            Call AddSeams(lyLSSBack, colLSSBack, True)
        End If
        ' The three back layers are passed to SeparatePieces at X = -30, -40 and -50.
        dpP0.X = -30
        dpP0.Y = 0
        Call SeparatePieces(lyLSSBack, dpP0)

        dpP0.X = -40
        dpP0.Y = 0
        Call SeparatePieces(lyLSBack, dpP0)

        dpP0.X = -50
        dpP0.Y = 0
        Call SeparatePieces(lyLBack, dpP0)
    End Sub
End Module
