' Draws the CAD outlines for several skirt pattern pieces: a sarong left front with its right tie
' end, a sarong back, an eight-panel front with its facing, and an asymmetrical front with its
' yoke facing. Each routine picks a layer and colour on gActiveCAD and refills the shared module
' points from GetKnitSkirtDimensions. It then builds the outline from lines, arcs and markings,
' adds seam allowances only when udtSetting.SeamAll is positive, and moves the finished layer with
' SeparatePieces. The shared points (CfWaistPt, FSideWaist, P0, dpP0, dpP1 and others) are
' overwritten inside each routine, so the order of steps matters. The asymmetrical front goes on
' to call the yoke facing, a straight back and a godet drawer.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors

Imports ElraDor.modCalculations
Imports ElraDor.modFormulas
Imports ElraDor.modStructures

Partial Module modSkirtStylesNEW

    'This file contains code for the Skirt Designer

    '#####################################################################
    '#####################################################################
    '            S K I R T    P A T T E R N    S T Y L E S
    '#####################################################################
    '#####################################################################

    Friend Sub NEWSarongLeftSkirtFront()
        '----------------------------------------------------
        'SKT-W106
        '----------------------------------------------------

        gActiveCAD.SetLayer(-1, lyLSFront)
        gActiveCAD.SetColor(-1, colLSFront)

        'Get the pattern dimensions
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        ' FExtension is the x of the vertical wrap-extension edge. For example, FWaist 14 gives
        ' 12, so the edge runs from y 5 down to 3 below the waist.
        FExtension = FWaist - 2
        gdFWaistLength = FWaist
        gdBWaistLength = BWaist
        '----------------------------------------------------
        'Draw Left Skirt Front Here
        '----------------------------------------------------
        dpP1.X = 0
        ' The centre front runs from CfWaistPt up to y 5, which is the same height as the top of
        ' the extension edge drawn later.
        dpP1.Y = 5
        DrawCF(CfWaistPt, dpP1)

        '--- waist
        AddLineBP(CfWaistPt, FSideWaist)
        ' Last fetches the handle of the waist line just added, so the do-not-copy XData goes on
        ' that entity only.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)

        '--- draw Waist shaping
        dpP0.X = 0
        ' The tie curves hang from P0. LinePt finds it from a waist-level base line at (0, waist)
        ' with length 10 and a 20 degree angle.
        dpP0.Y = CfWaistPt.Y

        dpP1.X = 10
        dpP1.Y = CfWaistPt.Y
        LinePt(dpP0, dpP1, 10, DEG2RAD(20), P0)

        dpP1.X = 0.25
        dpP1.Y = CfWaistPt.Y
        ' AddArcBP gets the start, a guide point only 0.25 from it, and the end P0, which gives a
        ' shallow curve from centre front to P0.
        AddArcBP(dpP0, dpP1, P0)

        dpP0.X = P0.X + 6
        dpP0.Y = P0.Y
        LinePt(P0, dpP0, 6, DEG2RAD(30), P2)

        dpP1.X = P0.X + 0.25
        dpP1.Y = P0.Y + 0.25
        AddArcBP(P0, dpP1, P2)

        ' The second arm starts 3 below the waist on the extension edge and runs at 45 degrees.
        ' With FWaist 14 it starts at (12, waist - 3).
        dpP0.X = FExtension
        dpP0.Y = CfWaistPt.Y - 3
        dpP1.X = FExtension + 6
        dpP1.Y = CfWaistPt.Y - 3
        LinePt(dpP0, dpP1, 6, DEG2RAD(45), P1)

        dpP1.X = FExtension + 0.1
        dpP1.Y = CfWaistPt.Y - 2.75
        AddArcBP(dpP0, dpP1, P1)

        dpP1.X = P1.X + 0.25
        dpP1.Y = P1.Y + 0.1
        ' This arc joins the 45-degree point P1 to the 30-degree point P2, which closes the tie's
        ' outer curve.
        AddArcBP(P1, dpP1, P2)

        ' The extension edge runs straight down from y 5 to the start of the lower tie arm.
        dpP0.X = FExtension
        dpP0.Y = 5
        dpP1.X = FExtension
        dpP1.Y = CfWaistPt.Y - 3
        AddLineBP(dpP0, dpP1)

        ' The side seam curves from waist to hip, with a guide point 0.25 above the hip.
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        AddArcBP(FSideWaist, dpP1, FSideHip)

        dpP1.X = FSideHip.X
        dpP1.Y = 0

        AddLineBP(FSideHip, dpP1)
        FilledRectangleMarking(FSideHip)

        ' This line joins the side's bottom at y 0 to the top of the extension edge at
        ' (FExtension, 5), which closes the outline.
        dpP0.X = FSideHip.X
        dpP0.Y = 0

        dpP1.X = FExtension
        dpP1.Y = 5

        AddLineBP(dpP0, dpP1)

        ' The right tie end is drawn on the back layer by repeating the same P0, P1 and P2
        ' construction, so it matches the front's tie shape.
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y

        dpP1.X = 10
        dpP1.Y = CfWaistPt.Y
        LinePt(dpP0, dpP1, 10, DEG2RAD(20), P0)

        dpP1.X = 0.25
        dpP1.Y = CfWaistPt.Y
        ' P3 and P4 are taken 6 and 5.75 along the centre-front arc, so the drawn arc covers only
        ' the part of the curve from P3 to P0, and P3 gets a circle marking.
        LocatePtArc(P0, dpP1, dpP0, 6, P3)
        LocatePtArc(P0, dpP1, dpP0, 5.75, P4)
        AddArcBP(P3, P4, P0)
        CircleMarking(P3)

        dpP0.X = P0.X + 6
        dpP0.Y = P0.Y
        LinePt(P0, dpP0, 6, DEG2RAD(30), P2)

        dpP1.X = P0.X + 0.25
        dpP1.Y = P0.Y + 0.25
        AddArcBP(P0, dpP1, P2)

        dpP0.X = FExtension
        dpP0.Y = CfWaistPt.Y - 3
        dpP1.X = FExtension + 6
        dpP1.Y = CfWaistPt.Y - 3
        LinePt(dpP0, dpP1, 6, DEG2RAD(45), P1)

        dpP1.X = FExtension + 0.1
        dpP1.Y = CfWaistPt.Y - 2.75
        AddArcBP(dpP0, dpP1, P1)

        dpP1.X = P1.X + 0.25
        dpP1.Y = P1.Y + 0.1
        AddArcBP(P1, dpP1, P2)

        dpP0.X = FExtension
        dpP0.Y = CfWaistPt.Y - 3
        ' The straight edge from P3 to the lower arm's start closes the tie-end outline.
        AddLineBP(P3, dpP0)

        dpP0.X = P0.X
        dpP0.Y = P0.Y - 0.5
        dpP1.X = P0.X
        dpP1.Y = P0.Y - 2
        DrawGrainline(dpP0, dpP1)

        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 6
        ' gsPieceName is set just before each label call, which is given no text argument.
        gsPieceName = "Left Front"
        DrawText(dpP0, lyLSFront)

        dpP0.X = P3.X + 1
        dpP0.Y = P3.Y - 1
        gsPieceName = "Right Tie End"
        DrawText(dpP0, lyLSBack)

        'Seams
        If udtSetting.SeamAll > 0 Then AddSeams(lyLSFront, colLSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(lyLSBack, colLSBack, True)

        'Separate pieces
        dpP0.X = Math.Abs(FSideHip.X) + 12
        dpP0.Y = 0
        SeparatePieces(lyLSFront, dpP0)
        dpP0.X = Math.Abs(FSideHip.X) + 16
        dpP0.Y = -5
        SeparatePieces(lyLSBack, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the back as a half piece: a centre-back line, the waist, a curved side to the hip, the
    ''' side down to y 0, and the hem back to centre back.
    ''' </summary>
    Friend Sub NEWSarongSkirtBack()
        '----------------------------------------------------
        'SKT-W107
        '----------------------------------------------------

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip,
                               BSideHip, FWaist, BWaist)

        '----------------------------------------------------
        'Draw Skirt Back Here
        '----------------------------------------------------
        'Waist and Hip
        dpP0.X = CbWaistPt.X
        ' The centre-back line overshoots the waist and the hem by SeamAll. With SeamAll 1 it runs
        ' from the waist + 1 to y -1, and it is tagged with mirror-line XData.
        dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll

        dpP1.X = CbWaistPt.X
        dpP1.Y = -udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)

        AddLineBP(CbWaistPt, BSideWaist)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        AddArcBP(BSideWaist, dpP1, BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = 0
        AddLineBP(BSideHip, dpP1)
        FilledRectangleMarking(BSideHip)

        dpP0.X = BSideHip.X
        dpP0.Y = 0

        dpP1.X = CbWaistPt.X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The label's x comes from gdBodyWidth, so it sits inside the piece whatever the body
        ' width is.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        'Seams
        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)

        dpP0.X = -5
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

    End Sub

    ''' <summary>
    ''' Draws one panel of an eight-panel skirt, with a hem that comes to a point. It then hands the
    ''' panel's corner points to a facing drawer.
    ''' </summary>
    Friend Sub NEWPanelSkirtFront()
        Try

            'This is a New 8 Panel Code in development that will be available to the User but will not be part of
            'Any Basic building blocks either in DorriNor or other aspects of the HX and Pattern Maker

            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            '--------------------------------------------------------------
            Dim dCfLength As Double = udtSetting.FinLength + 3
            '--------------------------------------------------------------

            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip,
                                   BSideHip, FWaist, BWaist)
            ' FHip keeps the hip half-width as a positive value before FSideHip is rebuilt below.
            FHip = Math.Abs(FSideHip.X)

            Dim FFacing1, FFacing2 As Point2d

            ' DartPt1.Y uses FSideWaist.Y as GetKnitSkirtDimensions returned it, so it must run
            ' before FSideWaist is reassigned.
            DartPt1.Y = FSideWaist.Y - udtSetting.HipDepth
            ' Example with CfWaistPt.X 0, FWaist 8 and FHip 12: the panel waist spans -4 to 0,
            ' FSideHip.X is -6 and FFacing1.X is 2, so each edge widens by 2 from waist to hip.
            FSideWaist.X = CfWaistPt.X - FWaist / 2
            FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = FSideWaist.X - (FHip - FWaist) / 2

            ' FFacing1.Y takes the old hip y before FSideHip.Y moves to the hip-depth level.
            ' Swapping these two steps would put both corners at the same height.
            FFacing1.X = (FHip - FWaist) / 2
            FFacing1.Y = FSideHip.Y
            FSideHip.Y = DartPt1.Y
            ' Both panel edges widen by 2 more from hip to hem. The hem corners sit 3 above the
            ' hem point, which lies dCfLength below the waist.
            FSideHem.X = FSideHip.X - 2
            FSideHem.Y = CfWaistPt.Y - dCfLength + 3
            FFacing2.X = FFacing1.X + 2
            FFacing2.Y = FSideHem.Y

            '----------------------------------------------------
            'Draw Skirt Here
            '----------------------------------------------------
            Select Case udtStyle.LWaist

                Case 1, 3
                    If giGarmentType = gtDress Then
                        Select Case udtStyle.ULength
                            Case 3 ' Mini Short

                                'Shaped top to waist
                                dpP0.X = CfWaistPt.X
                                ' For a mini dress, three lines form a box that extends the panel
                                ' top up by RaiseWaist above the waist.
                                dpP0.Y = CfWaistPt.Y + udtSetting.RaiseWaist
                                AddLineBP(dpP0, CfWaistPt)

                                dpP0.X = FSideWaist.X
                                dpP0.Y = CfWaistPt.Y + udtSetting.RaiseWaist
                                AddLineBP(dpP0, FSideWaist)

                                dpP0.X = CfWaistPt.X
                                dpP0.Y = CfWaistPt.Y + udtSetting.RaiseWaist
                                dpP1.X = FSideWaist.X
                                dpP1.Y = CfWaistPt.Y + udtSetting.RaiseWaist
                                AddLineBP(dpP0, dpP1)

                            Case Else
                                AddLineBP(CfWaistPt, FSideWaist)

                        End Select

                    Else
                        'Waist Casing
                        DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)

                    End If

                Case 2, 4, 5, 6, 7
                    AddLineBP(CfWaistPt, FSideWaist)

            End Select

            ' Both stored lengths are twice the panel's waist line. A 4-unit panel waist stores 8.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist) * 2
            gdBWaistLength = LINELENGTH(CfWaistPt, FSideWaist) * 2
            '----------------------------------------------------
            'CSide Waist to Hip
            '----------------------------------------------------
            AddLineBP(FSideWaist, FSideHip)
            ' The side line from waist to hip is tagged with a copy count of 7.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetNumCopiesXData(glEHandle0, 7)
            '----------------------------------------------------
            'Draw Panels
            '----------------------------------------------------
            AddLineBP(FFacing1, CfWaistPt)
            AddLineBP(FSideHip, FSideHem)
            AddLineBP(FFacing1, FFacing2)
            FilledRectangleMarking(FSideHip)
            FilledRectangleMarking(FFacing1)

            ' The grainline sits at half of FSideWaist.X and runs from 2 below the waist to the
            ' hem corner level.
            dpP0.X = FSideWaist.X / 2
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideWaist.X / 2
            dpP1.Y = FSideHem.Y
            DrawGrainline(dpP0, dpP1)

            ' Both hem corners meet at a tip 3 below them. Since the corners sit 3 above the hem
            ' point, the tip lands exactly dCfLength below the waist.
            dpP0.X = FSideWaist.X / 2
            dpP0.Y = FSideHem.Y - 3
            AddLineBP(FSideHem, dpP0)
            AddLineBP(FFacing2, dpP0)
            FilledCircleMarking(FSideHem)
            FilledCircleMarking(FFacing2)

            'Seams
            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Eight Panel"
            DrawStyleText(dpP0, lyLFront)

            'Draw the facing piece
            modSkirtStyles.EightPanelFacing(FSideHip, FSideHem, FFacing1, FFacing2)

        Catch ex As Exception
            Dim sProcName As String
            ' The procedure's own name is passed to GeneralError, so the report shows where the
            ' failure happened.
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub


    ''' <summary>
    ''' The points are passed ByVal, so moving FSideHip and RFSideHip here does not change the
    ''' caller's copies.
    ''' </summary>
    Friend Sub NEWEightPanelFacing(ByVal FSideHip As Point2d, ByVal FSideHem As Point2d, ByVal RFSideHip As Point2d, ByVal RFSideHem As Point2d)
        Try

            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)

            '----------------------------------------------------
            'Draws Panel Facing
            '----------------------------------------------------

            '---Locate points for facing extension
            Locate(FSideHem, FSideHip, udtSetting.FacingWidth, FSideHip)
            AddLineBP(FSideHip, FSideHem)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            ' Only the first facing edge is tagged with a copy count of 7.
            Call SetNumCopiesXData(glEHandle0, 7)

            Locate(RFSideHem, RFSideHip, udtSetting.FacingWidth, RFSideHip)

            AddLineBP(RFSideHip, RFSideHem)
            AddLineBP(FSideHip, RFSideHip)

            ' The tip is centred between the two facing tops and set 3 below the hem corners,
            ' which copies the panel's pointed hem.
            LocateMid(FSideHip, RFSideHip, dpP0)
            dpP0.Y = FSideHem.Y - 3
            AddLineBP(FSideHem, dpP0)
            AddLineBP(RFSideHem, dpP0)

            FilledCircleMarking(FSideHem)
            FilledCircleMarking(RFSideHem)

            '---Grainline
            dpP0.X = FSideHip.X / 2
            dpP0.Y = FSideHip.Y - 0.25
            dpP1.X = FSideHip.X / 2
            dpP1.Y = FSideHem.Y - 1
            DrawGrainline(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then AddSeams(lyFacingFront, colFacingFront, True)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = FSideHip.Y - 1
            gsPieceName = "Eight Panel Facing"
            DrawText(dpP0, lyFacingFront)

            ' The facing layer is moved 8 beyond its top-left x so it sits clear of the panel.
            dpP0.X = FSideHip.X - 8
            dpP0.Y = 0
            SeparatePieces(lyFacingFront, dpP0)

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the left and right front halves below an angled yoke whose lines meet at P0. It then
    ''' draws the yoke facing, the back and a godet.
    ''' </summary>
    Friend Sub NEWAsymmetricalSkirtFront()
        Try
            '----------------------------------------------------
            'Asymmetrical Skirt Front
            'Code Revised 2007Aug26
            '----------------------------------------------------
            Dim FacingWidth As Double

            gActiveCAD.SetLayer(-1, lyLCFront)
            gActiveCAD.SetColor(-1, colLCFront)

            ' These arguments are qualified with the module name because locals with the same
            ' names are declared further down. VB rejects using a local before its declaration.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, modSkirtStylesNEW.BSideWaist, FSideHip,
                                   modSkirtStylesNEW.BSideHip, FWaist, BWaist)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            'Side indicator
            giFBodySide = 0

            '---facing width
            FacingWidth = (udtSetting.HipDepth - udtSetting.CfDrop) / 2

            '----------------------------------------
            'Shift Waist to Front Neckline (Half Waist)
            '----------------------------------------
            P0.X = CfWaistPt.X + FWaist / 2
            P0.Y = CfWaistPt.Y - FacingWidth - 4

            Select Case udtStyle.WaistFit

                ' For WaistFit 3 the side is straight, so a straight Locate is used; otherwise the
                ' waist point is found on the curved side. Either way FSideWaist is replaced by a
                ' point FacingWidth from the original waist.
                Case 3
                    Locate(FSideWaist, FSideHip, FacingWidth, FSideWaist)

                Case Else
                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25

                    LocatePtArc(FSideWaist, dpP1, FSideHip, FacingWidth, FSideWaist)

            End Select

            Dim BSideWaist, BSideHip, BSideHem As Point2d

            ' The right half reuses the left's points mirrored across x = 0, and CfHem is moved
            ' under P0 so both halves end at the same hem x.
            BSideWaist.X = -FSideWaist.X
            BSideWaist.Y = FSideWaist.Y
            BSideHip.X = -FSideHip.X
            BSideHip.Y = FSideHip.Y
            BSideHem.X = -FSideHem.X
            BSideHem.Y = FSideHem.Y
            CfHem.X = P0.X

            '----------------------------------------------------
            'Draw Skirt Here
            '----------------------------------------------------
            Dim LYokeLength, RYokeLength As Double

            AddLineBP(P0, FSideWaist)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)
            ' The yoke line lengths for each half are kept so the facing can match them.
            LYokeLength = LINELENGTH(P0, FSideWaist)

            AddLineBP(P0, CfHem)
            ' The P0-to-hem length is stored in udtSetting.GodetHeight before TriangleGodet runs
            ' at the end.
            udtSetting.GodetHeight = LINELENGTH(P0, CfHem)

            Select Case udtStyle.WaistFit

                Case 3
                    AddLineBP(FSideWaist, FSideHip)

                Case Else
                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25

                    AddArcBP(FSideWaist, dpP1, FSideHip)

            End Select

            FilledRectangleMarking(FSideHip)

            ' A HemlineSweep of 3 moves the hem corner 1 unit from the hip x. The right half uses
            ' the opposite sign, so the two halves move in mirrored directions.
            If udtStyle.HemlineSweep = 3 Then
                FSideHem.X = FSideHip.X + 1
            Else
                FSideHem.X = FSideHip.X
            End If

            FSideHem.Y = 0

            ' A "Side Placket" style gets placket markings in place of the plain side line.
            If udtStyleText.LStyle = "Side Placket" Then
                DrawMarkings(FSideHip, FSideHem)
            Else
                AddLineBP(FSideHip, FSideHem)
            End If

            DrawHemline(FSideHem, CfHem)

            dpP0.X = -6
            dpP0.Y = CfHem.Y + 4
            gsPieceName = "Left Front"
            DrawStyleText(dpP0, lyLCFront)

            '---Seams
            If udtSetting.SeamAll > 0 Then
                ' With no hemline treatment, the hem-allowance lines are drawn HemWidth below the
                ' hem. They run out to SeamAll past CfHem, and a short vertical closes that end.
                If udtStyleText.HemlineTreatment = "None" Then
                    DrawStraightFrontHemline(FSideHem)

                    dpP0.X = 0
                    dpP0.Y = CfHem.Y - udtSetting.HemWidth
                    dpP1.X = CfHem.X + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = CfHem.X + udtSetting.SeamAll
                    dpP0.Y = CfHem.Y
                    dpP1.X = CfHem.X + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                End If

                AddSeams(lyLCFront, colLCFront, True)
            End If

            '----------------------------------------
            'Draw Right Front Here
            '----------------------------------------
            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)

            'Side Indicator
            giFBodySide = 1

            ' The right front is built on the front-side layer from the mirrored points and shares
            ' P0 and CfHem with the left.
            AddLineBP(BSideWaist, P0)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)
            RYokeLength = LINELENGTH(P0, BSideWaist)

            AddLineBP(P0, CfHem)

            Select Case udtStyle.WaistFit

                Case 3
                    AddLineBP(BSideWaist, BSideHip)

                Case Else
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHip)

            End Select

            FilledRectangleMarking(BSideHip)

            If udtStyle.HemlineSweep = 3 Then
                BSideHem.X = BSideHip.X - 1
            Else
                BSideHem.X = BSideHip.X
            End If

            BSideHem.Y = 0
            AddLineBP(BSideHip, BSideHem)
            DrawHemline(BSideHem, CfHem)

            dpP0.X = 6
            dpP0.Y = CfHem.Y + 4
            gsPieceName = "Right Front"
            DrawText(dpP0, lyLSFront)

            '---Seams
            If udtSetting.SeamAll > 0 Then
                If udtStyleText.HemlineTreatment = "None" Then
                    ' Here the hem allowance runs from SeamAll left of CfHem to SeamAll past the
                    ' side corner, and each end gets its own vertical.
                    dpP0.X = CfHem.X - udtSetting.SeamAll
                    dpP0.Y = BSideHem.Y - udtSetting.HemWidth
                    dpP1.X = BSideHem.X + udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = CfHem.X - udtSetting.SeamAll
                    dpP0.Y = BSideHem.Y
                    dpP1.X = CfHem.X - udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = BSideHem.X + udtSetting.SeamAll
                    dpP0.Y = BSideHem.Y
                    dpP1.X = BSideHem.X + udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                End If

                AddSeams(lyLSFront, colLSFront, True)
            End If

            dpP0.X = 3
            dpP0.Y = 0
            SeparatePieces(lyLSFront, dpP0)

            ' This call depends on FacingWidth and both yoke lengths measured above, so it must
            ' come after both halves are drawn.
            modSkirtStyles.AsymmetricalYokeWaistlineFacing(FacingWidth, LYokeLength, RYokeLength)

            modSkirtStyles.StraightSkirtBack()

            TriangleGodet()

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Refetches the dimensions, which resets the points the front routine moved, then draws the
    ''' yoke as a band between the waist and the two yoke lines meeting at P0.
    ''' </summary>
    Friend Sub NEWAsymmetricalYokeWaistlineFacing(ByVal dFacingWidth As Double, ByVal LYokeLength As Double, ByVal RYokeLength As Double)

        '----------------------------------------------------
        'Draws Asymmetrical Yoke Facing
        '----------------------------------------------------
        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        'Get the pattern dimensions
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip,
                               BSideHip, FWaist, BWaist)

        ' Unlike the panel front, this stores the half-front waist line without doubling.
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        '----------------------------------------------------
        'Locate Pattern for Yoke Facing Here
        '----------------------------------------------------
        Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
        LDart1.X = RDart1.X
        LDart1.Y = RDart1.Y
        DartPt1.X = RDart1.X
        ' DartPt1 is set LFDartLength below the dart point on the waist, which lies FDartPosition
        ' along from centre front.
        DartPt1.Y = RDart1.Y - udtSetting.LFDartLength

        Dim LSideWaist, LSideHip, RSideHip As Point2d
        Dim FacingWidth As Double

        ' FacingWidth uses the same formula as the front, so P0 below lands on the same apex the
        ' front pieces used.
        FacingWidth = (udtSetting.HipDepth - udtSetting.CfDrop) / 2

        ' CfWaistPt itself is moved by FWaist / 2, so the waist lines and centre front both start
        ' directly above P0.
        CfWaistPt.X = CfWaistPt.X + FWaist / 2
        P0.X = CfWaistPt.X
        P0.Y = CfWaistPt.Y - FacingWidth - 4

        Select Case udtStyle.LWaist

            Case 1, 3, 5, 7
                'Draw Waist Casing if Selected
                If giGarmentType = gtDress Then
                    Select Case udtStyle.ULength

                        Case 3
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

            ' P1 is found 0.25 short of the facing depth and FSideHip at the full depth. FSideHip
            ' is then reset LYokeLength from P0, so this yoke edge matches the left front's yoke
            ' line.
            Case 3
                Locate(FSideWaist, FSideHip, dFacingWidth - 0.25, P1)
                Locate(FSideWaist, FSideHip, dFacingWidth, FSideHip)
                Locate(P0, FSideHip, LYokeLength, FSideHip)
                AddLineBP(FSideWaist, FSideHip)

            Case Else
                P1.X = FSideHip.X
                P1.Y = FSideHip.Y + 0.25

                LocatePtArc(FSideWaist, P1, FSideHip, dFacingWidth - 0.25, P1)
                LocatePtArc(FSideWaist, P1, FSideHip, dFacingWidth, FSideHip)
                Locate(P0, FSideHip, LYokeLength, FSideHip)

                P1.X = FSideHip.X
                P1.Y = FSideHip.Y + 0.25
                AddArcBP(FSideWaist, P1, FSideHip)

        End Select

        ' The other side is the mirror across x = 0. RSideHip is replaced again in the curved
        ' case.
        LSideWaist.X = -FSideWaist.X
        LSideWaist.Y = FSideWaist.Y
        LSideHip.X = -FSideHip.X
        LSideHip.Y = FSideHip.Y
        RSideHip.X = -P1.X
        RSideHip.Y = P1.Y

        AddLineBP(FSideHip, P0)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)

        ' For a dress with ULength 3 no second waist line is added here.
        Select Case udtStyle.LWaist

            Case 1, 3, 5, 7
                If giGarmentType = gtDress Then

                    If udtStyle.ULength <> 3 Then
                        AddLineBP(CfWaistPt, LSideWaist)
                    End If

                Else
                    DrawSkirtFrontCasing(CfWaistPt, LSideWaist, LSideHip)

                End If

            Case 2, 4, 6
                AddLineBP(CfWaistPt, LSideWaist)
        End Select

        Select Case udtStyle.WaistFit

            Case 3
                AddLineBP(LSideWaist, LSideHip)

            Case Else
                ' The second side is measured with RYokeLength, so it matches the right front's
                ' yoke line.
                Locate(P0, LSideHip, RYokeLength, LSideHip)

                RSideHip.X = LSideHip.X
                RSideHip.Y = LSideHip.Y + 0.25
                AddArcBP(LSideWaist, RSideHip, LSideHip)

        End Select

        AddLineBP(LSideHip, P0)

        '---Seams
        If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

        ' The label sits half a unit beyond the dart position, just below the waist.
        dpP0.X = -(udtSetting.FDartPosition + 0.5)
        dpP0.Y = CfWaistPt.Y - 1
        gsPieceName = "Yoke Front"
        DrawText(dpP0, lyLFront)

        dpP0.X = 0
        dpP0.Y = 6
        SeparatePieces(lyLFront, dpP0)

    End Sub


End Module
