' Draws the front wrap facing piece of a skirt in one of several edge shapes, then labels it, adds
' seams and moves it aside. It also marks a crotch tuck at hip level. NEWSkirtFrontFacing builds
' every outline from the center-front waist and hem Y values and the wrap extension width. It
' reuses the scratch points dpP0, dpP1 and dpP2 for each segment, so each segment sets the
' coordinates it needs before its call. After the outline come a grainline and a label, seam
' allowances only when SeamAll is positive, and then SeparatePieces on the facing layer.
' NEWDrawSkirtCrotchTuck works on its own and uses only the waist X and the side hip point.
Partial Module modSkirtStylesNEW
#Region "Module Variables"
#End Region
#Region "Knit Wrap Skirt"
#Region "Facing"
    'REVISIONS
    '09 NOV 04 Added Petal Wrap Facing
    '***********************************************************************************************
    '
    ' Procedure:  NEWSkirtFrontFacing
    '
    ' Purpose:    Draws the Front Skirt Wrap Facing
    '
    ' Inputs:     1.  Front Waist Point
    '             2.  Center Front Hemline
    '             3.  Front Side Hemline
    '             4.  Extension for Wrap
    '
    '***********************************************************************************************
    Friend Sub NEWSkirtFrontFacing(ByVal CfWaistPt As modStructures.Point2d, ByVal CfHem As modStructures.Point2d, _
                                   ByVal FSideHem As modStructures.Point2d, ByVal FExtension As Double)
        Dim i As Int32
        ' A straight wrap has no facing: the routine returns before any layer is chosen, so
        ' nothing is drawn, labelled or separated. Shape text not matched below skips the outline
        ' but still gets a grainline, label, seams and separation.
        If udtStyleText.SkirtWrapShape = "Straight" Then Exit Sub

        gActiveCAD.SetLayer(-1, lyFacingFront)
        gActiveCAD.SetColor(-1, colFacingFront)

        Select Case udtStyleText.SkirtWrapShape
            ' Closed outline: a vertical edge one unit left of center front (x = -1), a top line
            ' from there to the extension, a short bottom line from center front to x = -1, and an
            ' arc from the extension corner at the waist, through a point 1/4 below it, down to
            ' center front at the hem.
            Case "Curved"
                'Knit-Wrap Skirt
                'draw dart facing at front edge
                dpP0.X = -1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = -1
                dpP1.Y = CfHem.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = -1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfHem.Y
                dpP1.X = -1
                dpP1.Y = CfHem.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y - 1 / 4
                dpP2.X = 0
                dpP2.Y = CfHem.Y
                AddArcBP(dpP0, dpP1, dpP2)


            ' Runs along the waist from center front to the extension, arcs from that corner to
            ' the front side hem, rises FacingWidth up the side, then arcs back to center front at
            ' the waist through a point 1/4 below it. This facing ends at the side rather than at
            ' the center-front hem.
            Case "Petal"
                'Petal Wrap Facing
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y - 1 / 4
                AddArcBP(dpP0, dpP1, FSideHem)
                dpP0.X = FSideHem.X
                dpP0.Y = FSideHem.Y + udtSetting.FacingWidth
                AddLineBP(dpP0, FSideHem)
                dpP0.X = FSideHem.X
                dpP0.Y = FSideHem.Y + udtSetting.FacingWidth
                dpP1.X = 0
                dpP1.Y = CfWaistPt.Y - 1 / 4
                dpP2.X = 0
                dpP2.Y = CfWaistPt.Y
                AddArcBP(dpP0, dpP1, dpP2)


            Case "Scalloped"
                'Quilting Skirt
                Dim CurveHeight As Double = 0
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                AddLineBP(dpP0, CfHem)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                ' The scallops share the waist-to-hem distance. With LegLength 20, CurveHeight is
                ' 2, so each arc starts at the current Y, bulges out to FExtension + 1/2 at the
                ' half step and ends 2 lower. After ten steps dpP0 sits 20 below the waist.
                ' LegLength is written here and is not local.
                LegLength = LINELENGTH(CfWaistPt, CfHem)
                CurveHeight = (LegLength / 10)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                For i = 1 To 10
                    dpP1.X = FExtension + 1 / 2
                    dpP1.Y = dpP0.Y - (CurveHeight / 2)
                    dpP2.X = FExtension
                    dpP2.Y = dpP0.Y - (CurveHeight)
                    AddArcBP(dpP0, dpP1, dpP2)
                    dpP0.Y = dpP0.Y - CurveHeight
                Next
                dpP0.X = FExtension
                dpP0.Y = CfHem.Y
                AddLineBP(CfHem, dpP0)


            ' Same left edge and top as Curved, but the extension corner meets center front at the
            ' hem with a straight line instead of an arc.
            Case "Diagonal"
                dpP0.X = -1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = -1
                dpP1.Y = CfHem.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = -1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = 0
                dpP1.Y = CfHem.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfHem.Y
                dpP1.X = -1
                dpP1.Y = CfHem.Y
                AddLineBP(dpP0, dpP1)


            ' The extension edge runs straight down to 3 above the hem, then an arc turns it in to
            ' half the extension at the hem. With FExtension 4 the arc ends at (2, hem), and the
            ' hem line joins center front to that point.
            Case "Rounded"

                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                AddLineBP(dpP0, CfHem)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfHem.Y + 3
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfHem.Y + 3
                dpP1.X = FExtension
                dpP1.Y = CfHem.Y + 2.75
                dpP2.X = FExtension / 2
                dpP2.Y = CfHem.Y
                AddArcBP(dpP0, dpP1, dpP2)
                AddLineBP(CfHem, dpP2)
        End Select
        'draw grainline - in case the front is positioned at THE FOLD (for printing) - add the grainline
        Select Case udtStyleText.SkirtWrapShape
            ' The petal grainline has a fixed length of 12, starting 2 below the waist, because
            ' this facing stops at the side hem. Every other shape runs from 2 below the waist to
            ' 7 above the hem.
            Case "Petal"
                dpP0.X = 1
                dpP0.Y = CfWaistPt.Y - 2
                dpP1.X = 1
                dpP1.Y = CfWaistPt.Y - 14
            Case Else
                dpP0.X = 1
                dpP0.Y = CfWaistPt.Y - 2
                dpP1.X = 1
                dpP1.Y = CfHem.Y + 7
        End Select
        DrawGrainline(dpP0, dpP1)

        dpP0.X = 3
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Wrap Facing Front"
        DrawText(dpP0, lyFacingFront)
        If udtSetting.SeamAll > 0 Then AddSeams(lyFacingFront, colFacingFront, True)
        ' Pants use a placement point 35 across and every other garment uses 15. It is passed to
        ' SeparatePieces for the facing layer.
        Select Case giGarmentType
            Case gtPants
                dpP0.X = 35
                dpP0.Y = 0
            Case Else
                dpP0.X = 15
                dpP0.Y = 0
        End Select
        SeparatePieces(lyFacingFront, dpP0)
    End Sub

