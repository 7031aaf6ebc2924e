Option Explicit On

Imports CADEngineCameo.NETControl
Imports CADEngineCameo.NET

Partial Module modPatterns


    '******************************************************************************
    ' Purpose: draws the slopers needed for the current project
    '******************************************************************************

    Friend Sub DrawSlopers()

        Dim tempPoint2D As Point2d = Nothing

        'Make CAD window invisible to speed up drawing. Turn back on at end.
        gActiveCAD.Visible = False

        ' Reset on every draft, including skirt and pants, so values from an earlier draft are not
        ' kept.
        giFBodySide = 0
        giBBodySide = 0

        gActiveCAD.ClearDrawing()

        ' Any other style drafts nothing, but the canvas is still cleared and zoomed.
        Select Case udtStyleText.UStyle
            Case "Fitting Top"
                ' Both dart counts are zeroed before the sheath pieces are drafted.
                udtStyle.NumFTorsoDarts = 0
                udtStyle.NumBTorsoDarts = 0
                SheathFront()
                SheathBack()
                FittedSleeve()
                tempPoint2D.X = 15
                tempPoint2D.Y = -5
                SeparatePieces(lySleeve, tempPoint2D)

            Case "Fitting Skirt"
                StraightSkirtFront()
                StraightSkirtBack()
                ' The waistband is added only when LWaist is 2 and WaistFit is not 3.
                If udtStyle.LWaist = 2 And udtStyle.WaistFit <> 3 Then PantWaistband()

            Case "Fitting Pants"
                SlacksFront()
                SlacksBack()
                If udtStyle.LWaist = 2 And udtStyle.WaistFit <> 3 Then PantWaistband()

        End Select

        'Size workspace, try to fit screen
        gActiveCAD.ZoomAllTool()

        'If the basic interface is in use or the program is not running in release mode,
        'make CAD window visible at end, all done.
        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True

    End Sub

End Module
