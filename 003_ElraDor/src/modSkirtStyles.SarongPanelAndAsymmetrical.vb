' Builds skirt pattern pieces on the CAD drawing: a sarong left front with a right tie end, a
' sarong back, an eight-panel front with its facing, and an asymmetrical two-piece front with a
' yoke facing. Each drawing routine starts by calling GetKnitSkirtDimensions, which refreshes the
' shared module-level waist and hip points. It then selects a layer and color so the new entities
' land there, and builds outlines from shared scratch points (dpP0, dpP1, P0 to P4). It labels the
' piece through gsPieceName, adds seams only when SeamAll is above zero, and moves the finished
' layer with SeparatePieces. PanelSkirtFront passes its computed corners to EightPanelFacing, and
' AsymmetricalSkirtFront hands its hip drop and yoke lengths to AsymmetricalYokeWaistlineFacing
' before drawing the back and godet.
Partial Module modSkirtStyles

    ''' <summary>
    ''' Draws the sarong front on the left-front layer, then redraws the same curved wrap on the
    ''' back layer to form the tie end. Both passes rebuild P0 and P2 the same way, so the tie end's
    ''' edges line up with the front's.
    ''' </summary>
    Friend Sub SarongLeftSkirtFront()
        gActiveCAD.SetLayer(-1, lyLSFront)
        gActiveCAD.SetColor(-1, colLSFront)

        ' Must come first: the lines below read CfWaistPt, FSideWaist, FSideHip and FWaist from
        ' this call.
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        ' The wrap's straight edge sits 2 inside the front waist width; with FWaist = 16 it falls
        ' at x = 14.
        FExtension = FWaist - 2
        gdFWaistLength = FWaist
        gdBWaistLength = BWaist

        ' Center front runs from the waist point down to y = 5, the level where the extension edge
        ' also starts.
        dpP1.X = 0 : dpP1.Y = 5
        DrawCF(CfWaistPt, dpP1)
        AddLineBP(CfWaistPt, FSideWaist)
        ' The CF line is flagged as do-not-copy through the handle of the entity just drawn.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        ' Upper wrap curve: from (0, waist) a length of 10 at 20 degrees gives P0. The arc through
        ' (0.25, waist) bends toward it, and a second leg of 6 at 30 degrees gives P2, the tie
        ' tip.
        dpP0.X = 0 : dpP0.Y = CfWaistPt.Y
        dpP1.X = 10.0# : dpP1.Y = CfWaistPt.Y
        LinePt(dpP0, dpP1, 10, DEG2RAD(20), P0)
        dpP1.X = 0.25 : dpP1.Y = CfWaistPt.Y
        AddArcBP(dpP0, dpP1, P0)
        dpP0.X = P0.X + 6 : dpP0.Y = P0.Y
        LinePt(P0, dpP0, 6, DEG2RAD(30), P2)
        dpP1.X = P0.X + 0.25 : dpP1.Y = P0.Y + 0.25
        AddArcBP(P0, dpP1, P2)

        ' Lower wrap curve starts 3 below the waist on the extension edge and runs 6 at 45 degrees
        ' to P1, then arcs on to the shared tip P2.
        dpP0.X = FExtension : dpP0.Y = CfWaistPt.Y - 3.0#
        dpP1.X = FExtension + 6.0# : dpP1.Y = CfWaistPt.Y - 3.0#
        LinePt(dpP0, dpP1, 6, DEG2RAD(45), P1)
        dpP1.X = FExtension + 0.1 : dpP1.Y = CfWaistPt.Y - 2.75
        AddArcBP(dpP0, dpP1, P1)
        dpP1.X = P1.X + 0.25 : dpP1.Y = P1.Y + 0.1
        AddArcBP(P1, dpP1, P2)

        ' Vertical extension edge from y = 5 up to the start of the lower wrap curve, 3 below the
        ' waist.
        dpP0.X = FExtension : dpP0.Y = 5.0#
        dpP1.X = FExtension : dpP1.Y = CfWaistPt.Y - 3.0#
        AddLineBP(dpP0, dpP1)

        ' Side seam arcs from waist to hip through a point 0.25 above the hip, then runs straight
        ' down to the hem level y = 0.
        dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
        AddArcBP(FSideWaist, dpP1, FSideHip)
        dpP1.X = FSideHip.X : dpP1.Y = 0
        AddLineBP(FSideHip, dpP1)

        FilledRectangleMarking(FSideHip)

        ' The hem slants from the side at y = 0 up to the foot of the extension edge at
        ' (FExtension, 5).
        dpP0.X = FSideHip.X : dpP0.Y = 0
        dpP1.X = FExtension : dpP1.Y = 5.0#
        AddLineBP(dpP0, dpP1)

        ' The tie end is drawn on the back layer, reusing the same construction as the upper wrap
        ' so P0 and P2 match the front.
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        dpP0.X = 0 : dpP0.Y = CfWaistPt.Y
        dpP1.X = 10.0# : dpP1.Y = CfWaistPt.Y
        LinePt(dpP0, dpP1, 10, DEG2RAD(20), P0)
        dpP1.X = 0.25 : dpP1.Y = CfWaistPt.Y
        ' P3 and P4 come from LocatePtArc at 6.0 and 5.75 against the same arc, so the tie's
        ' curved edge starts partway along the wrap rather than at the waist. P3 is marked with a
        ' circle as a matching point.
        LocatePtArc(P0, dpP1, dpP0, 6.0#, P3)
        LocatePtArc(P0, dpP1, dpP0, 5.75, P4)
        AddArcBP(P3, P4, P0)
        CircleMarking(P3)

        dpP0.X = P0.X + 6 : dpP0.Y = P0.Y
        LinePt(P0, dpP0, 6, DEG2RAD(30), P2)
        dpP1.X = P0.X + 0.25 : dpP1.Y = P0.Y + 0.25
        AddArcBP(P0, dpP1, P2)

        dpP0.X = FExtension : dpP0.Y = CfWaistPt.Y - 3.0#
        dpP1.X = FExtension + 6.0# : dpP1.Y = CfWaistPt.Y - 3.0#
        LinePt(dpP0, dpP1, 6, DEG2RAD(45), P1)
        dpP1.X = FExtension + 0.1 : dpP1.Y = CfWaistPt.Y - 2.75
        AddArcBP(dpP0, dpP1, P1)
        dpP1.X = P1.X + 0.25 : dpP1.Y = P1.Y + 0.1
        AddArcBP(P1, dpP1, P2)

        ' Closes the tie end with a straight line from P3 to where the lower wrap curve meets the
        ' extension edge.
        dpP0.X = FExtension : dpP0.Y = CfWaistPt.Y - 3.0#
        AddLineBP(P3, dpP0)

        dpP0.X = P0.X : dpP0.Y = P0.Y - 0.5
        dpP1.X = P0.X : dpP1.Y = P0.Y - 2
        DrawGrainline(dpP0, dpP1)

        ' gsPieceName is set before each DrawText call, and each label is drawn on the layer of
        ' its own piece.
        dpP0.X = -4.0# : dpP0.Y = CfWaistPt.Y - 6.0#
        gsPieceName = "Left Front"
        DrawText(dpP0, lyLSFront)
        dpP0.X = P3.X + 1 : dpP0.Y = P3.Y - 1
        gsPieceName = "Right Tie End"
        DrawText(dpP0, lyLSBack)

        ' Seams are added per layer, once for the front and once for the tie end, and only when a
        ' seam allowance is set.
        If udtSetting.SeamAll > 0 Then AddSeams(lyLSFront, colLSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(lyLSBack, colLSBack, True)

        ' The two pieces are moved by different offsets, 12 and 16 beyond the hip width with the
        ' tie also dropped 5, so they don't overlap once separated.
        dpP0.X = Math.Abs(FSideHip.X) + 12 : dpP0.Y = 0
        SeparatePieces(lyLSFront, dpP0)

        dpP0.X = Math.Abs(FSideHip.X) + 16 : dpP0.Y = -5
        SeparatePieces(lyLSBack, dpP0)
    End Sub

    Friend Sub SarongSkirtBack()
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        ' The center back line overshoots the waist and the hem by SeamAll; with the waist at y =
        ' 8 and SeamAll = 0.625 it runs from 8.625 to -0.625.
        dpP0.X = CbWaistPt.X : dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
        dpP1.X = CbWaistPt.X : dpP1.Y = -udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        ' The CB line is tagged as a mirror line through the handle of the last entity.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        AddLineBP(CbWaistPt, BSideWaist)

        dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
        AddArcBP(BSideWaist, dpP1, BSideHip)
        dpP1.X = BSideHip.X : dpP1.Y = 0
        AddLineBP(BSideHip, dpP1)

        FilledRectangleMarking(BSideHip)

        ' The hem runs along y = 0 from the side back to center back.
        dpP0.X = BSideHip.X : dpP0.Y = 0
        dpP1.X = CbWaistPt.X : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)

        dpP0.X = -5 : dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)
    End Sub

    Friend Sub PanelSkirtFront()

        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            ' LEG is the waist-to-hem-point depth; with FinLength = 24 it is 27.
            Dim LEG As Double = udtSetting.FinLength + 3

            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            FHip = Math.Abs(FSideHip.X)

            ' DartPt1.Y is taken from FSideWaist.Y before FSideWaist is reassigned below, so this
            ' order must be kept.
            DartPt1.Y = FSideWaist.Y - udtSetting.HipDepth

            ' The panel is rebuilt around x = 0. With CfWaistPt.X = 0, FWaist = 4 and FHip = 8:
            ' FSideWaist.X = -2, FSideHip.X = -4 and P1.X = 2. The panel is therefore 2 wide at
            ' the waist and 6 at the hip.
            FSideWaist.X = CfWaistPt.X - FWaist / 2
            FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = FSideWaist.X - ((FHip - FWaist) / 2)
            Dim P1 As New Point2d : P1.X = (FHip - FWaist) / 2
            P1.Y = DartPt1.Y
            FSideHip.Y = DartPt1.Y

            ' Each hem corner flares 2 beyond its hip point: the left edge by subtracting, the
            ' right by adding. The hem corners sit 3 above the hem point, which lies LEG below the
            ' waist.
            FSideHem.X = FSideHip.X - 2
            FSideHem.Y = CfWaistPt.Y - LEG + 3
            Dim P2 As New Point2d : P2.X = P1.X + 2
            P2.Y = FSideHem.Y

            ' LWaist picks the waist finish. A long-tunic dress raises the waist by RaiseWaist and
            ' closes the top, other dresses and styles 2 and 4 to 7 draw a plain waist line, and
            ' non-dress styles 1 and 3 draw a casing.
            Select Case udtStyle.LWaist
                Case 1, 3
                    If giGarmentType = gtDress Then
                        Select Case udtStyle.ULength
                            Case 3      'long tunic
                                dpP0.X = CfWaistPt.X : dpP0.Y = CfWaistPt.Y + udtSetting.RaiseWaist
                                AddLineBP(dpP0, CfWaistPt)

                                dpP0.X = FSideWaist.X : dpP0.Y = CfWaistPt.Y + udtSetting.RaiseWaist
                                AddLineBP(dpP0, FSideWaist)
                                dpP0.X = CfWaistPt.X : dpP0.Y = CfWaistPt.Y + udtSetting.RaiseWaist
                                dpP1.X = FSideWaist.X : dpP1.Y = CfWaistPt.Y + udtSetting.RaiseWaist
                                AddLineBP(dpP0, dpP1)
                            Case Else
                                AddLineBP(CfWaistPt, FSideWaist)
                        End Select
                    Else
                        DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                    End If

                Case 2, 4, 5, 6, 7
                    AddLineBP(CfWaistPt, FSideWaist)
            End Select
            ' Both front and back waist lengths are set to twice this panel's waist width.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist) * 2
            gdBWaistLength = LINELENGTH(CfWaistPt, FSideWaist) * 2

            AddLineBP(FSideWaist, FSideHip)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            ' The left edge line is tagged with a copy count of 7.
            SetNumCopiesXData(glEHandle0, 7)

            ' Right edge: from hip point P1 up to the center waist point, then the panel's two
            ' flared sides down to the hem corners.
            AddLineBP(P1, CfWaistPt)
            AddLineBP(FSideHip, FSideHem)
            AddLineBP(P1, P2)

            FilledRectangleMarking(FSideHip)
            FilledRectangleMarking(P1)
            ' The grainline sits at half of FSideWaist.X, midway across the panel's waist when CF
            ' is at x = 0.
            dpP0.X = FSideWaist.X / 2 : dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideWaist.X / 2 : dpP1.Y = FSideHem.Y
            DrawGrainline(dpP0, dpP1)

            ' The hem comes to a point 3 below the hem corners, which is exactly LEG below the
            ' waist.
            dpP0.X = FSideWaist.X / 2 : dpP0.Y = FSideHem.Y - 3
            AddLineBP(FSideHem, dpP0)
            AddLineBP(P2, dpP0)
            FilledCircleMarking(FSideHem)
            FilledCircleMarking(P2)

            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

            dpP0.X = FSideHip.X + 1 : dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Eight Panel"
            DrawStyleText(dpP0, lyLFront)

            ' The facing is built from the panel's own hip and hem corners so its sides follow the
            ' panel edges.
            EightPanelFacing(FSideHip, FSideHem, P1, P2)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub EightPanelFacing(ByVal FSideHip As Point2d, ByVal FSideHem As Point2d, ByVal RFSideHip As Point2d, ByVal RFSideHem As Point2d)

        Try
            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)

            ' Each facing top corner is located FacingWidth from its hem corner along the panel
            ' side, and it overwrites the hip parameter.
            Locate(FSideHem, FSideHip, udtSetting.FacingWidth, FSideHip)
            AddLineBP(FSideHip, FSideHem)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetNumCopiesXData(glEHandle0, 7)

            Locate(RFSideHem, RFSideHip, udtSetting.FacingWidth, RFSideHip)
            AddLineBP(RFSideHip, RFSideHem)
            AddLineBP(FSideHip, RFSideHip)
            ' The facing point sits midway between the two top corners in x and 3 below the hem
            ' corners, matching the panel's pointed hem.
            LocateMid(FSideHip, RFSideHip, dpP0)
            dpP0.Y = FSideHem.Y - 3
            AddLineBP(FSideHem, dpP0)
            AddLineBP(RFSideHem, dpP0)
            FilledCircleMarking(FSideHem)
            FilledCircleMarking(RFSideHem)

            dpP0.X = FSideHip.X / 2 : dpP0.Y = FSideHip.Y - 0.25
            dpP1.X = FSideHip.X / 2 : dpP1.Y = FSideHem.Y - 1
            DrawGrainline(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then AddSeams(lyFacingFront, colFacingFront, True)

            dpP0.X = FSideHip.X + 1 : dpP0.Y = FSideHip.Y - 1
            gsPieceName = "Eight Panel Facing"
            DrawText(dpP0, lyFacingFront)

            ' The facing is moved 8 beyond its left hip corner.
            dpP0.X = FSideHip.X - 8 : dpP0.Y = 0
            SeparatePieces(lyFacingFront, dpP0)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub AsymmetricalSkirtFront()
        Dim LYokeLength As Double

        Try
            gActiveCAD.SetLayer(-1, lyLCFront)
            gActiveCAD.SetColor(-1, colLCFront)

            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            ' CalcFrontSkirtHemline sets CfHem and the side hem before the yoke and side points
            ' are shifted.
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' giFBodySide is 0 while the left front is drawn and is set to 1 for the other piece.
            giFBodySide = 0

            ' The yoke drop is half of HipDepth less CfDrop; with HipDepth = 8 and CfDrop = 0 it
            ' is 4.
            Dim iHipDrop As Double = (udtSetting.HipDepth - udtSetting.CfDrop) / 2

            ' P0 is the yoke point, half the waist width right of CF and 4 plus the drop below the
            ' waist. With the waist at y = 10 and a drop of 4 it lies at y = 2.
            P0.X = CfWaistPt.X + (FWaist / 2) : P0.Y = CfWaistPt.Y - iHipDrop - 4

            ' The side waist is lowered by the drop along the side seam: straight for a knitted
            ' waistband, otherwise along the same 0.25-bulge arc used below.
            Select Case udtStyle.WaistFit
                Case 3      'knitted waistband
                    Locate(FSideWaist, FSideHip, iHipDrop, FSideWaist)

                Case Else
                    dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                    LocatePtArc(FSideWaist, dpP1, FSideHip, iHipDrop, FSideWaist)
            End Select

            ' The second piece mirrors the side points across x = 0.
            Dim LSideWaist As New Point2d : LSideWaist.X = -FSideWaist.X : LSideWaist.Y = FSideWaist.Y
            Dim LSideHip As New Point2d : LSideHip.X = -FSideHip.X : LSideHip.Y = FSideHip.Y
            Dim LSideHem As New Point2d : LSideHem.X = -FSideHem.X : LSideHem.Y = FSideHem.Y

            ' Setting CfHem.X to P0.X makes the center line drop vertically from the yoke point.
            CfHem.X = P0.X
            AddLineBP(P0, FSideWaist)
            bReturnVal = gActiveCAD.Last(glEHandle0)   'select the last created entity
            SetDoNotCopyXData(glEHandle0)       'sets the xdata do not copy flag on the last created entity
            ' The yoke edge length is kept so the facing's yoke line can be cut to match.
            LYokeLength = LINELENGTH(P0, FSideWaist)

            AddLineBP(P0, CfHem)
            ' GodetHeight is stored from the yoke point to the hem before TriangleGodet runs at
            ' the end.
            udtSetting.GodetHeight = LINELENGTH(P0, CfHem)

            Select Case udtStyle.WaistFit
                Case 3      'knitted waistband
                    AddLineBP(FSideWaist, FSideHip)

                Case Else
                    dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                    AddArcBP(FSideWaist, dpP1, FSideHip)
            End Select

            FilledRectangleMarking(FSideHip)

            ' HemlineSweep 3 shifts the hem corner by 1. The mirrored side shifts by 1 in the
            ' opposite direction, so the two pieces stay mirror images.
            If udtStyle.HemlineSweep = 3 Then FSideHem.X = FSideHip.X + 1 Else FSideHem.X = FSideHip.X
            FSideHem.Y = 0

            ' For a side placket, markings replace the plain side line.
            If udtStyleText.LStyle = "Side Placket" Then
                DrawMarkings(FSideHip, FSideHem)
            Else
                AddLineBP(FSideHip, FSideHem)
            End If
            DrawHemline(FSideHem, CfHem)

            dpP0.X = -6 : dpP0.Y = CfHem.Y + 4
            gsPieceName = "Left Front"
            DrawStyleText(dpP0, lyLCFront)

            If udtSetting.SeamAll > 0 Then
                ' With no hemline treatment, the hem seam is drawn HemWidth below the hem from x =
                ' 0 to SeamAll past the center line, plus the vertical edge at that center end.
                If udtStyleText.HemlineTreatment = "None" Then
                    DrawStraightFrontHemline(FSideHem)

                    dpP0.X = 0 : dpP0.Y = CfHem.Y - udtSetting.HemWidth
                    dpP1.X = CfHem.X + udtSetting.SeamAll : dpP1.Y = CfHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)      'hemline

                    dpP0.X = CfHem.X + udtSetting.SeamAll : dpP0.Y = CfHem.Y
                    dpP1.X = CfHem.X + udtSetting.SeamAll : dpP1.Y = CfHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)      'Right Side
                End If

                AddSeams(lyLCFront, colLCFront, True)
            End If

            '***LEFT SIDE***
            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)

            giFBodySide = 1
            Dim dRightWaistLength As Double

            AddLineBP(LSideWaist, P0)
            bReturnVal = gActiveCAD.Last(glEHandle0)   'select the last created entity
            SetDoNotCopyXData(glEHandle0)       'sets the xdata do not copy flag on the last created entity
            ' The second piece's yoke edge length is passed to the facing as its right yoke
            ' length.
            dRightWaistLength = LINELENGTH(P0, LSideWaist)

            AddLineBP(P0, CfHem)

            Select Case udtStyle.WaistFit
                Case 3      'knitted waistband
                    AddLineBP(LSideWaist, LSideHip)

                Case Else
                    dpP1.X = LSideHip.X : dpP1.Y = LSideHip.Y + 0.25
                    AddArcBP(LSideWaist, dpP1, LSideHip)
            End Select

            FilledRectangleMarking(LSideHip)

            If udtStyle.HemlineSweep = 3 Then LSideHem.X = LSideHip.X - 1 Else LSideHem.X = LSideHip.X
            LSideHem.Y = 0

            AddLineBP(LSideHip, LSideHem)
            DrawHemline(LSideHem, CfHem)

            dpP0.X = 6 : dpP0.Y = CfHem.Y + 4
            gsPieceName = "Right Front"
            DrawText(dpP0, lyLSFront)

            If udtSetting.SeamAll > 0 Then
                If udtStyleText.HemlineTreatment = "None" Then
                    ' The mirrored piece gets a hem seam line plus vertical edges at both ends,
                    ' each SeamAll beyond the hem corners.
                    dpP0.X = CfHem.X - udtSetting.SeamAll : dpP0.Y = LSideHem.Y - udtSetting.HemWidth
                    dpP1.X = LSideHem.X + udtSetting.SeamAll : dpP1.Y = LSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)      'hemline

                    dpP0.X = CfHem.X - udtSetting.SeamAll : dpP0.Y = LSideHem.Y
                    dpP1.X = CfHem.X - udtSetting.SeamAll : dpP1.Y = LSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)      'Left Side

                    dpP0.X = LSideHem.X + udtSetting.SeamAll : dpP0.Y = LSideHem.Y
                    dpP1.X = LSideHem.X + udtSetting.SeamAll : dpP1.Y = LSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)      'Right Side
                End If

                AddSeams(lyLSFront, colLSFront, True)
            End If

            ' Only this piece's layer is moved here.
            dpP0.X = 3 : dpP0.Y = 0
            SeparatePieces(lyLSFront, dpP0)

            ' The facing receives the hip drop as its width and both yoke lengths, so its lower
            ' edges match the yoke lines on the two fronts.
            AsymmetricalYokeWaistlineFacing(iHipDrop, LYokeLength, dRightWaistLength)

            StraightSkirtBack()
            TriangleGodet()      '***hem treatment***

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub AsymmetricalYokeWaistlineFacing(ByVal dFacingWidth As Double, ByVal LYokeLength As Double, ByVal RYokeLength As Double)

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        ' The dimensions are reloaded because the caller overwrote FSideWaist and FSideHip with
        ' lowered and mirrored points.
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        ' The shared dart points come from FDartPosition along the waist, with the dart end
        ' LFDartLength below.
        Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
        LDart1.X = RDart1.X : LDart1.Y = RDart1.Y
        DartPt1.X = RDart1.X : DartPt1.Y = RDart1.Y - udtSetting.LFDartLength

        Dim iHipDrop As Double = (udtSetting.HipDepth - udtSetting.CfDrop) / 2
        ' The center point is moved half the waist width right, the same x as the yoke point P0 in
        ' AsymmetricalSkirtFront.
        CfWaistPt.X = CfWaistPt.X + FWaist / 2
        P0.X = CfWaistPt.X : P0.Y = CfWaistPt.Y - iHipDrop - 4   'location of the yoke point


        '***CENTER FRONT***
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                If giGarmentType = gtDress Then
                    Select Case udtStyle.ULength
                        Case 3      '***long tunic***
                            EmpireFrontBothSides(CfWaistPt)

                        Case Else
                            AddLineBP(CfWaistPt, FSideWaist)
                            DrawCF(CfWaistPt, P0)
                    End Select
                Else
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                    DrawCF(CfWaistPt, P0)
                End If

            Case 2, 4, 6
                AddLineBP(CfWaistPt, FSideWaist)
                DrawCF(CfWaistPt, P0)
        End Select

        Select Case udtStyle.WaistFit
            Case 3      'knitted waistband
                ' The hip point is first placed dFacingWidth down the side, then reset to
                ' LYokeLength from P0 toward it. This makes the facing's yoke edge as long as the
                ' front's yoke line.
                Locate(FSideWaist, FSideHip, dFacingWidth - 1 / 4, P1)
                Locate(FSideWaist, FSideHip, dFacingWidth, FSideHip)
                Locate(P0, FSideHip, LYokeLength, FSideHip)
                AddLineBP(FSideWaist, FSideHip)

            Case Else
                P1.X = FSideHip.X : P1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, P1, FSideHip, dFacingWidth - 1 / 4, P1)
                LocatePtArc(FSideWaist, P1, FSideHip, dFacingWidth, FSideHip)
                Locate(P0, FSideHip, LYokeLength, FSideHip)
                P1.X = FSideHip.X : P1.Y = FSideHip.Y + 0.25
                AddArcBP(FSideWaist, P1, FSideHip)
        End Select

        ' The mirrored side is built from the negated x of the waist, hip and arc points.
        Dim LSideWaist As New Point2d : LSideWaist.X = -FSideWaist.X : LSideWaist.Y = FSideWaist.Y
        Dim LSideHip As New Point2d : LSideHip.X = -FSideHip.X : LSideHip.Y = FSideHip.Y
        Dim LP1 As New Point2d : LP1.X = -P1.X : LP1.Y = P1.Y

        AddLineBP(FSideHip, P0)
        bReturnVal = gActiveCAD.Last(glEHandle0)   'select the last created entity
        SetDoNotCopyXData(glEHandle0)       'sets the xdata do not copy flag on the last created entity

        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                If giGarmentType = gtDress Then
                    If udtStyle.ULength = 3 Then      '***long tunic***
                    Else
                        AddLineBP(CfWaistPt, LSideWaist)
                    End If
                Else
                    DrawSkirtFrontCasing(CfWaistPt, LSideWaist, LSideHip)
                End If

            Case 2, 4, 6
                AddLineBP(CfWaistPt, LSideWaist)
        End Select

        Select Case udtStyle.WaistFit
            Case 3      'knitted waistband
                ' The mirrored side's yoke edge is cut to RYokeLength from P0 so it matches the
                ' second front piece.
                Locate(P0, LSideHip, RYokeLength, LSideHip)
                AddLineBP(LSideWaist, LSideHip)

            Case Else
                Locate(P0, LSideHip, RYokeLength, LSideHip)
                LP1.X = LSideHip.X : LP1.Y = LSideHip.Y + 0.25
                AddArcBP(LSideWaist, LP1, LSideHip)
        End Select

        AddLineBP(LSideHip, P0)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

        ' The label is placed just past the dart position, 1 below the waist.
        dpP0.X = -(udtSetting.FDartPosition + 0.5) : dpP0.Y = CfWaistPt.Y - 1
        gsPieceName = "Yoke Front"
        DrawText(dpP0, lyLFront)

        dpP0.X = 0 : dpP0.Y = 6
        SeparatePieces(lyLFront, dpP0)
    End Sub

End Module
