''' <summary>
''' Markings of the collar pieces and of the bodice back in the collar view (giComponentFlag 2).
''' Texts are turned a right angle clockwise (CW), to read down the piece.
''' </summary>
Module modCollarMarkings

    ''' <summary>
    ''' The back opens on the center line in the collar view. The center back neck point gets the
    ''' filled marking that the collar carries at its center back, so the two are matched.
    ''' </summary>
    Friend Sub OpenDartOnCenter(ByVal CenterPt As Point2d)
        FilledRectangleMarking(CenterPt)
    End Sub

    ''' <summary>
    ''' Arrow across the collar width from the neck edge to the fold, with its caption at dpP0.
    ''' </summary>
    Friend Sub DrawCollarWidthTextArrowCW(ByVal dpP0 As Point2d)
        DrawTextArrowCW(dpP0, "Collar Width")
    End Sub

    ''' <summary>
    ''' The same arrow and caption for the fold of the collar at its far end.
    ''' </summary>
    Friend Sub DrawText2ArrowCW(ByVal dpP0 As Point2d)
        DrawTextArrowCW(dpP0, "Foldline")
    End Sub

    Private Sub DrawTextArrowCW(ByVal dpP0 As Point2d, ByVal sText As String)
        Dim dpP1 As Point2d = Nothing, dpP2 As Point2d = Nothing

        If udtText.PrintText Then
            dpP1.X = dpP0.X - 0.125 : dpP1.Y = 0
            dpP2.X = dpP0.X - 0.125 : dpP2.Y = udtSetting.CollarWidth
            AddLineBP(dpP1, dpP2)
            DrawGrainlineArrows(dpP1, dpP2, colText)

            gActiveCAD.SetTextAngle(-1, -gdRAngle)
            gActiveCAD.SetTextHeight(-1, 0.125)
            AddTextBP(dpP0, sText)
            gActiveCAD.SetTextAngle(-1, 0.0)
            gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
        End If
    End Sub

End Module
