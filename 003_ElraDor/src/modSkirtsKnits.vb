' Draws the pattern pieces for several knit skirt styles onto CAD layers. Each drawing sub
' refreshes the body points through GetKnitSkirtDimensions and the hem points through
' CalcFrontSkirtHemline or CalcBackSkirtHemline. It then moves, mirrors or subdivides those points
' and draws outlines, markings, seam allowances and labels, and finally shifts the pieces with
' SeparatePieces. All points are module-level fields shared by every sub, so one call overwrites
' what the last one left, and some values carry over: SidePanelSkirtFront must run before
' SidePanelSkirtBack, whose SkirtSidePanel call reads dFSideseamLength and FSideHem. Branches
' follow the style records udtStyle and udtStyleText, and sizes come from udtSetting. The back
' subs, SkirtSidePanel and SlashWaistSkirt have no Try block, so their exceptions reach the
' caller, while the others report through GeneralError.
Option Explicit On

Imports System.Math
Imports System.Reflection.MethodBase
Imports VB = Microsoft.VisualBasic
Imports ElraDor.modErrorCodes
Imports ElraDor.modSkirtHemlineShapes
Imports ElraDor.modCalcSkirtDarts
Imports ElraDor.modWaistCasings
Imports ElraDor.modMarkings
Imports ElraDor.modSkirtKnitClosures
Imports ElraDor.modTrainStyles
Imports ElraDor.modFunctionCalls
Imports ElraDor.modGlobals
Imports ElraDor.modStructures
Imports ElraDor.modCalculations
Imports ElraDor.modLayerConstants
Imports ElraDor.modAAConvertXData
Imports ElraDor.modText
Imports ElraDor.modKnitPlacket
Imports ElraDor.modHemlineTreatments
Imports ElraDor.modPeplumStyles

