' Draws straight and straight-gored skirt pattern pieces, front and back, on the active CAD
' document. Each sub fills the module-level waist, hip and hem points from GetKnitSkirtDimensions
' and a hemline calculation. It then draws the waist edge (a casing routine, a plain line, or a
' lowered yoke line for gored waist style 4), the center seam, side seam, hem shape, markings and
' optional seam allowances, and finally labels the pieces and moves them apart. The points are
' shared fields, so each sub overwrites what an earlier call left, and dpP0/dpP1 are reused as
' scratch points between steps. The gored subs split each half into a center panel and a side
' panel on two layers that meet at one vertical seam, and only the two front subs catch
' exceptions, passing the method name to GeneralError.
Option Strict Off
Option Explicit On

Imports System.Math
Imports DevExpress.Utils.About
Imports DevExpress.Utils.Filtering.Internal

Partial Module modSkirtStyles

    ''' <summary>
    ''' Center front and center back hem points from CalcFrontSkirtHemline/CalcBackSkirtHemline;
    ''' each is the hem end passed to the center seam and hem-shape routines.
    ''' </summary>
    Dim CfHem As Point2d = New Point2d(), CbHem As Point2d = New Point2d()
    ''' <summary>
    ''' Hem ends of the gored panel seam: X of the dart line and Y of the center hem, so the panel
    ''' seam drops straight down.
    ''' </summary>
    Private FCenterHem, FPanelHem As Point2d
    Private BCenterHem, BPanelHem As Point2d
    Private DartPoint As Point2d = New Point2d()
    Private FSideWaist As Point2d = New Point2d(), BSideWaist As Point2d = New Point2d()
    Private FSideHip, BSideHip As Point2d
    Private FSideHem As Point2d = New Point2d(), BSideHem As Point2d = New Point2d(), CenterHem As Point2d = New Point2d()
    Private FInsetLength, BInsetLength As Double
    Private BDartPt1 As Point2d, P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d
    Private dPanelHeight As Double
    Private FHip As Double, BHip As Double
    Private FWaist As Double, BWaist As Double
    Private CfWaistPt As Point2d, CbWaistPt As Point2d
    ''' <summary>
    ''' Scratch points reassigned for each marking, grainline, label position and piece offset.
    ''' </summary>
    Private dpP0 As Point2d = New Point2d(), dpP1 As Point2d = New Point2d(), dpP2 As Point2d = New Point2d()
    Private DartAngle As Double
    ''' <summary>
    ''' FMidHip/BMidHip are the middle point of the side-seam arc drawn for non-curved waist fits.
    ''' </summary>
    Private FExtension As Double = 0, BExtension As Double = 0,
            FMidHip As Point2d, BMidHip As Point2d
    ''' <summary>
    ''' In the gored subs RDart1 and LDart1 hold the same waist point and DartPt1 lies below it, so
    ''' the two panels share one seam with no dart intake.
    ''' </summary>
    Private LDart1, DartPt1, RDart1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3 As Point2d
    Private LegLength As Double
    Private HemAllowance As Double = 0
    Private bReturnVal As Boolean = False
    Friend Sub StraightSkirtFront()
        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            ' The gored yoke branch lowers CfWaistPt, CbWaistPt and the side waist fields, so each
            ' sub starts from this call rather than from values a previous sub left behind.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            ' Lower Y lies toward the hem (DartPt1 is the waist Y minus the dart length), so the
            ' mid-hip point sits 0.25 above the side hip; e.g. FSideHip (-10, -8) gives FMidHip
            ' (-10, -7.75).
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            'draw lines and marks
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip) 'call draw casing procedure/function
                Case 2, 6 'no casing
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select
            SkirtFrontSeams(CfWaistPt, CfHem)
            ' A curved fit (3) uses a straight waist-to-hip side line, and any other fit uses an
            ' arc through FMidHip; with LClosure 15 the opening is drawn as markings and the side
            ' button closure is added further down.
            If udtStyle.WaistFit = 3 Then 'curved
                If udtStyle.LClosure = 15 Then
                    DrawMarkings(FSideWaist, FSideHip)
                Else
                    AddLineBP(FSideWaist, FSideHip)
                End If
            Else 'straight
                AddArcBP(FSideWaist, FMidHip, FSideHip)
            End If
            ' For slopers a centerfold marking runs at hip level from X = 0 to the side hip.
            If giGarmentType = gtSloper Then  'garment type 1 = skirt; 2 = dress; 3 = culotte
                dpP0.X = 0 : dpP0.Y = FSideHip.Y
                DrawMarkings(dpP0, FSideHip) 'skirt centerfold
            End If
            FilledRectangleMarking(FSideHip)
            ' Below the hip the side seam is a box pleat, placket markings or a plain line.
            If udtStyle.SsBoxPleat Then
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                If udtStyleText.LStyle = "Side Placket" Then
                    DrawMarkings(FSideHip, FSideHem)
                Else
                    AddLineBP(FSideHip, FSideHem)
                End If
            End If
            Select Case udtStyleText.TrainStyle
                Case "Cut On"
                    CutOnTrainStraightFront(CfHem, FSideHem)
                Case Else
                    SkirtFrontHemShapes(CfHem, FSideHem)
            End Select
            ' Seated-figure marks: a center mark at hip level, then two arc marks 0.5 above and
            ' below the hip, each starting at center front and bending 0.25 beyond it.
            If udtMeas.SeatedFigure Then
                LegLength = LINELENGTH(dpP0, FSideHip)
                dpP0.X = CfWaistPt.X : dpP0.Y = FSideHip.Y
                DrawDartCenter(dpP0, FSideHip)
                dpP0.X = CfWaistPt.X : dpP0.Y = FSideHip.Y - 0.5
                dpP1.X = CfWaistPt.X - 0.25 : dpP1.Y = FSideHip.Y - 0.5
                DrawArcMarkings(dpP0, dpP1, FSideHip)
                dpP0.X = CfWaistPt.X : dpP0.Y = FSideHip.Y + 0.5
                dpP1.X = CfWaistPt.X - 0.25 : dpP1.Y = FSideHip.Y + 0.5
                DrawArcMarkings(dpP0, dpP1, FSideHip)
            End If
            'draw hip dart-like seam 1/2 way between waist & hip, to 1/4 between center front & side seam.
            If udtMeas.SeatedFigure Then DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            If udtStyle.LClosure = 15 Then
                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If
            If udtMeas.SeatedFigure Then DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
            'Add pc names 
            dpP0.X = -6 : dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)
            If udtStyle.FKickPleat Then DrawFrontKickPleat(0)

        Catch ex As Exception
            Dim message As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors StraightSkirtFront on the back layers, with the centerfold starting at -gdBodyWidth.
    ''' It finishes by moving the back layer horizontally (Y 0) by the front side-hip X.
    ''' </summary>
    Friend Sub StraightSkirtBack()
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        'draw lines and marks
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip) 'draw casing 
            Case 2, 6 'no back casing
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select
        SkirtBackSeams(CbWaistPt, CbHem)
        If udtStyle.WaistFit = 3 Then 'curved
            If udtStyle.LClosure = 15 Then
                DrawMarkings(BSideWaist, BSideHip)
            Else
                AddLineBP(BSideWaist, BSideHip)
            End If
        Else 'straight
            AddArcBP(BSideWaist, BMidHip, BSideHip)
        End If

        If giGarmentType = gtSloper Then  'garment type 1 = skirt; 2 = dress; 3 = culotte
            ' The back centerfold starts at -gdBodyWidth, on the opposite side of the origin from
            ' the front's X = 0 start.
            dpP0.X = -gdBodyWidth : dpP0.Y = BSideHip.Y
            DrawMarkings(dpP0, BSideHip) 'skirt centerfold
        End If
        If udtStyle.SsBoxPleat Then
            DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            If udtStyleText.LStyle = "Side Placket" Then
                DrawMarkings(BSideHip, BSideHem)
            Else
                AddLineBP(BSideHip, BSideHem)
            End If
        End If
        FilledRectangleMarking(BSideHip)
        Select Case udtStyleText.TrainStyle
            Case "Cut On"
                CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                SkirtBackHemShapes(CbHem, BSideHem)
        End Select
        If udtStyle.LClosure = 15 Then
            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If
        If udtMeas.SeatedFigure Then DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
        If udtStyle.BKickPleat Then DrawBackKickPleat(0) 'draw design for center back then make it the pattern
        'Add pc names 
        dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)
        ' FSideHip is used again here; it was refilled by the GetKnitSkirtDimensions call at the
        ' top of this sub.
        dpP0.X = FSideHip.X : dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)
    End Sub
    ''' <summary>
    ''' Gored front: the center front panel goes on lyLFront and the side front panel on lyLSFront,
    ''' split at the FDartPosition point on the waist.
    ''' </summary>
    Friend Sub StraightGoredSkirtFront()
        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            ' RDart1 is placed on the CfWaistPt–FSideWaist line, LDart1 copies it, and DartPt1
            ' hangs LFDartLength straight below; e.g. RDart1 (-4, 0) with length 5 gives DartPt1
            ' (-4, -5) and FCenterHem (-4, CfHem.Y).
            Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
            LDart1.X = RDart1.X : LDart1.Y = RDart1.Y
            DartPt1.X = RDart1.X : DartPt1.Y = RDart1.Y - udtSetting.LFDartLength
            FCenterHem.X = RDart1.X : FCenterHem.Y = CfHem.Y
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            ' Stores the dart X positions in shared globals for other routines.
            gdpEmpireFRDart.X = RDart1.X
            gdpEmpireFLDart.X = LDart1.X
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawSkirtGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, FSideHip)
                Case 2, 6
                    ' The center panel waist runs only to RDart1, but gdFWaistLength measures the
                    ' full CfWaistPt–FSideWaist width.
                    AddLineBP(CfWaistPt, RDart1)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                ' The waist length is taken before the points are lowered, so it holds the full
                ' waist. E.g. with a curved fit, waist Y 0, yoke 3 and dart length 5: CfWaistPt,
                ' RDart1 and LDart1 move to -3 and DartPt1 to -8, which keeps 5 below the yoke.
                ' With a straight fit the side point comes from the arc instead.
                Case 4 'LWaist=4 yoke with no casing
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    If udtStyle.WaistFit = 3 Then 'curved
                        FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth
                    Else 'straight 
                        LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, FSideWaist)  'Locate point LYokeDepth above FSideHip on yoke cutting line
                    End If
                    CfWaistPt.Y = FSideWaist.Y 'bottom of yoke front  and center front
                    RDart1.Y = CfWaistPt.Y 'top of right front dart 
                    LDart1.Y = RDart1.Y
                    DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth 'bottom of dart  -left and right side same
                    AddLineBP(CfWaistPt, RDart1)
            End Select

            SkirtFrontSeams(CfWaistPt, CfHem)
            'add right center front dart lines
            AddLineBP(RDart1, DartPt1)
            ' For a "Cut On" train the panel seam runs on to the hem. The same segment is drawn
            ' again after the layer switch, so the side panel gets the matching edge.
            If udtStyleText.TrainStyle = "Cut On" Then
                AddLineBP(DartPt1, FCenterHem)
            End If
            FilledRectangleMarking(DartPt1)
            ' gdHemLength is the center panel hem width, measured from CfHem to the hem-level
            ' point under the panel seam.
            dpP1.X = DartPt1.X : dpP1.Y = FCenterHem.Y
            gdHemLength = LINELENGTH(CfHem, dpP1)
            'markings
            If udtMeas.SeatedFigure Then
                dpP0.X = 0 : dpP0.Y = FSideHip.Y
                dpP1.X = RDart1.X : dpP1.Y = FSideHip.Y
                DrawDartCenter(dpP0, dpP1) 'skirt length center marking
                dpP0.X = RDart1.X : dpP0.Y = FSideHip.Y + 0.5
                dpP1.X = CfWaistPt.X : dpP1.Y = FSideHip.Y + 0.5
                DrawMarkings(dpP0, dpP1) 'top marking
                dpP0.X = RDart1.X : dpP0.Y = FSideHip.Y - 0.5
                dpP1.X = CfWaistPt.X : dpP1.Y = FSideHip.Y - 0.5
                DrawMarkings(dpP0, dpP1) 'bottom marking
            End If
            'repeat for left front dart 
            If udtMeas.SeatedFigure Then
                dpP0.X = CfWaistPt.X : dpP0.Y = FSideHip.Y
                dpP1.X = DartPt1.X : dpP1.Y = FSideHip.Y
                DrawDartCenter(dpP0, dpP1) 'skirt length center marking
                dpP0.X = DartPt1.X : dpP0.Y = FSideHip.Y + 0.5
                dpP1.X = CfWaistPt.X : dpP1.Y = FSideHip.Y + 0.5
                DrawMarkings(dpP0, dpP1) 'top marking
                dpP0.X = DartPt1.X : dpP0.Y = FSideHip.Y - 0.5
                dpP1.X = CfWaistPt.X : dpP1.Y = FSideHip.Y - 0.5
                DrawMarkings(dpP0, dpP1) 'end marks
            End If
            If udtStyle.FKickPleat Then DrawFrontKickPleat(0) 'draw design for center front then make it the pattern
            'draw side front
            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)
            ' Dresses draw the side panel waist unless ULength is 3; skirts draw it only for waist
            ' styles 2, 4 and 6, because 1, 3, 5 and 7 went through the casing routine.
            If giGarmentType = gtDress Then
                If udtStyle.ULength <> 3 Then
                    AddLineBP(FSideWaist, LDart1)
                End If
            Else
                Select Case udtStyle.LWaist
                    Case 2, 4, 6 'no back casing
                        AddLineBP(FSideWaist, LDart1)
                End Select
            End If
            AddLineBP(LDart1, DartPt1)
            FilledRectangleMarking(DartPt1)
            If udtStyle.WaistFit = 3 Then 'curved
                If udtStyle.LClosure = 15 Then
                    DrawMarkings(FSideWaist, FSideHip)
                Else
                    AddLineBP(FSideWaist, FSideHip)
                End If
            Else 'straight
                AddArcBP(FSideWaist, FMidHip, FSideHip)
            End If

            ' With HemlineSweep 3 the side hem is set 1 in +X from the hip, overriding the X from
            ' CalcFrontSkirtHemline; otherwise the side seam drops vertically. The back uses -1.
            If udtStyle.HemlineSweep = 3 Then
                FSideHem.X = FSideHip.X + 1
            Else
                FSideHem.X = FSideHip.X
            End If
            If udtStyle.SsBoxPleat Then
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                AddLineBP(FSideHip, FSideHem)
            End If
            If udtStyleText.TrainStyle = "Cut On" Then
                AddLineBP(DartPt1, FCenterHem) 'Extend the center front dart legs to center hem
            End If

            dpP1.X = FSideHip.X + 0.25 : dpP1.Y = FSideHip.Y
            FilledRectangleMarking(FSideHip)
            If udtStyle.LClosure = 15 Then
                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If
            If udtMeas.SeatedFigure Then
                dpP1.X = LDart1.X : dpP1.Y = FSideHip.Y
                DrawDartCenter(FSideHip, dpP1) 'top dart marking
                dpP0.X = LDart1.X : dpP0.Y = FSideHip.Y - 0.5
                dpP1.X = LDart1.X - 0.25 : dpP1.Y = dpP0.Y
                DrawArcMarkings(dpP0, dpP1, FSideHip) 'bottom dart marking
                dpP0.X = LDart1.X : dpP0.Y = FSideHip.Y + 0.5
                dpP1.X = LDart1.X - 0.25 : dpP1.Y = dpP0.Y
                DrawArcMarkings(dpP0, dpP1, FSideHip)
            End If
            'draw grainline 
            dpP0.X = FSideHip.X + 3 : dpP0.Y = FSideWaist.Y - 1
            dpP1.X = FSideHip.X + 3 : dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)
            Select Case udtStyleText.TrainStyle
                Case "Cut On"
                    CutOnTrainPrincessFront(CfHem, FCenterHem, FSideHem)
                Case Else
                    ' The princess hem routine gets both panels' seam points so it can shape both
                    ' hems.
                    SkirtFrontPrincessHemShapes(CfHem, FCenterHem, RDart1, LDart1, DartPt1, FSideHip, FSideHem)
            End Select

            'draw hip dart-like seam 1/2 way between waist & hip, to 1/4 between center front & side seam.
            If udtMeas.SeatedFigure Then DrawSkirtCrotchTuck(DartPt1, FSideHip)
            If udtMeas.SeatedFigure Then DrawFrontHipDart(FSideWaist, FSideHip, 109, colLSFront)
            ' Seam allowances are added separately to each panel's layer.
            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLSFront, colLSFront, True)
            'Add pc names 
            dpP0.X = DartPt1.X + 1 : dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)
            dpP0.X = FSideHip.X + 1 : dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, lyLSFront)
            ' The offset computed here moves the side front panel, and its X is kept in
            ' gdSideFrontXOffset for later routines.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(lyLSFront, dpP0)
            gdSideFrontXOffset = dpP0.X
        Catch ex As Exception
            Dim message As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors StraightGoredSkirtFront for the back. LDart1 is located from CbWaistPt with
    ''' BDartPosition and RDart1 copies it, so the center panel uses LDart1 and the side panel
    ''' RDart1 for the same point.
    ''' </summary>
    Friend Sub StraightGoredSkirtBack()
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
        RDart1.X = LDart1.X : RDart1.Y = LDart1.Y
        DartPt1.X = RDart1.X : DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
        BCenterHem.X = RDart1.X : BCenterHem.Y = CbHem.Y

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                DrawSkirtGoredBackCasing(CbWaistPt, BSideWaist, LDart1, BSideHip)
            Case 2, 6
                AddLineBP(CbWaistPt, RDart1) 'add center back waist to left dart straight line
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            ' The yoke handling matches the front: full waist length first, then the waist, seam
            ' top and dart point are lowered by LYokeDepth.
            Case 4 'LWaist=4 yoke with no casing
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                If udtStyle.WaistFit = 3 Then 'curved
                    BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth
                Else 'straight
                    LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, BSideWaist)  'Locate point LYokeDepth above BSideHip on yoke cutting line
                End If
                CbWaistPt.Y = BSideWaist.Y 'bottom of yoke back
                LDart1.Y = CbWaistPt.Y 'top of left back dart and center back
                RDart1.Y = LDart1.Y
                DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth 'bottom of dart  -left and right side same
                AddLineBP(CbWaistPt, LDart1)
        End Select
        SkirtBackSeams(CbWaistPt, CbHem)
        AddLineBP(LDart1, DartPt1)
        If udtStyleText.TrainStyle = "Cut On" Then
            AddLineBP(DartPt1, BCenterHem)
        End If
        FilledRectangleMarking(DartPt1)
        ' The back kick pleat is drawn only when BClosure or LClosure equals 1.
        If udtStyle.BKickPleat = True Then 'draw design for center back then make it the pattern
            If udtStyle.BClosure = 1 Or udtStyle.LClosure = 1 Then
                DrawBackKickPleat(0)
            End If
        End If
        ' Everything drawn after this point belongs to the side back panel.
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)
        If giGarmentType = gtDress Then
            If udtStyle.ULength <> 3 Then
                AddLineBP(BSideWaist, RDart1)
            End If
        Else
            Select Case udtStyle.LWaist
                Case 2, 4, 6 'there is no back casing
                    AddLineBP(BSideWaist, RDart1)
            End Select
        End If
        AddLineBP(RDart1, DartPt1)
        FilledRectangleMarking(DartPt1)
        If udtStyle.WaistFit = 3 Then    'curved
            If udtStyle.LClosure = 15 Then
                DrawMarkings(BSideWaist, BSideHip)
            Else
                AddLineBP(BSideWaist, BSideHip)
            End If
        Else
            AddArcBP(BSideWaist, BMidHip, BSideHip)
        End If

        ' This mirrors the front sweep with -1 in X.
        If udtStyle.HemlineSweep = 3 Then
            BSideHem.X = BSideHip.X - 1
        Else
            BSideHem.X = BSideHip.X
        End If
        If udtStyle.SsBoxPleat Then
            DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            AddLineBP(BSideHip, BSideHem)
        End If
        If udtStyleText.TrainStyle = "Cut On" Then
            AddLineBP(DartPt1, BCenterHem) 'Extend the center back dart legs to center hem
        End If

        FilledRectangleMarking(BSideHip)
        'draw grainline 
        dpP0.X = BSideHip.X - 3 : dpP0.Y = BSideWaist.Y - 1
        dpP1.X = BSideHip.X - 3 : dpP1.Y = BSideHem.Y + 2
        DrawGrainline(dpP0, dpP1)
        If udtStyle.LClosure = 15 Then
            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If
        If udtMeas.SeatedFigure Then DrawBackHipDart(BSideWaist, BSideHip, 113, colLSBack)
        Select Case udtStyleText.TrainStyle
            Case "Cut On"
                CutOnTrainPrincessBack(CbHem, BCenterHem, BSideHem)
            Case Else
                SkirtBackPrincessHemShapes(CbHem, BCenterHem, LDart1, RDart1, DartPt1, BSideHip, BSideHem)
        End Select
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyLBack, colLBack, True)
            AddSeams(lyLSBack, colLSBack, True)
        End If
        'Add pc names 
        dpP0.X = -(gdBodyWidth - 0.5) : dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)
        dpP0.X = -(gdBodyWidth - 5) : dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, lyLSBack)
        ' The side back moves by the computed offset. The center back then moves by the same X
        ' less 3 × PleatWidth for box pleats, or less 3 otherwise, with Y 0; e.g. -20 with pleat
        ' width 1.5 gives -24.5, or -23 without pleats.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyLSBack, dpP0)
        If udtStyle.SsBoxPleat Then
            dpP0.X = dpP0.X - (udtSetting.PleatWidth * 3)
        Else
            dpP0.X = dpP0.X - 3
        End If
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)
    End Sub


End Module