#End Region
#Region "Crotch Tuck"
    ''' <summary>
    ''' Draws a center line from the center-front X at hip level to the side hip point. It then
    ''' draws two arc markings, 1/2 above and 1/2 below that line. Each starts on center front,
    ''' passes 1/4 left of it and ends at the side hip point, so all three marks meet at the side.
    ''' </summary>
    Friend Sub NEWDrawSkirtCrotchTuck(ByVal CfWaistPt As modStructures.Point2d, ByVal FSideHip As modStructures.Point2d)

        dpP0.X = CfWaistPt.X
        dpP0.Y = FSideHip.Y
        DrawDartCenter(dpP0, FSideHip)
        dpP0.X = CfWaistPt.X
        dpP0.Y = FSideHip.Y + 1 / 2
        dpP1.X = CfWaistPt.X - 1 / 4
        dpP1.Y = FSideHip.Y + 1 / 2
        DrawArcMarkings(dpP0, dpP1, FSideHip)
        dpP0.X = CfWaistPt.X
        dpP0.Y = FSideHip.Y - 1 / 2
        dpP1.X = CfWaistPt.X - 1 / 4
        dpP1.Y = FSideHip.Y - 1 / 2
        DrawArcMarkings(dpP0, dpP1, FSideHip)

    End Sub
#End Region
#End Region
End Module
