''' <summary>
''' Draws plain rectangular facing and template pieces on the CAD drawing, each as four AddLineBP
''' edges from the origin, with length along Y and width along X. GeneralFacing takes its size from
''' gdFacingLength and gdFacingWidth on the front facing layer; RectangleTemplate takes size, label,
''' layer and colour from its caller. Both add seams only when SeamAll is above zero, and for
''' certain styles then move the pieces with SeparatePieces.
''' </summary>
Module modFacings
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpp2 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P0 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim dLegLength As Double = 0.0#
    Dim bReturnVal As Boolean = False

    Friend Sub GeneralFacing(ByVal bAddSeams As Boolean, CopyPattern As Boolean)
        'Facing should be cut on grain (parallel to CF/CB)
        Dim dLength As Double = 0.0#
        Dim dWidth As Double = 0.0#
        gActiveCAD.SetLayer(-1, lyFacingFront)
        gActiveCAD.SetColor(-1, colFacingFront)
        dLength = gdFacingLength
        dWidth = gdFacingWidth
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = dLength
        AddLineBP(dpP0, dpP1)
        If CopyPattern = False Then
            ' Must directly follow the first edge, since Last fetches the newest entity; that x =
            ' 0 edge is then flagged not to be copied.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetDoNotCopyXData(glEHandle0) 'v3.4.3
        End If
        dpP0.X = 0
        dpP0.Y = dLength
        dpP1.X = dWidth
        dpP1.Y = dLength
        AddLineBP(dpP0, dpP1)
        dpP0.X = dWidth
        dpP0.Y = dLength
        dpP1.X = dWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'SEAMS AND TEXT
        dpP0.X = 0.5
        dpP0.Y = dLength / 2
        DrawText(dpP0, lyFacingFront)

        ' Seams need both a positive SeamAll and bAddSeams.
        If udtSetting.SeamAll > 0.0# And bAddSeams = True Then
            AddSeams(lyFacingFront, colFacingFront, False)
        End If

        ' Only the Waistband style separates the facing, by (3, 5).
        If udtStyleText.UStyle = "Waistband" Then
            dpP0.X = 3
            dpP0.Y = 5
            SeparatePieces(lyFacingFront, dpP0)
        End If
    End Sub
    Friend Sub RectangleTemplate(dLength As Double, dWidth As Double, sText As String, iLayerNum As Integer, LayerColor As Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = dLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dLength
        dpP1.X = dWidth
        dpP1.Y = dLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = dWidth
        dpP0.Y = dLength
        dpP1.X = dWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dWidth / 2
        dpP0.Y = dLength / 2
        AddText(dpP0, sText, 90, 0.25)

        Select Case udtStyleText.LStyle
            ' The "Trimmed" lower style skips seams entirely.
            Case "Trimmed"
            Case Else
                'SeamAll Text and (SEPARATE PIECES)
                If udtSetting.SeamAll > 0.0# Then
                    AddSeams(iLayerNum, LayerColor, False)
                End If
        End Select

        Select Case udtStyle.BNeckline
            Case 28 'Backless
                ' Backless back necklines shift the pieces left by the body width plus two thirds
                ' of it: a body width of 6 gives -10.
                dpP0.X = -(gdBodyWidth + gdBodyWidth / 1.5)
                dpP0.Y = 0
                SeparatePieces(iLayerNum, dpP0)
        End Select
    End Sub
End Module