Module modSkirtsKnits
    ''' <summary>
    ''' Every field below is module-level and shared by all subs here. A sub that passes a field to
    ''' GetKnitSkirtDimensions starts from the values that call supplies; any field a sub does not
    ''' refresh still holds whatever the previous sub left in it.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' dFSideseamLength is built only by SidePanelSkirtFront. It is the length of the side
    ''' waist-to-hip line or arc plus the hip-to-hem line, and SkirtSidePanel uses it as the Y of
    ''' the side panel's top edge.
    ''' </summary>
    Dim dFSideseamLength, dBSideseamLength As Double
    Dim SideFrontHem, SideBackHem, FCenterHem, FPanelHem, BCenterHem, BPanelHem As Point2d
    Dim CfHem, CbHem, dpP0, dpP1, dpP2 As Point2d
    Dim BSideWaist, FSideHip, BSideHip As Point2d
    ''' <summary>
    ''' FWaist and BWaist come from GetKnitSkirtDimensions and feed offsets in the puzzle and scarf
    ''' subs. FHip and BHip are set only in SlashWaistSkirt.
    ''' </summary>
    Dim FHip, BHip, FWaist, BWaist As Double
    Dim CfWaistPt, CbWaistPt As Point2d
    Dim dAngle As Double
    Dim FMidHip, BMidHip, FSideHem, CenterHem, BSideHem As Point2d
    Dim RFSideWaist, RBSideWaist, RFSideHip, RBSideHip As Point2d
    Dim RFSideHem, RBSideHem, RFMidHip, RBMidHip, FSideWaist As Point2d
    ''' <summary>
    ''' LegLength is scratch: it is reassigned right before each LinePt, LocatePtArc or size use, so
    ''' its value means something only until the next assignment.
    ''' </summary>
    Dim LegLength As Double
    ''' <summary>
    ''' P0, P1 and P2 hold the hem split point and the contour points used by CabanaSkirtFront and
    ''' the two contoured subs.
    ''' </summary>
    Dim P0, P1, P2 As Point2d

    ''' <summary>
    ''' Draws a front whose top edge is lowered by LYokeDepth, with the side seam made straight from
    ''' that edge to the hip.
    ''' </summary>
    Friend Sub StretchYokeSkirtFront()

        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            ' The points are fetched fresh here because earlier subs may have moved the shared
            ' fields, for example shifted them by a panel width or lowered them for a yoke.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            ' CalcFrontSkirtHemline is given the hip point and supplies CfHem and FSideHem. Every
            ' later side-seam and hem line ends at these two points.
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' gdFWaistLength is measured on the waist line before the next three lines move it. It
            ' therefore holds the original waist seam length, not the length of the lowered top
            ' edge.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            ' Setting the waist corner's X to the hip X makes the side seam vertical. Subtracting
            ' the same LYokeDepth from both waist ends keeps the top edge level: a side waist at Y
            ' 0 with LYokeDepth 3 puts both corners at Y -3.
            FSideWaist.X = FSideHip.X
            FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth
            CfWaistPt.Y = FSideWaist.Y

            'Additional lines for front
            SkirtFrontSeams(CfWaistPt, CfHem)
            AddLineBP(CfWaistPt, FSideWaist)
            ' With SsBoxPleat the side is split at the hip, and the pleat routine draws from hip
            ' to hem. Otherwise a single line runs from the lowered waist corner straight to the
            ' hem.
            If udtStyle.SsBoxPleat Then
                AddLineBP(FSideWaist, FSideHip)
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                AddLineBP(FSideWaist, FSideHem)
            End If

            ' The train branch matches the exact text "Cut On". Every other style text goes to the
            ' ordinary hem shapes.
            Select Case udtStyleText.TrainStyle
                Case "Cut On"
                    CutOnTrainStraightFront(CfHem, FSideHem)
                Case Else
                    SkirtFrontHemShapes(CfHem, FSideHem)
            End Select
            ' AddSeams runs once the outline and hem exist, and it is given the whole layer and
            ' colour. A SeamAll of zero or less skips seam allowances entirely.
            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront)

            'Skirt Front grain line
            dpP0.X = -6
            ' The label sits 4 below the top edge at X -6, so it follows the lowered CfWaistPt.Y.
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)

            ' The kick pleat is drawn after AddSeams, so it was not on the layer when the seam
            ' pass ran.
            If udtStyle.FKickPleat Then DrawFrontKickPleat(0)

        Catch ex As Exception
            'handles exceptions by calling GeneralError and passing to it
            'the name of this module and the particular procedure inside of it
            'and the exception object.
            Dim sCurrentMethodName As String

            sCurrentMethodName = GetCurrentMethod.Name
            GeneralError(sCurrentMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back counterpart of StretchYokeSkirtFront, using the back points and layer. It has no Try
    ''' block, so any exception from its calls goes to the caller.
    ''' </summary>
    Friend Sub StretchYokeSkirtBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' As on the front, the back waist length is recorded before the waist corner is moved to
        ' the hip X and lowered by LYokeDepth.
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        BSideWaist.X = BSideHip.X
        BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth
        CbWaistPt.Y = BSideWaist.Y

        SkirtBackSeams(CbWaistPt, CbHem)
        AddLineBP(CbWaistPt, BSideWaist)

        If udtStyle.SsBoxPleat Then
            AddLineBP(BSideWaist, BSideHip)
            DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            AddLineBP(BSideWaist, BSideHem)
        End If

        Select Case udtStyleText.TrainStyle
            Case "Cut On"
                CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                SkirtBackHemShapes(CbHem, BSideHem)
        End Select

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack)

        If udtStyle.BKickPleat Then DrawBackKickPleat(0)

        'Skirt Back grain line text and seperate pieces
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        ' SeparatePieces for the back layer is given the front hip X with Y 0. That X was
        ' refreshed by the GetKnitSkirtDimensions call above.
        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a whole front in two halves. The left half uses the dimension points, and the right
    ''' half uses the same points with X negated, so it is a mirror across X = 0. Each half gets its
    ''' own waist, side seam, hip marking and hem.
    ''' </summary>
    Friend Sub SkirtFront()

        Try
            giFBodySide = 0
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            'Mid Hip and RSideHip positions
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            RFSideWaist.X = -FSideWaist.X
            RFSideWaist.Y = FSideWaist.Y
            RFSideHip.X = -FSideHip.X
            RFSideHip.Y = FSideHip.Y
            RFMidHip.X = -FSideHip.X
            RFMidHip.Y = FSideHip.Y + 0.25
            RFSideHem.X = -FSideHem.X
            RFSideHem.Y = FSideHem.Y

            'locate side seams positions
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)

                Case 2, 4, 6
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            SkirtFrontSeams(CfWaistPt, CfHem)

            ' WaistFit 3 gives a straight waist-to-hip seam, drawn as markings instead when
            ' LClosure is 15. Every other WaistFit gives an arc through FMidHip.
            Select Case udtStyle.WaistFit
                Case 3
                    Select Case udtStyle.LClosure
                        Case 15
                            DrawMarkings(FSideWaist, FSideHip)
                        Case Else
                            AddLineBP(FSideWaist, FSideHip)
                    End Select
                Case Else
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select

            FilledRectangleMarking(FSideHip)

            ' For the left half, the box pleat takes precedence. A side placket draws markings
            ' instead of the hip-to-hem seam line.
            If udtStyle.SsBoxPleat Then
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                If udtStyleText.LStyle = "Side Placket" Then
                    DrawMarkings(FSideHip, FSideHem)
                Else
                    AddLineBP(FSideHip, FSideHem)
                End If
            End If

            ' This left-half test uses the numeric udtStyle.TrainStyle = 1. The mirrored half
            ' below tests udtStyleText.TrainStyle for "Cut On", so the two halves choose their hem
            ' independently.
            Select Case udtStyle.TrainStyle
                Case 1
                    CutOnTrainStraightFront(CfHem, FSideHem)
                Case Else
                    SkirtFrontHemShapes(CfHem, FSideHem)
            End Select

            ' giFBodySide is 1 only during the mirrored casing call and returns to 0 straight
            ' after, so all later calls see 0.
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    giFBodySide = 1
                    DrawSkirtFrontCasing(CfWaistPt, RFSideWaist, RFSideHip)
                    giFBodySide = 0

                Case 2, 4, 6
                    AddLineBP(CfWaistPt, RFSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, RFSideWaist)
            End Select

            ' The mirrored side seam uses the same WaistFit rule, but it has no LClosure 15
            ' markings and no side placket branch.
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(RFSideWaist, RFSideHip)
                Case Else
                    AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
            End Select

            FilledRectangleMarking(RFSideHip)

            ' The mirrored half uses the princess box pleat routine rather than the side box pleat
            ' one.
            If udtStyle.SsBoxPleat Then
                DrawPrincessSkirtFrontSideBoxPleat(RFSideHip, RFSideHem)
            Else
                AddLineBP(RFSideHip, RFSideHem)
            End If

            Select Case udtStyleText.TrainStyle
                Case "Cut On"
                    CutOnTrainStraightFront(CfHem, RFSideHem)
                Case Else
                    SkirtFrontHemShapes(CfHem, RFSideHem)
            End Select

            ' Both halves are on lyLFront, so one AddSeams pass covers the whole front.
            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront)


            'Skirt Front grain line
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)

        Catch ex As Exception
            'handles exceptions by calling GeneralError and passing to it
            'the name of this module and the particular procedure inside of it
            'and the exception object.
            Dim sCurrentMethodName As String

            sCurrentMethodName = GetCurrentMethod.Name
            GeneralError(sCurrentMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a whole back. The left half uses the dimension points. The right half is built around
    ''' X = -gdBodyWidth rather than X = 0, so it lies beyond the left half in negative X.
    ''' </summary>
    Friend Sub SkirtBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        giBBodySide = 0
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        'Mid Hip positions
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        ' The right waist X is -(gdBodyWidth + BWaist): gdBodyWidth 20 and BWaist 8 give -28.
        RBSideWaist.X = -(gdBodyWidth + BWaist)
        RBSideWaist.Y = BSideWaist.Y
        ' The right hip is reflected about X = -gdBodyWidth. With gdBodyWidth 20 and BSideHip.X
        ' -12, the left hip is 8 short of -20, so the right hip lands 8 past it at -28.
        RBSideHip.X = -(gdBodyWidth + (gdBodyWidth - Abs(BSideHip.X)))
        RBSideHip.Y = BSideHip.Y
        ' The right mid-hip and hem take the right hip's X, so the right side seam is vertical
        ' from hip to hem. Only the hem's Y comes from BSideHem.
        RBMidHip.X = RBSideHip.X
        RBMidHip.Y = RBSideHip.Y + 0.25
        RBSideHem.X = RBSideHip.X
        RBSideHem.Y = BSideHem.Y

        'locate side seams positions
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)

            Case 2, 4, 6
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        SkirtBackSeams(CbWaistPt, CbHem)

        Select Case udtStyle.WaistFit
            Case 3
                Select Case udtStyle.LClosure
                    Case 15
                        DrawMarkings(BSideWaist, BSideHip)
                    Case Else
                        AddLineBP(BSideWaist, BSideHip)
                End Select
            Case Else
                AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select

        ' On the back, the pleat or side line is drawn before the hip marking, which is the
        ' reverse of the front order.
        If udtStyle.SsBoxPleat Then
            DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            AddLineBP(BSideHip, BSideHem)
        End If

        FilledRectangleMarking(BSideHip)
        ' The left back always uses SkirtBackHemShapes; only the mirrored half below checks for a
        ' cut-on train.
        SkirtBackHemShapes(CbHem, BSideHem)

        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                ' For a dress with a casing waist, the right back waist is a plain line, and
                ' gdBWaistLength is left as the left casing branch set it.
                If giGarmentType = gtDress Then
                    AddLineBP(CbWaistPt, RBSideWaist)
                Else
                    DrawSkirtBackCasing(CbWaistPt, RBSideWaist, RBSideHip)
                End If

            Case 2, 4, 6
                AddLineBP(CbWaistPt, RBSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, RBSideWaist)
        End Select

        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(RBSideWaist, RBSideHip)
            Case Else
                AddArcBP(RBSideWaist, RBMidHip, RBSideHip)
        End Select

        If udtStyle.SsBoxPleat Then
            DrawPrincessSkirtBackSideBoxPleat(RBSideHip, RBSideHem)
        Else
            AddLineBP(RBSideHip, RBSideHem)
        End If

        FilledRectangleMarking(RBSideHip)

        Select Case udtStyleText.TrainStyle
            Case "Cut On"
                CutOnTrainStraightBack(CbHem, RBSideHem)
            Case Else
                SkirtBackHemShapes(CbHem, RBSideHem)
        End Select

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack)

        'Skirt Back grain line text and seperate pieces
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

    End Sub

    ''' <summary>
    ''' Splits a skirt front into six pieces on six layers. Every division point is computed first;
    ''' then each piece is outlined on its own layer, the shared points get repeated marking
    ''' symbols, and each layer is labelled, given seams and moved by its own offset.
    ''' </summary>
    Friend Sub PuzzleSkirtFront()

        Try
            giFBodySide = 0
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            'Locate RSideWaist, Sup1, Sup0, and Sup2 positions
            Dim RFSideWaist, RFSideHip, RFSideHem, RFMidHip As Point2d
            Dim Sup1, Sup0, CfWaistPoint, Sup2, Sup5, Sup3, Sup6, Sup4, CenterHem As Point2d

            RFSideWaist.X = -FSideWaist.X
            RFSideWaist.Y = FSideWaist.Y
            RFSideHip.X = -FSideHip.X
            RFSideHip.Y = FSideHip.Y
            RFMidHip.X = -FSideHip.X
            RFMidHip.Y = FSideHip.Y + 0.25
            RFSideHem.X = -FSideHem.X
            RFSideHem.Y = FSideHem.Y

            'Locate Sup1
            Select Case udtStyle.WaistFit
                Case 3
                    LocateMid(RFSideWaist, RFSideHip, Sup1)
                Case Else
                    LocateMidArc(RFSideWaist, RFMidHip, RFSideHip, Sup1)
            End Select

            'Locate Sup0
            CfWaistPoint.X = CfWaistPt.X + (FWaist / 2)
            CfWaistPoint.Y = RFSideHip.Y - 2
            LocateMid(FSideWaist, CfWaistPoint, Sup0)

            'Locate Sup2 and Sup3
            LocateMid(FSideHip, FSideHem, Sup3)
            LocateMid(Sup0, Sup3, Sup2)
            Locate(RFSideHip, RFSideHem, LINELENGTH(RFSideHip, RFSideHem) / 3, Sup5)
            LocateMid(Sup2, RFSideHem, Sup6)
            Locate(RFSideHem, Sup2, LINELENGTH(Sup2, RFSideHem) / 4, Sup4)
            LocateMid(FSideHem, CfHem, CenterHem)

            'Front Waistline

            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)

                Case 2, 4, 6
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select
            'Right Front Skirt Waist Panel
            Select Case udtStyle.LWaist
                ' For a dress with ULength 3, CfWaistPt and the right waist are raised by
                ' RaiseWaist. CfWaistPoint was computed earlier, so it does not move, but the
                ' Section 1 label at CfWaistPt.Y - 2 follows the raised point.
                Case 1, 3, 5, 7
                    If giGarmentType = gtDress Then
                        If udtStyle.ULength = 3 Then
                            CfWaistPt.Y = CfWaistPt.Y + udtSetting.RaiseWaist
                            RFSideWaist.Y = CfWaistPt.Y
                        End If
                        AddLineBP(CfWaistPt, RFSideWaist)
                    Else
                        giFBodySide = 1
                        DrawSkirtFrontCasing(CfWaistPt, RFSideWaist, RFSideHip)
                        giFBodySide = 0
                    End If

                Case 2, 4, 6
                    AddLineBP(CfWaistPt, RFSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, RFSideWaist)
            End Select

            ' For a curved fit, the arc to Sup1 bends through a point 0.03 left of Sup1 and 0.25
            ' above it.
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(RFSideWaist, Sup1)
                Case Else
                    dpP1.X = Sup1.X - 0.03
                    dpP1.Y = Sup1.Y + 0.25
                    AddArcBP(RFSideWaist, dpP1, Sup1)
            End Select

            ' Section 1 is closed by the lines from Sup1 and from FSideWaist to CfWaistPoint. Its
            ' diamond at CfWaistPoint is drawn again on Section 3, which shares that corner.
            AddLineBP(Sup1, CfWaistPoint)
            AddLineBP(FSideWaist, CfWaistPoint)
            CircleMarking(Sup0)
            DrawDiamondMarking(CfWaistPoint)

            'Left Side front puzzle
            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)
            Select Case udtStyle.WaistFit
                Case 3
                    Select Case udtStyle.LClosure
                        Case 15
                            DrawMarkings(FSideWaist, FSideHip)
                        Case Else
                            AddLineBP(FSideWaist, FSideHip)
                    End Select
                Case Else
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select

            FilledRectangleMarking(FSideHip)
            AddLineBP(FSideWaist, Sup0)
            AddLineBP(Sup0, Sup3)
            AddLineBP(FSideHip, Sup3)
            CircleMarking(Sup0)
            RectangleMarking(Sup2)

            'Left Side front puzzle side panel
            gActiveCAD.SetLayer(-1, lyLSSFront)
            gActiveCAD.SetColor(-1, colLSSFront)
            AddLineBP(Sup3, FSideHem)
            AddLineBP(Sup2, Sup3)
            AddLineBP(Sup2, Sup6)
            AddLineBP(Sup6, CenterHem)
            AddLineBP(FSideHem, CenterHem)
            RectangleMarking(Sup2)
            FilledCircleMarking(Sup6)

            'Right side center front back puzzle
            gActiveCAD.SetLayer(-1, lyLCFront)
            gActiveCAD.SetColor(-1, colLCFront)
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(Sup1, RFSideHip)
                Case Else
                    dpP1.X = RFSideHip.X
                    dpP1.Y = RFSideHip.Y + 0.25
                    AddArcBP(Sup1, dpP1, RFSideHip)
            End Select

            AddLineBP(RFSideHip, Sup5)
            AddLineBP(Sup5, Sup4)
            AddLineBP(Sup2, Sup4)
            AddLineBP(Sup0, CfWaistPoint)
            AddLineBP(CfWaistPoint, Sup1)
            AddLineBP(Sup2, Sup0)
            FilledRectangleMarking(RFSideHip)
            CircleMarking(Sup0)
            RectangleMarking(Sup2)
            FilledRectangleMarking(Sup4)
            DrawDiamondMarking(CfWaistPoint)
            FilledCircleMarking(Sup6)
            DrawTriangleMarking(Sup5)

            'Back right puzzle
            gActiveCAD.SetLayer(-1, lyLBack)
            gActiveCAD.SetColor(-1, colLBack)
            AddLineBP(Sup5, Sup4)
            AddLineBP(Sup4, RFSideHem)
            AddLineBP(Sup5, RFSideHem)
            FilledRectangleMarking(Sup4)
            DrawTriangleMarking(Sup5)

            'Puzzle front left back
            gActiveCAD.SetLayer(-1, lyLSBack)
            gActiveCAD.SetColor(-1, colLSBack)
            AddLineBP(Sup6, CenterHem)
            AddLineBP(CenterHem, RFSideHem)
            AddLineBP(Sup6, RFSideHem)
            FilledRectangleMarking(Sup4)
            FilledCircleMarking(Sup6)

            ' Each of the six layers gets its own AddSeams pass, all gated by the same SeamAll
            ' test.
            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLSFront, colLSFront)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLSSFront, colLSSFront)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLCFront, colLCFront)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLSBack, colLSBack)

            'Puzzle Section 1 text and SeperatePieces
            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Section 1"
            DrawStyleText(dpP0, lyLFront)

            'Puzzle Section 2 text and SeperatePieces
            dpP0.X = FSideHip.X + 2
            dpP0.Y = FSideHip.Y + 1
            gsPieceName = "Section 2"
            DrawText(dpP0, lyLSFront)

            'Puzzle Section 3 text and SeperatePieces
            dpP0.X = CfWaistPoint.X
            dpP0.Y = CfWaistPoint.Y - 2
            gsPieceName = "Section 3"
            DrawText(dpP0, lyLCFront)

            'Puzzle Section 4 text and SeperatePieces
            dpP0.X = FSideHem.X + 3
            dpP0.Y = FSideHem.Y + 5
            gsPieceName = "Section 4"
            DrawText(dpP0, lyLSSFront)

            'Puzzle Section 6 text and SeperatePieces
            dpP0.X = Sup6.X
            dpP0.Y = Sup6.Y - 3
            gsPieceName = "Section 6"
            DrawText(dpP0, lyLSBack)

            dpP0.X = Sup4.X + 1
            dpP0.Y = Sup4.Y + 1
            gsPieceName = "Section 5"
            DrawText(dpP0, lyLBack)

            ' Each layer is moved by a fixed offset, from (0, 10) for Section 1 to (6, -4) for
            ' Section 5.
            dpP0.X = 0
            dpP0.Y = 10
            SeparatePieces(lyLFront, dpP0)
            dpP0.X = -6
            dpP0.Y = 3
            SeparatePieces(lyLSFront, dpP0)
            dpP0.X = 0
            dpP0.Y = 3
            SeparatePieces(lyLCFront, dpP0)
            dpP0.X = -6
            dpP0.Y = -4
            SeparatePieces(lyLSSFront, dpP0)
            dpP0.X = 6
            dpP0.Y = -4
            SeparatePieces(lyLBack, dpP0)
            dpP0.X = 0
            dpP0.Y = -4
            SeparatePieces(lyLSBack, dpP0)

        Catch ex As Exception
            'handles exceptions by calling GeneralError and passing to it
            'the name of this module and the particular procedure inside of it
            'and the exception object.
            Dim sCurrentMethodName As String

            sCurrentMethodName = GetCurrentMethod.Name
            GeneralError(sCurrentMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a front narrowed by half of PantPanelWidth at the side, leaving room for the separate
    ''' panel that SkirtSidePanel draws.
    ''' </summary>
    Friend Sub SidePanelSkirtFront()

        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' Adding half the panel width moves every side point toward X = 0. With PantPanelWidth
            ' 4, FSideHip.X -9 becomes -7. The back moves its side points the other way by the
            ' same amount, so the two pieces together give up one full panel width.
            FSideWaist.X = FSideWaist.X + udtSetting.PantPanelWidth / 2
            FSideHip.X = FSideHip.X + (udtSetting.PantPanelWidth / 2)
            FSideHem.X = FSideHem.X + (udtSetting.PantPanelWidth / 2)
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            'locate side seams positions
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)

                Case 2, 6
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                ' Waist style 4 lowers the side waist by LYokeDepth. It drops straight down for
                ' WaistFit 3, or goes along the hip arc for other fits. CfWaistPt is then lowered
                ' to match, so the top edge stays level.
                Case 4
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    Select Case udtStyle.WaistFit
                        Case 3
                            FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth
                        Case Else
                            LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, FSideWaist)
                    End Select
                    CfWaistPt.Y = FSideWaist.Y
                    AddLineBP(CfWaistPt, FSideWaist)
            End Select

            SkirtFrontSeams(CfWaistPt, CfHem)
            ' This replaces any gdFWaistLength set above, and adds back the half panel taken from
            ' the side.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist) + (udtSetting.PantPanelWidth / 2)

            ' dFSideseamLength begins as the waist-to-hip line or arc length and then gains the
            ' hip-to-hem length. For example, 8 + 16 gives 24, which SkirtSidePanel uses later.
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHip)
                    dFSideseamLength = LINELENGTH(FSideWaist, FSideHip)
                Case Else
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
                    dFSideseamLength = LENGTHOFARC(FSideWaist, FMidHip, FSideHip)
            End Select
            FilledRectangleMarking(FSideHip)
            AddLineBP(FSideHip, FSideHem)
            dFSideseamLength = dFSideseamLength + LINELENGTH(FSideHip, FSideHem)

            Select Case udtStyleText.TrainStyle
                Case "Cut On"
                    CutOnTrainStraightFront(CfHem, FSideHem)
                Case Else
                    SkirtFrontHemShapes(CfHem, FSideHem)
            End Select

            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront)

            'Skirt Front grain line
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)

            If udtStyle.FKickPleat Then DrawFrontKickPleat(0)

        Catch ex As Exception
            'handles exceptions by calling GeneralError and passing to it
            'the name of this module and the particular procedure inside of it
            'and the exception object.
            Dim sCurrentMethodName As String

            sCurrentMethodName = GetCurrentMethod.Name
            GeneralError(sCurrentMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back counterpart of SidePanelSkirtFront. It also draws the side panel at its end, so it
    ''' needs dFSideseamLength from a prior SidePanelSkirtFront call.
    ''' </summary>
    Friend Sub SidePanelSkirtBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        'locate side seams positions
        BSideWaist.X = BSideWaist.X - (udtSetting.PantPanelWidth / 2)
        BSideHip.X = BSideHip.X - (udtSetting.PantPanelWidth / 2)
        BSideHem.X = BSideHem.X - (udtSetting.PantPanelWidth / 2)
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)

            Case 2, 6
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

            Case 4
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                Select Case udtStyle.WaistFit
                    Case 3
                        BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth
                    Case Else
                        LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, BSideWaist)
                End Select
                CbWaistPt.Y = BSideWaist.Y
                AddLineBP(CbWaistPt, BSideWaist)
        End Select

        SkirtBackSeams(CbWaistPt, CbHem)
        ' As on the front, the stored back waist length includes the half panel taken from the
        ' side.
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist) + (udtSetting.PantPanelWidth / 2)

        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(BSideWaist, BSideHip)
                dBSideseamLength = LINELENGTH(BSideWaist, BSideHip)
            Case Else
                AddArcBP(BSideWaist, BMidHip, BSideHip)
                ' dBSideseamLength is built the same way as the front value.
                dBSideseamLength = LENGTHOFARC(BSideWaist, BMidHip, BSideHip)
        End Select

        AddLineBP(BSideHip, BSideHem)
        dBSideseamLength = dBSideseamLength + LINELENGTH(BSideHip, BSideHem)
        FilledRectangleMarking(BSideHip)
        Select Case udtStyleText.TrainStyle
            Case "Cut On"
                CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                SkirtBackHemShapes(CbHem, BSideHem)
        End Select

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack)

        If udtStyle.BKickPleat Then DrawBackKickPleat(0)

        'Skirt Back grain line text and seperate pieces
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        ' The back layer is moved by the front hip X less a full panel width. That hip X was
        ' refreshed by GetKnitSkirtDimensions above and is unshifted.
        dpP0.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

        ' SkirtSidePanel receives FSideHip as just refreshed and unshifted. It also receives
        ' FSideHem, which this sub does not refresh; SkirtSidePanel reads only that point's Y.
        SkirtSidePanel(FSideHip, FSideHem)

    End Sub

    ''' <summary>
    ''' Draws the side panel as a rectangle PantPanelWidth wide. Its right edge is at FSideHip.X,
    ''' its top at Y = dFSideseamLength and its bottom at FSideHem.Y. The parameters hide the module
    ''' fields of the same names, but BSideHip and FSideWaist below are the module's.
    ''' </summary>
    Friend Sub SkirtSidePanel(ByVal FSideHip As Point2d, ByVal FSideHem As Point2d)

        'Add side panel
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)
        'Get Pant Waistline piece horizontal
        dpP0.X = FSideHip.X
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = dFSideseamLength
        ' Casing waists go to DrawSkirtBackCasing with the module's BSideHip. A dress with ULength
        ' 3 uses EmpireSidePanel, which is given the right top corner twice. Shaped waists draw a
        ' plain line.
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                Select Case giGarmentType
                    Case gtDress
                        If udtStyle.ULength = 3 Then
                            EmpireSidePanel(dpP0, dpP0, dpP1)
                        Else
                            DrawSkirtBackCasing(dpP0, dpP1, BSideHip)
                        End If
                    Case Else
                        DrawSkirtBackCasing(dpP0, dpP1, BSideHip)
                End Select

            Case 2, 4, 6 'Shaped Waist, No casing
                AddLineBP(dpP1, dpP0)
        End Select

        'Get Pant Waistline piece Sideseam
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)
        dpP0.X = FSideHip.X
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHem.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = FSideHem.Y
        AddLineBP(dpP0, dpP1)

        'Get Piece hemline
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHem.Y
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = FSideHem.Y
        ' A "Straight" hem goes through DrawHemline and also gets the hem allowance lines below.
        ' Any other hem shape gets a plain line.
        If udtStyleText.HemShape <> "Straight" Then
            AddLineBP(dpP0, dpP1)
        Else
            DrawHemline(dpP0, dpP1)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyLSBack, colLSBack)
            If udtStyleText.HemShape = "Straight" Then
                'Left seam
                dpP0.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
                dpP0.Y = FSideHem.Y
                dpP1.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                'right seam
                dpP0.X = FSideHip.X + udtSetting.SeamAll
                dpP0.Y = FSideHem.Y
                dpP1.X = FSideHip.X + udtSetting.SeamAll
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                'Hemline
                dpP0.X = FSideHip.X + udtSetting.SeamAll
                dpP0.Y = FSideHem.Y - udtSetting.HemWidth
                dpP1.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If

        'Side panel grain line
        dpP0.X = (FSideHip.X) - (udtSetting.PantPanelWidth - 1)
        dpP0.Y = FSideWaist.Y - 5
        gsPieceName = "Side Panel"
        DrawText(dpP0, lyLSBack)

        ' The panel layer is moved by one panel width in negative X.
        dpP0.X = -udtSetting.PantPanelWidth
        dpP0.Y = 0
        SeparatePieces(lyLSBack, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a single rectangular piece whose width combines the front and back hip widths, with
    ''' two marking lines inside it.
    ''' </summary>
    Friend Sub SlashWaistSkirt()

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        ' FHip is the front hip's distance from X = 0, and BHip its back counterpart measured from
        ' X = -gdBodyWidth. gdBodyWidth 20 and BSideHip.X -12 give BHip 8.
        FHip = Abs(FSideHip.X)
        BHip = gdBodyWidth - Abs(BSideHip.X)

        ' Local dpP0 and dpP1 hide the module fields inside this sub.
        Dim LineStartPt, LineEndPt, dpP0, dpP1 As Point2d
        LineStartPt.X = 0
        LineStartPt.Y = 0
        LineEndPt.X = 0
        LineEndPt.Y = udtSetting.FinLength * 2
        ' With FinLength 30, FHip 9 and BHip 10, the rectangle is 60 + 19 = 79 wide and 60 tall,
        ' with a corner at the origin.
        dpP0.X = (udtSetting.FinLength * 2) + (FHip + BHip)
        dpP0.Y = 0
        dpP1.X = (udtSetting.FinLength * 2) + (FHip + BHip)
        dpP1.Y = udtSetting.FinLength * 2
        AddLineBP(LineStartPt, LineEndPt)
        AddLineBP(LineEndPt, dpP1)
        ' The handle is read right after the top edge is added, and that handle goes to
        ' SetDoNotCopyXData. Drawing anything between these lines would change which entity
        ' receives the flag.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        AddLineBP(dpP1, dpP0)
        AddLineBP(dpP0, LineStartPt)

        Dim sp0, Sp1 As Point2d
        ' The first marking line starts FinLength in from the corner and spans FHip + BHip. With
        ' the numbers above, it runs from (30, 30) to (49, 30).
        sp0.X = udtSetting.FinLength
        sp0.Y = udtSetting.FinLength
        Sp1.X = udtSetting.FinLength + (FHip + BHip)
        Sp1.Y = udtSetting.FinLength
        DrawMarkings(sp0, Sp1)

        ' LineStartPt is reused as the point LocateMid returns for sp0 and Sp1. LinePt is then
        ' given that point, each end, half of LegLength (9.5 above) and 45 degrees, and its
        ' results replace the ends used for the second marking line.
        LegLength = LINELENGTH(sp0, Sp1)
        LocateMid(sp0, Sp1, LineStartPt)
        LinePt(LineStartPt, sp0, LegLength / 2, DEG2RAD(45), sp0)
        LinePt(LineStartPt, Sp1, LegLength / 2, DEG2RAD(45), Sp1)
        DrawMarkings(sp0, Sp1)

        ' The third argument, False, is passed to AddSeams only here in this module.
        If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, False)

        'Text
        dpP0.X = udtSetting.FinLength
        dpP0.Y = udtSetting.FinLength / 2
        gsPieceName = "Slash Waist Skirt"
        DrawStyleText(dpP0, lyLFront)

        'Seperated text
        dpP0.X = 5
        dpP0.Y = 0
        SeparatePieces(lyLFront, dpP0)

    End Sub

    ''' <summary>
    ''' Draws one piece covering the front and back, with both side seams bent by dAngle. The left
    ''' side seam carries the gathering note.
    ''' </summary>
    Friend Sub ShirredSkirt()

        Try
            giFBodySide = 0
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            RFSideWaist.X = -FSideWaist.X
            RFSideWaist.Y = FSideWaist.Y
            RFSideHip.X = -FSideHip.X
            RFSideHip.Y = FSideHip.Y
            RFSideHem.X = -FSideHem.X
            RFSideHem.Y = FSideHem.Y
            RFMidHip.X = RFSideHip.X
            RFMidHip.Y = RFSideHip.Y + 0.25

            ' sp0 and sp1 are taken on the left and right waist-to-hip arcs, and sp2 and sp3 on
            ' the hip-to-hem lines.
            Dim sp0, sp1, sp2, sp3 As Point2d
            LocateMidArc(FSideWaist, FMidHip, FSideHip, sp0)
            LocateMidArc(RFSideWaist, RFMidHip, RFSideHip, sp1)
            LocateMid(FSideHip, FSideHem, sp2)
            LocateMid(RFSideHip, RFSideHem, sp3)

            ' dAngle is computed by INCHtoRAD from the two hip points and one third of FinLength.
            ' Its negative is used in every LinePt call below.
            dAngle = INCHtoRAD(FSideHip, RFSideHip, (udtSetting.FinLength / 3))

            ' Each point is re-placed from the pivot sp0 with angle -dAngle at its current
            ' distance. LegLength is remeasured before every call because earlier calls may have
            ' moved the point or the pivot.
            LegLength = LINELENGTH(sp0, sp1)
            LinePt(sp0, sp1, LegLength, -dAngle, sp1)
            LegLength = LINELENGTH(sp0, FSideHip)
            LinePt(sp0, FSideHip, LegLength, -dAngle, FSideHip)
            LegLength = LINELENGTH(sp0, RFSideHip)
            LinePt(sp0, RFSideHip, LegLength, -dAngle, RFSideHip)
            LegLength = LINELENGTH(sp0, sp2)
            LinePt(sp0, sp2, LegLength, -dAngle, sp2)
            LegLength = LINELENGTH(sp0, sp3)
            LinePt(sp0, sp3, LegLength, -dAngle, sp3)
            LegLength = LINELENGTH(sp0, FSideHem)
            LinePt(sp0, FSideHem, LegLength, -dAngle, FSideHem)
            LegLength = LINELENGTH(sp0, RFSideHem)
            LinePt(sp0, RFSideHem, LegLength, -dAngle, RFSideHem)

            ' The second pass pivots on the moved FSideHip, and the third on the moved sp2. The
            ' points lower down are re-placed more often: sp1 and FSideHip once, RFSideHip and sp2
            ' twice, and sp3, FSideHem and RFSideHem three times.
            LegLength = LINELENGTH(FSideHip, RFSideHip)
            LinePt(FSideHip, RFSideHip, LegLength, -dAngle, RFSideHip)
            LegLength = LINELENGTH(FSideHip, sp2)
            LinePt(FSideHip, sp2, LegLength, -dAngle, sp2)
            LegLength = LINELENGTH(FSideHip, sp3)
            LinePt(FSideHip, sp3, LegLength, -dAngle, sp3)
            LegLength = LINELENGTH(FSideHip, FSideHem)
            LinePt(FSideHip, FSideHem, LegLength, -dAngle, FSideHem)
            LegLength = LINELENGTH(FSideHip, RFSideHem)
            LinePt(FSideHip, RFSideHem, LegLength, -dAngle, RFSideHem)

            LegLength = LINELENGTH(sp2, sp3)
            LinePt(sp2, sp3, LegLength, -dAngle, sp3)
            LegLength = LINELENGTH(sp2, FSideHem)
            LinePt(sp2, FSideHem, LegLength, -dAngle, FSideHem)
            LegLength = LINELENGTH(sp2, RFSideHem)
            LinePt(sp2, RFSideHem, LegLength, -dAngle, RFSideHem)

            'locate side seams positions
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    If giGarmentType = gtDress Then
                        Select Case udtStyle.ULength
                            Case 3
                                EmpireFrontBothSides(CfWaistPt)
                            Case Else
                                AddLineBP(CfWaistPt, FSideWaist)
                        End Select
                    Else
                        DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                    End If
                Case 2, 4, 6
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            DrawCF(CfWaistPt, CfHem)
            ' sp2 is raised 0.5 before it becomes the end of the left waist-to-hip arc through
            ' sp0.
            sp2.Y = sp2.Y + 0.5
            AddArcBP(FSideWaist, sp0, sp2)
            AddLineBP(sp2, FSideHem)

            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    If giGarmentType = gtDress Then
                        'Only gather the left side
                        If udtStyle.ULength = 3 Then
                        Else
                            AddLineBP(CfWaistPt, RFSideWaist)
                        End If
                    Else
                        giFBodySide = 1
                        DrawSkirtFrontCasing(CfWaistPt, RFSideWaist, RFSideHip)
                        giFBodySide = 0
                    End If
                Case 2, 4, 6
                    AddLineBP(CfWaistPt, RFSideWaist)
            End Select

            ' The right side runs as an arc through sp1 to sp3, and then to RFSideHem. The hem is
            ' a single straight line between the two moved hem points.
            AddArcBP(RFSideWaist, sp1, sp3)

            AddLineBP(RFSideHem, sp3)
            AddLineBP(FSideHem, RFSideHem)

            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront)

            'Skirt Front grain line
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Shirred Skirt Front and Back"
            DrawStyleText(dpP0, lyLFront)
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 8
            ' The note multiplies FinLength by dUnits and rounds it with CInt: FinLength 24 with
            ' dUnits 2.5 reads 60 followed by sUnits.
            gsPieceName = "Gather left sideseam to " & CInt(udtSetting.FinLength * udtGlobal.dUnits) & " " & udtGlobal.sUnits
            AddTextBP(dpP0, gsPieceName)

        Catch ex As Exception
            'handles exceptions by calling GeneralError and passing to it
            'the name of this module and the particular procedure inside of it
            'and the exception object.
            Dim sCurrentMethodName As String

            sCurrentMethodName = GetCurrentMethod.Name
            GeneralError(sCurrentMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a front whose right side curves from the right waist down to P0, on the hem between
    ''' FSideHem and CfHem. A second piece on lyLSFront reuses that curve, and an optional flounce
    ''' follows.
    ''' </summary>
    Friend Sub CabanaSkirtFront()

        Try
            giFBodySide = 0
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            'Mid Hip and RSideHip positions
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            RFSideWaist.X = -FSideWaist.X
            RFSideWaist.Y = FSideWaist.Y
            RFSideHip.X = -FSideHip.X
            RFSideHip.Y = FSideHip.Y
            RFMidHip.X = -FSideHip.X
            RFMidHip.Y = FSideHip.Y + 0.25
            RFSideHem.X = -FSideHem.X
            RFSideHem.Y = FSideHem.Y

            'locate side seams positions
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)

                Case 2, 4, 6
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' Only a 5-long centre-front line is drawn here. The handle read just after it is
            ' flagged with SetDoNotCopyXData.
            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y - 5
            DrawCF(CfWaistPt, dpP0)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetDoNotCopyXData(glEHandle0)

            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select
            FilledRectangleMarking(FSideHip)

            If udtStyleText.LStyle = "Side Placket" Then
                DrawMarkings(FSideHip, FSideHem)
            Else
                AddLineBP(FSideHip, FSideHem)
            End If

            ' P0 is found from FSideHem and CfHem. The arc from RFSideWaist bends through a point
            ' 0.1 right of P0 and 0.25 above it.
            LocateMid(FSideHem, CfHem, P0)
            dpP0.X = P0.X + 0.1
            dpP0.Y = P0.Y + 0.25
            AddArcBP(RFSideWaist, dpP0, P0)
            ' gdRuffleLength is set from this curve before the flounce routines at the end of the
            ' sub run.
            gdRuffleLength = LENGTHOFARC(RFSideWaist, dpP0, P0)

            DrawMarkings(FSideHem, P0)

            ' Hem allowance lines go SeamAll outward past FSideHem and past P0, and HemWidth below
            ' the hem. The mirrored piece below uses the opposite X signs.
            If udtSetting.SeamAll > 0 Then
                'Add to hem center front seam on right garment
                dpP0.X = FSideHem.X - udtSetting.SeamAll
                dpP0.Y = FSideHem.Y
                dpP1.X = FSideHem.X - udtSetting.SeamAll
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                'Add to hem cener back seam on right garment
                dpP0.X = P0.X + udtSetting.SeamAll
                dpP0.Y = P0.Y
                dpP1.X = P0.X + udtSetting.SeamAll
                dpP1.Y = P0.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                'add to hemline seam allowance
                dpP0.X = FSideHem.X - udtSetting.SeamAll
                dpP0.Y = FSideHem.Y - udtSetting.HemWidth
                dpP1.X = P0.X + udtSetting.SeamAll
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
            End If

            ' For a dress with ULength 3, no right waist is drawn. For other dresses, the casing
            ' is drawn without setting giFBodySide. Non-dress garments set giFBodySide to 1 around
            ' that casing call only.
            Select Case giGarmentType
                Case gtDress 'For peplum styles
                    If udtStyle.ULength = 3 Then
                        'Do nothing for empire peplum
                    Else
                        Select Case udtStyle.LWaist
                            Case 1, 3, 5, 7
                                DrawSkirtFrontCasing(CfWaistPt, RFSideWaist, RFSideHip)
                            Case 2, 4, 6
                                AddLineBP(CfWaistPt, RFSideWaist)
                                gdFWaistLength = LINELENGTH(CfWaistPt, RFSideWaist)
                        End Select
                    End If
                Case Else
                    Select Case udtStyle.LWaist
                        Case 1, 3, 5, 7
                            giFBodySide = 1
                            DrawSkirtFrontCasing(CfWaistPt, RFSideWaist, RFSideHip)
                            giFBodySide = 0
                        Case 2, 4, 6
                            AddLineBP(CfWaistPt, RFSideWaist)
                            gdFWaistLength = LINELENGTH(CfWaistPt, RFSideWaist)
                    End Select
            End Select

            ' The side-front piece repeats the right side seam and the RFSideWaist-to-P0 curve.
            ' The handle of that repeated curve is flagged the same way as the centre-front line.
            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)

            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(RFSideWaist, RFSideHip)
                Case Else
                    AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
            End Select
            dpP0.X = P0.X + 0.1
            dpP0.Y = P0.Y + 0.25
            AddArcBP(RFSideWaist, dpP0, P0)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetDoNotCopyXData(glEHandle0)
            FilledRectangleMarking(RFSideHip)
            AddLineBP(RFSideHip, RFSideHem)
            'Shorten hemline
            DrawMarkings(P0, RFSideHem)

            If udtSetting.SeamAll > 0 Then
                'Add to hem RSideHem seam on right garment
                dpP0.X = RFSideHem.X + udtSetting.SeamAll
                dpP0.Y = RFSideHem.Y
                dpP1.X = RFSideHem.X + udtSetting.SeamAll
                dpP1.Y = RFSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                'Add to hem cener back seam on right garment
                dpP0.X = P0.X - udtSetting.SeamAll
                dpP0.Y = P0.Y
                dpP1.X = P0.X - udtSetting.SeamAll
                dpP1.Y = P0.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                'add to hemline seam allowance
                dpP0.X = RFSideHem.X + udtSetting.SeamAll
                dpP0.Y = RFSideHem.Y - udtSetting.HemWidth
                dpP1.X = P0.X - udtSetting.SeamAll
                dpP1.Y = RFSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
            End If

            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLSFront, colLSFront)

            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)

            dpP0.X = RFSideHip.X - 4
            dpP0.Y = CfWaistPt.Y - 8
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, lyLSFront)


            dpP0.X = 6
            dpP0.Y = 0
            SeparatePieces(lyLSFront, dpP0)

            ' The flounce is chosen by exact text. Every other SkirtFlounce value draws none.
            Select Case udtStyleText.SkirtFlounce
                Case "Circular"
                    CircularRuffles(udtSetting.RuffleWidth)
                Case "Gathered"
                    StraightRuffles(udtSetting.RuffleWidth)
                Case "Handkerchief"
                    HandkerchiefFlounce(udtSetting.RuffleWidth)
            End Select

        Catch ex As Exception
            'handles exceptions by calling GeneralError and passing to it
            'the name of this module and the particular procedure inside of it
            'and the exception object.
            Dim sCurrentMethodName As String

            sCurrentMethodName = GetCurrentMethod.Name
            GeneralError(sCurrentMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a front divided by a curve that leaves the side seam a quarter of the way down the hip
    ''' arc and meets the hem midway. The front piece and the side-front piece each draw that curve
    ''' on their own layer.
    ''' </summary>
    Friend Sub ContouredSkirtFront()

        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            'Mid Hip and RSideHip positions
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            ' P2 is a quarter of the side arc length from the waist, so an arc of 8 puts it 2
            ' along. P1 shares P0's X and the hip's Y, so the curve ends in a vertical line from
            ' P1 to P0.
            LegLength = LENGTHOFARC(FSideWaist, FMidHip, FSideHip)
            LocatePtArc(FSideWaist, FMidHip, FSideHip, (LegLength / 4), P2)
            LocateMid(FSideHem, CfHem, P0)
            P1.X = P0.X
            P1.Y = FSideHip.Y

            'locate side seams positions
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)

                Case 2, 4, 6
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            SkirtFrontSeams(CfWaistPt, CfHem)

            ' The front piece goes from the side waist straight to P2, then curves to P1 and drops
            ' to P0.
            AddLineBP(FSideWaist, P2)
            dpP0.X = P1.X
            dpP0.Y = P1.Y + 0.25
            AddArcBP(P2, dpP0, P1)
            AddLineBP(P0, P1)
            FilledCircleMarking(P1)
            DrawHemline(CfHem, P0)

            If udtSetting.SeamAll > 0 Then
                'Add to hem center front seam on right garment
                dpP0.X = P0.X - udtSetting.SeamAll
                dpP0.Y = P0.Y
                dpP1.X = P0.X - udtSetting.SeamAll
                dpP1.Y = P0.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                'add to hemline seam allowance
                dpP0.X = CfHem.X
                dpP0.Y = CfHem.Y - udtSetting.HemWidth
                dpP1.X = P0.X - udtSetting.SeamAll
                dpP1.Y = CfHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
            End If

            ' For WaistFit 3, the side-front seam is a full waist-to-hip line. For other fits, it
            ' is only the part of the arc from P2 through FSideHip's bump.
            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)

            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    AddArcBP(P2, FMidHip, FSideHip)
            End Select

            dpP0.X = P1.X
            dpP0.Y = P1.Y + 0.25
            AddArcBP(P2, dpP0, P1)
            AddLineBP(P0, P1)
            FilledCircleMarking(P1)

            FilledRectangleMarking(FSideHip)
            AddLineBP(FSideHip, FSideHem)
            DrawHemline(FSideHem, P0)

            ' Allowance lines go SeamAll outward past FSideHem and past P0. These run opposite to
            ' the front piece's line at P0.
            If udtSetting.SeamAll > 0 Then
                'Add side seam on right garment
                dpP0.X = FSideHem.X - udtSetting.SeamAll
                dpP0.Y = FSideHem.Y
                dpP1.X = FSideHem.X - udtSetting.SeamAll
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                'Add side seam on right garment
                dpP0.X = P0.X + udtSetting.SeamAll
                dpP0.Y = P0.Y
                dpP1.X = P0.X + udtSetting.SeamAll
                dpP1.Y = P0.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                'add to hemline seam allowance
                dpP0.X = FSideHem.X - udtSetting.SeamAll
                dpP0.Y = FSideHem.Y - udtSetting.HemWidth
                dpP1.X = P0.X + udtSetting.SeamAll
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
            End If

            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLSFront, colLSFront)

            'Text
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)

            'Text
            dpP0.X = FSideHip.X + 1
            dpP0.Y = FSideHip.Y
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, lyLSFront)

            'Seperated text
            dpP0.X = FSideHip.X + 4
            dpP0.Y = 0
            SeparatePieces(lyLSFront, dpP0)

            If udtStyle.FKickPleat Then DrawFrontKickPleat(0)

        Catch ex As Exception
            'handles exceptions by calling GeneralError and passing to it
            'the name of this module and the particular procedure inside of it
            'and  the exception object.
            Dim sCurrentMethodName As String

            sCurrentMethodName = GetCurrentMethod.Name
            GeneralError(sCurrentMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back counterpart of ContouredSkirtFront, with the curve drawn on lyLBack and lyLSBack. It
    ''' has no Try block.
    ''' </summary>
    Friend Sub ContouredSkirtBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        'Mid Hip positions
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        LegLength = LENGTHOFARC(BSideWaist, BMidHip, BSideHip)
        LocatePtArc(BSideWaist, BMidHip, BSideHip, (LegLength / 4), P2)
        LocateMid(BSideHem, CbHem, P0)
        P1.X = P0.X
        P1.Y = BSideHip.Y

        'Locate side seams positions
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)

            Case 2, 4, 6
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select
        SkirtBackSeams(CbWaistPt, CbHem)

        AddLineBP(BSideWaist, P2)
        dpP0.X = P1.X
        dpP0.Y = P1.Y + 0.25
        AddArcBP(P2, dpP0, P1)
        AddLineBP(P0, P1)
        FilledCircleMarking(P1)
        DrawHemline(CbHem, P0)

        If udtSetting.SeamAll > 0 Then
            'Add hem center back seam on left garment
            dpP0.X = P0.X + udtSetting.SeamAll
            dpP0.Y = P0.Y
            dpP1.X = P0.X + udtSetting.SeamAll
            dpP1.Y = P0.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            'Add to hemline seam allowance
            dpP0.X = CbHem.X
            dpP0.Y = CbHem.Y - udtSetting.HemWidth
            dpP1.X = P0.X + udtSetting.SeamAll
            dpP1.Y = CbHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
        End If

        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        ' WaistFit 3 with LClosure 15 draws markings for the full waist-to-hip seam. A curved fit
        ' draws only the arc from P2.
        Select Case udtStyle.WaistFit
            Case 3
                Select Case udtStyle.LClosure
                    Case 15
                        DrawMarkings(BSideWaist, BSideHip)
                    Case Else
                        AddLineBP(BSideWaist, BSideHip)
                End Select
            Case Else
                AddArcBP(P2, BMidHip, BSideHip)
        End Select

        dpP0.X = P1.X
        dpP0.Y = P1.Y + 0.25
        AddArcBP(P2, dpP0, P1)
        AddLineBP(P0, P1)
        FilledCircleMarking(P1)
        AddLineBP(BSideHip, BSideHem)
        FilledRectangleMarking(BSideHip)
        DrawHemline(BSideHem, P0)

        If udtSetting.SeamAll > 0 Then
            'Add side seam on right garment
            dpP0.X = BSideHem.X + udtSetting.SeamAll
            dpP0.Y = BSideHem.Y
            dpP1.X = BSideHem.X + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            'Add side seam on right garment
            dpP0.X = P0.X - udtSetting.SeamAll
            dpP0.Y = P0.Y
            dpP1.X = P0.X - udtSetting.SeamAll
            dpP1.Y = P0.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            'Add to hemline seam allowance
            dpP0.X = BSideHem.X + udtSetting.SeamAll
            dpP0.Y = BSideHem.Y - udtSetting.HemWidth
            dpP1.X = P0.X - udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
        End If

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack)
        If udtSetting.SeamAll > 0 Then AddSeams(lyLSBack, colLSBack)

        If udtStyle.BKickPleat Then DrawBackKickPleat(0)

        'Skirt Back grain line text and seperate pieces
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        dpP0.X = BSideHip.X - 3
        dpP0.Y = BSideHip.Y
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, lyLSBack)

        ' The two back layers move by different X offsets, both taken from the front hip X, so
        ' they end up 4 apart.
        dpP0.X = FSideHip.X - 4
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(lyLSBack, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a front whose side seam runs to a point set by FWaist and FinLength rather than to the
    ''' hip. Whether that seam has a bend depends on FlareDepth.
    ''' </summary>
    Friend Sub ScarfHemSkirtFront()

        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' FMidHip is set to (-2*FWaist, 0.33*FinLength) and then replaced by Locate, given
            ' FSideWaist, that point and FinLength - 3. For FWaist 7 and FinLength 24, this starts
            ' at (-14, 7.92) with distance 21. The side hem then takes that X.
            FMidHip.X = -(FWaist * 2)
            FMidHip.Y = udtSetting.FinLength * 0.33
            Locate(FSideWaist, FMidHip, udtSetting.FinLength - 3, FMidHip)
            FSideHem.X = FMidHip.X

            'locate side seams positions
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)

                Case 2, 6
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                ' In waist style 4 with a curved fit, LocatePtArc uses the new FMidHip as its
                ' through-point, not a point 0.25 above the hip.
                Case 4
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    Select Case udtStyle.WaistFit
                        Case 3
                            FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth
                        Case Else
                            LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, FSideWaist)
                    End Select
                    CfWaistPt.Y = FSideWaist.Y
                    AddLineBP(CfWaistPt, FSideWaist)
            End Select

            SkirtFrontSeams(CfWaistPt, CfHem)

            ' With FlareDepth zero, the side seam is one line and the hem is straight. A positive
            ' FlareDepth bends the seam at FMidHip, marks that point and uses the hem shapes. A
            ' negative FlareDepth draws the single waist-to-FMidHip line and the straight hem.
            If udtSetting.FlareDepth = 0 Then
                AddLineBP(FSideWaist, FSideHem)
            Else
                AddLineBP(FSideWaist, FMidHip)
            End If
            If udtSetting.FlareDepth > 0 Then AddLineBP(FMidHip, FSideHem)
            If udtSetting.FlareDepth > 0 Then RectangleMarking(FMidHip)

            If udtSetting.FlareDepth > 0 Then
                SkirtFrontHemShapes(CfHem, FSideHem)
            Else
                AddLineBP(CfHem, FSideHem)
            End If

            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront)

            'Skirt Front grain line
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)

        Catch ex As Exception
            'handles exceptions by calling GeneralError and passing to it
            'the name of this module and the particular procedure inside of it
            'and the exception object.
            Dim sCurrentMethodName As String

            sCurrentMethodName = GetCurrentMethod.Name
            GeneralError(sCurrentMethodName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Back counterpart of ScarfHemSkirtFront, with no Try block.
    ''' </summary>
    Friend Sub ScarfHemSkirtBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        'Mid Hip positions
        BMidHip.X = -(gdBodyWidth - (BWaist * 2))
        BMidHip.Y = udtSetting.FinLength * 0.33
        Locate(BSideWaist, BMidHip, udtSetting.FinLength - 3, BMidHip)
        BSideHem.X = BMidHip.X

        'Locate side seams positions
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)

            Case 2, 6
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

            Case 4
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                Select Case udtStyle.WaistFit
                    Case 3
                        BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth
                    Case Else
                        LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, BSideWaist)
                End Select
                CbWaistPt.Y = BSideWaist.Y
                AddLineBP(CbWaistPt, BSideWaist)
        End Select

        SkirtBackSeams(CbWaistPt, CbHem)

        If udtSetting.FlareDepth = 0 Then
            AddLineBP(BSideWaist, BSideHem)
        Else
            AddLineBP(BSideWaist, BMidHip)
        End If
        If udtSetting.FlareDepth > 0 Then AddLineBP(BMidHip, BSideHem)
        If udtSetting.FlareDepth > 0 Then RectangleMarking(BMidHip)

        If udtSetting.FlareDepth > 0 Then
            SkirtBackHemShapes(CbHem, BSideHem)
        Else
            AddLineBP(CbHem, BSideHem)
        End If

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack)

        If udtStyle.BKickPleat Then DrawBackKickPleat(0)

        'Skirt Back grain line text and seperate pieces
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        ' The back layer is moved by three front waist widths in negative X, so FWaist 7 moves it
        ' by -21.
        dpP0.X = -(FWaist * 3)
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

    End Sub

End Module
